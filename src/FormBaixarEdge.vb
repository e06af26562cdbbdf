''' <summary>
''' Shown by NavegadorWv.Iniciar when the browser engine is missing; Message1 is the text it shows.
''' </summary>
Public Class FormBaixarEdge
    Inherits System.Windows.Forms.Form

    Public Message1 As String

    Private WithEvents LabelMessage As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(10)}
    Private WithEvents ButtonFechar As New Button With {.Text = "Fechar", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "P.Lotomania - Navegador"
        ClientSize = New Size(420, 160)
        StartPosition = FormStartPosition.CenterScreen
        CancelButton = ButtonFechar
        Controls.Add(LabelMessage)
        Controls.Add(ButtonFechar)
    End Sub

    Private Sub FormBaixarEdge_Load(sender As Object, e As EventArgs) Handles Me.Load
        LabelMessage.Text = Message1
    End Sub
End Class
