''' <summary>
''' Shows the application version in the title bar, opens two web pages from its link labels and
''' closes from its button, with every close running through the FormClosing handler.
''' </summary>
Public Class About

    Private Sub About_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Disposes on every close, so a new About instance must be created before showing it
        ' again.
        Me.Dispose()

    End Sub


    Private Sub LinkLabelHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabelHome.Click

        System.Diagnostics.Process.Start("https://www.telmetec.example")

    End Sub

    Private Sub LinkLabelContatto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabelContatto.Click

        System.Diagnostics.Process.Start("https://www.telmetec.example/lfh/Contato.aspx")


    End Sub

    Private Sub ButtonFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFechar.Click

        ' Close raises FormClosing, so this button also disposes the form.
        Me.Close()

    End Sub

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Text = "P.Lotomania (" & My.Application.Info.Version.ToString & ")"


    End Sub
End Class
