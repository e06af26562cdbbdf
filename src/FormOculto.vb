' Hidden form that enables its controls panel only after a fixed password is typed, then lets the
' reset button write a fixed value into a current-user registry key and show an activation menu
' item, logging results to a text box.
Imports Microsoft.Win32

Public Class FormOculto


    Private Sub FormOculto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBoxMensagem.AppendText(StringaReg + vbCrLf)
    End Sub

    Private Sub ButtonConfirmar_Click(sender As Object, e As EventArgs) Handles ButtonConfirmar.Click
        ' Exact, case-sensitive match; nothing here disables the panel again.
        If TextBoxSenha.Text = "beppegrillo" Then
            PanelGeral.Enabled = True
        End If
    End Sub

    Public Sub SalvaRegistroSenhaReg()
        Try
            Dim rS As String = "Software\Win64"
            ' CreateSubKey opens the key if it exists, otherwise creates it.
            Dim rK As RegistryKey = Registry.CurrentUser.CreateSubKey(rS, RegistryKeyPermissionCheck.ReadWriteSubTree) ' selezione il ramo subkey del registro dl sisytema 
            rK.SetValue("index1", "4482710")
            rK.Close()
            TextBoxMensagem.AppendText("Saved" + vbCrLf)
            ' Reached only when the registry write succeeds; any exception skips this and logs its
            ' message instead.
            Inicio.MenuP_Ativar.Visible = True
        Catch ex As Exception
            TextBoxMensagem.AppendText(ex.Message + vbCrLf)
        End Try
    End Sub

    Private Sub ButtonResetReg_Click(sender As Object, e As EventArgs) Handles ButtonResetReg.Click
        SalvaRegistroSenhaReg()
    End Sub

End Class
