Imports System.Web.Script.Serialization

Public Class OnlineTests

    Private Shared Function Bet(first As Integer) As TipoColonna
        ' Builds a bet from plain number strings stepping by 2 and wrapping past 100: Bet(1) is
        ' the odd numbers, Bet(2) the even ones up to 100, and Bet(51) the odd numbers again,
        ' starting at 51.
        Return AddColonnaExcelListString(Enumerable.Range(0, 50).Select(Function(i) CStr((first + i * 2 - 1) Mod 100 + 1)).ToArray())
    End Function

    ''' <summary>
    ''' NavegadorWv opened as Continuar opens it, with the stand-in page loaded.
    ''' </summary>
    Private Shared Function OpenOnPage() As NavegadorWv
        Dim nav As New NavegadorWv
        nav.Show()
        ' CoreWebView2 stays Nothing until WebView2 has initialised, and the page counts as loaded
        ' once it has an element with id n00.
        Assert.True(Ui.WaitFor(Function() nav.WvLotomania.CoreWebView2 IsNot Nothing AndAlso Script(nav, "document.getElementById('n00') !== null") = "true", 60))
        Return nav
    End Function

    Private Shared Function Script(nav As NavegadorWv, js As String) As String
        ' ExecuteScriptAsync gives the script's value JSON-encoded, so a boolean comes back as
        ' true and a string comes back in quotes; Result is read only after the task completes.
        Dim run = nav.WvLotomania.CoreWebView2.ExecuteScriptAsync(js)
        Assert.True(Ui.WaitFor(Function() run.IsCompleted))
        Return run.Result
    End Function

    <Fact>
    Sub TheTagSetComesFromTheService()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Using server As New StandIn()
                       Dim nav = OpenOnPage()
                       ' Obj is the tag set the window got from the service; its Navigate is a
                       ' local file URL to the page, which the browser must be showing.
                       Dim tags = Ui.PrivateField(nav, "Obj")
                       Assert.IsType(Of com.telmetec.WsAppP.TipoCarrinhoLotomania2019)(tags)
                       Assert.StartsWith("file:///", tags.Navigate)
                       Assert.EndsWith("/Loterias/lotomania.html", tags.Navigate)
                       Assert.Equal(tags.Navigate, nav.WvLotomania.Source.AbsoluteUri)
                       Assert.Equal("data-selecionar-numero-lotomania ng-binding selected", tags.ClassDataSelecionarNumero)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub BeforeLoggingInTheRunDoesNotStart()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   ListaColonne.Add(Bet(1))
                   Using server As New StandIn()
                       Dim nav = OpenOnPage()
                       nav.MenuS_ColocarNoCarrinho_Iniciar.PerformClick()
                       ' Iniciar without a login shows the message panel, leaves ButtonParar
                       ' hidden and puts nothing in the page's cart.
                       Assert.True(Ui.WaitFor(Function() nav.PanelMsgBox.Visible))
                       Assert.Equal("Antes de iniciar o processo você precisa fazer o login!", nav.LabelMsgBoxMess.Text)
                       Assert.False(nav.ButtonParar.Visible)
                       ' Trim removes the JSON quotes around the stringified array.
                       Assert.Equal("[]", Script(nav, "JSON.stringify(carrinho)").Trim(""""c))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub EachLoadedBetGoesIntoTheCartWithItsExtraDrawsAndMirror()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   ListaColonne.AddRange({Bet(1), Bet(2), Bet(51)})
                   Using server As New StandIn(), answers = Ui.Answer(Function(f) DialogResult.OK)
                       Dim nav = OpenOnPage()
                       ' Clicking the page's entrar element logs in before the run.
                       Script(nav, "document.getElementById('entrar').click()")
                       ' Index 3 of CbTeimosinha shows up as 4 in each cart entry.
                       nav.CbTeimosinha.SelectedIndex = 3
                       nav.CbApostaEspelho.Checked = True
                       nav.MenuS_ColocarNoCarrinho_Iniciar.PerformClick()
                       Assert.True(Ui.WaitFor(Function() answers.Messages.Count > 0, 90))
                       Assert.Equal("3 apostas salvas. A última foi a número 3", answers.Messages(0))

                       Dim json As New JavaScriptSerializer
                       ' JSON.stringify returns a string that ExecuteScriptAsync encodes again, so
                       ' it is deserialized twice: first to the string, then to the list of
                       ' entries.
                       Dim cart = json.Deserialize(Of List(Of Dictionary(Of String, Object)))(json.Deserialize(Of String)(Script(nav, "JSON.stringify(carrinho)")))
                       Assert.Equal(ListaColonne.Count, cart.Count)
                       For i = 0 To cart.Count - 1
                           ' The cart holds the numbers sorted, so each bet is compared after
                           ' OrderBy.
                           Assert.Equal(ListaColonne(i).Colonna.Select(Function(n) CInt(n)).OrderBy(Function(n) n), CType(cart(i)("numeros"), ArrayList).Cast(Of Integer))
                           Assert.Equal(4, cart(i)("teimosinha"))
                           Assert.True(CBool(cart(i)("espelho")))
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub TheBetRangeStaysWithinTheBets()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   ListaColonne.AddRange({Bet(1), Bet(2), Bet(3)})
                   Using server As New StandIn()
                       Dim nav = OpenOnPage()
                       ' Raising the start above the end pulls the end up: end 2 and then start 3
                       ' leave both at 3.
                       nav.NUDapostaFim.Value = 2
                       nav.NUDapostaInicio.Value = 3
                       Assert.Equal({3D, 3D}, {nav.NUDapostaInicio.Value, nav.NUDapostaFim.Value})
                       ' Lowering the end below the start pushes the start down: 2 and 2, then end
                       ' 1, leave both at 1.
                       nav.NUDapostaInicio.Value = 2
                       nav.NUDapostaFim.Value = 2
                       nav.NUDapostaFim.Value = 1
                       Assert.Equal({1D, 1D}, {nav.NUDapostaInicio.Value, nav.NUDapostaFim.Value})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ANumberFoundUnselectedAtTheSecondCheckIsClickedAndTheBetStillGoesIn()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   ListaColonne.Add(Bet(1))
                   Using server As New StandIn(), answers = Ui.Answer(Function(f) DialogResult.OK)
                       Dim nav = OpenOnPage()
                       ' Logs in and calls marcar for 3, 5, ..., 99, so of the bet's odd numbers
                       ' only 1 is left unmarked when Timer2_Tick is called directly.
                       Script(nav, "entrar(); for (var n = 3; n < 100; n += 2) marcar(n);")
                       Ui.Invoke(nav, "Timer2_Tick")
                       Assert.True(Ui.WaitFor(Function() answers.Messages.Count > 0, 30))
                       ' The bet is still saved, and the cart holds exactly one entry.
                       Assert.Equal("1 aposta salva. A número 1", answers.Messages(0))
                       Assert.Equal("1", Script(nav, "carrinho.length"))
                   End Using
               End Sub)
    End Sub
End Class
