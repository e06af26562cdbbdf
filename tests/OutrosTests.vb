''' <summary>
''' Tests three of the program's forms: the main window's cost change, the About box, and the
''' password-locked utility. Each test body runs through Ui.Run on the shared UI thread, and the
''' tests that touch settings first clear the registry with Ui.FreshRegistry. Modal dialogs are
''' answered by a responder from Ui.Answer. Outcomes are checked on the form's controls and on the
''' values saved in the current user's registry.
''' </summary>
Public Class OutrosTests

    <Fact>
    Sub MudarStoresTheNewCostAndAWordChangesNothing()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Using server As New StandIn()
                       Dim typed = "4"
                       ' The start-up activation dialog is cancelled. Any other modal form gets
                       ' the current value of typed in its first TextBox and is confirmed. Because
                       ' typed is captured, reassigning it changes the next answer.
                       Using answers = Ui.Answer(Function(f)
                                                     If TypeOf f Is Ativar Then Return DialogResult.Cancel
                                                     f.Controls.OfType(Of TextBox).First().Text = typed
                                                     Return DialogResult.OK
                                                 End Function)
                           Dim main As New Inicio
                           Ui.ShowMain(main)
                           ' With three bets loaded, a cost of 4 gives a total of 4 × 3 = 12 on
                           ' LabelCusto.
                           ApostasCarregadas = 3
                           Ui.Invoke(main, "BMudarCustoAposta_Click")
                           Assert.Equal(Format(4, "0.00"), main.TextBoxCustoApostaSimples.Text)
                           Assert.Equal(Format(12, "0.00"), main.LabelCusto.Text)
                           ' A non-numeric answer must leave the shown cost at 4.
                           typed = "quatro"
                           Ui.Invoke(main, "BMudarCustoAposta_Click")
                           Assert.Equal(Format(4, "0.00"), main.TextBoxCustoApostaSimples.Text)
                       End Using
                   End Using
                   ' Read after both Using blocks end, so the saved cost is checked once the
                   ' dialogs and server are gone.
                   Assert.Equal("4", CStr(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\P.Lotomania").GetValue("Custo")))
               End Sub)
    End Sub

    <Fact>
    Sub AboutShowsTheVersionAndFecharClosesIt()
        Ui.Run(Sub()
                   Dim about As New About
                   about.Show()
                   Assert.Equal("P.Lotomania (1.0.0.0)", about.Text)
                   Ui.Invoke(about, "ButtonFechar_Click")
                   Assert.True(about.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub TheUtilityUnlocksWithItsPasswordAndResetsTheActivation()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim tool As New FormOculto
                   tool.Show()
                   tool.TextBoxSenha.Text = "errada"
                   Ui.Invoke(tool, "ButtonConfirmar_Click")
                   ' A wrong password leaves the panel disabled.
                   Assert.False(tool.PanelGeral.Enabled)
                   tool.TextBoxSenha.Text = "beppegrillo"
                   Ui.Invoke(tool, "ButtonConfirmar_Click")
                   Assert.True(tool.PanelGeral.Enabled)
                   Ui.Invoke(tool, "ButtonResetReg_Click")
                   Assert.Contains("Saved", tool.TextBoxMensagem.Text)
                   Assert.Equal("4482710", CStr(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Win64").GetValue("index1")))
               End Sub)
    End Sub
End Class
