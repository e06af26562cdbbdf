Public Class ImprimirOnline
    Private Sub ButtonContinuar_Click(sender As Object, e As EventArgs) Handles ButtonContinuar.Click
        ' ShowDialog blocks until NavegadorWv is closed, so this form closes only after the
        ' browser dialog finishes.
        NavegadorWv.ShowDialog()
        Me.Close()
    End Sub

    Private Sub LinkLabelEdgeCanary_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelEdgeCanary.LinkClicked
        ' Hands the download URL to Process.Start to open it outside the application.
        Process.Start("https://www.microsoftedgeinsider.com/pt-br/download")
    End Sub
End Class
