''' <summary>
''' Checks the main window Inicio with a StandIn running: its grid of 100 number labels, the
''' activation dialog raised by its timer, a refused password, and the update menu item offered or
''' not depending on the StandIn's arguments. A last test covers the download of the installer. Each
''' test's callback hands back a fixed DialogResult for the forms opened, and the messages shown are
''' checked through answers.Messages.
''' </summary>
Public Class InicioTests


    <Fact>
    Sub MainFormLoadsWithTheNumberGrid()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Using server As New StandIn(), answers = Ui.Answer(Function(f) DialogResult.Cancel)
                       Dim main As New Inicio
                       main.Show()
                       ' The grid holds 100 labels running from 1 to 00, the hundredth shown as
                       ' 00.
                       Assert.Equal(100, main.PanelDezenas.Controls.Count)
                       Assert.Equal("1", main.PanelDezenas.Controls(0).Text)
                       Assert.Equal("00", main.PanelDezenas.Controls(99).Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub WithoutActivationTheTimerOpensTheActivationDialogAndCancelStoresNothing()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim asked As Boolean
                   Using server As New StandIn(), answers = Ui.Answer(Function(f)
                                                                          ' Or keeps asked True once any Ativar form has been
                                                                          ' seen; every form is cancelled.
                                                                          asked = asked Or TypeOf f Is Ativar
                                                                          Return DialogResult.Cancel
                                                                      End Function)
                       Dim main As New Inicio
                       main.Show()
                       ' The dialog comes from the window's timer rather than from Show, so the
                       ' test waits for it.
                       Assert.True(Ui.WaitFor(Function() asked))
                       Assert.False(UsuarioAtivo)
                       Assert.True(main.MenuP_Ativar.Available)
                       ' Cancel leaves StringaReg and RegistroSenhaExiste at the same values the
                       ' refused-password test sees, and no message is shown.
                       Assert.Equal("StringReg=new", StringaReg)
                       Assert.Equal("4482710", main.RegistroSenhaExiste())
                       Assert.Empty(answers.Messages)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ThePasswordGoesToTheServiceWhichRefusesIt()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Using server As New StandIn(), answers = Ui.Answer(Function(f)
                                                                          ' Only the Ativar form gets a password typed; every
                                                                          ' form is answered OK.
                                                                          If TypeOf f Is Ativar Then CType(f, Ativar).TextBoxSenha.Text = "ABC-123"
                                                                          Return DialogResult.OK
                                                                      End Function)
                       Dim main As New Inicio
                       main.Show()
                       Assert.True(Ui.WaitFor(Function() answers.Messages.Count > 0))
                       ' The refusal is the one message shown, and the user stays inactive with
                       ' Ativar still offered.
                       Assert.Equal({"Senha não reconhecida!"}, answers.Messages)
                       Assert.False(UsuarioAtivo)
                       Assert.True(main.MenuP_Ativar.Available)
                       Assert.Equal("4482710", main.RegistroSenhaExiste())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ANewerVersionOnTheServiceAddsTheUpdateItemAndVazioDoesNot()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Using answers = Ui.Answer(Function(f) DialogResult.Cancel)
                       ' The menu item depends on the StandIn's start arguments: with "--versao"
                       ' "1010" the item is added, and with none it is not.
                       Using server As New StandIn("--versao", "1010")
                           Dim main As New Inicio
                           main.Show()
                           Assert.Contains("Nova atualização", main.MenuP.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                       End Using
                       Using server As New StandIn()
                           Dim main As New Inicio
                           main.Show()
                           Assert.DoesNotContain("Nova atualização", main.MenuP.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                       End Using
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub NovaAtualizacaoDownloadsTheInstallerFromTheService()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim installer = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Telmetec", "Plotomania", "SetupPlotomania1010.msi")
                   ' Deleting the file first means the later Exists check can only pass after a
                   ' new download.
                   IO.File.Delete(installer)
                   Using server As New StandIn("--versao", "1010"), answers = Ui.Answer(Function(f) If(TypeOf f Is Ativar, DialogResult.Cancel, DialogResult.OK))
                       Dim main As New Inicio
                       Ui.ShowMain(main)
                       ' The update item's click handler is called directly, with a Nothing
                       ' sender.
                       main.NuovaVersione_Click(Nothing, EventArgs.Empty)
                       ' The messages shown become the failure text if the file is missing.
                       Assert.True(IO.File.Exists(installer), String.Join(" | ", answers.Messages))
                   End Using
               End Sub)
    End Sub
End Class
