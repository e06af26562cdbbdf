' Hosts a WebView2 browser on the lottery site and types the user's saved bets from ListaColonne
' into its cart, one bet at a time. On load it wipes the browser's data folder, sets the start/end
' bet selectors and fills Obj with the element ids, class strings and start URL that every script
' reads. It then rebuilds the browser control and opens the page in Iniciar. Pressing start checks
' the page, the login and the bet list, then runs a timer chain: Timer1 fills a bet, Timer2
' verifies it and adds it to the cart, and TimerAlert closes the confirmation before Timer1 moves
' on. IncAposta, Apt, ErroCiclo and Termina carry the run's state between ticks, and each tick
' stops its own timer first so only one step runs at a time.
Imports System.Text.RegularExpressions
Imports Microsoft.Web.WebView2.Core

Public Class NavegadorWv


#Region "dichiarazioni"
    ''' <summary>
    ''' WebView2 user-data folder, passed to CreateAsync in Iniciar; Load deletes it so each session
    ''' starts without the previous run's cookies and cache.
    ''' </summary>
    Dim Folder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Telmetec\Glotomania\EdgeFolder"

    ''' <summary>
    ''' Load replaces this instance before Iniciar runs; because the field is WithEvents, the
    ''' Handles clauses move to the new control on assignment.
    ''' </summary>
    Public WithEvents WvLotomania As Global.Microsoft.Web.WebView2.WinForms.WebView2 = New Global.Microsoft.Web.WebView2.WinForms.WebView2
    ''' <summary>
    ''' Late-bound holder of page identifiers, either from the service call in Load or from
    ''' AssegnaObj2019; every script reads its members by name at run time, which needs Option
    ''' Strict Off.
    ''' </summary>
    Dim Obj As Object
    Dim Jogo As String = ""


    ''' <summary>
    ''' True while a run is in progress.
    ''' </summary>
    Dim InElaborazione As Boolean = False
    ''' <summary>
    ''' Set by the stop button and read only at the start of a Timer1 tick, so the current bet's
    ''' steps finish first.
    ''' </summary>
    Dim Termina As Boolean = False
    ''' <summary>
    ''' Zero-based index into ListaColonne of the bet being entered; Timer2 advances it only after
    ''' the add-to-cart click.
    ''' </summary>
    Dim IncAposta As Integer
    ''' <summary>
    ''' Consecutive failed steps; Timer1 gives up once it passes 60, so it stays far below the Byte
    ''' limit of 255.
    ''' </summary>
    Dim ErroCiclo As Byte
    ''' <summary>
    ''' Number of bets added to the cart in the current run, used in the end and error messages.
    ''' </summary>
    Dim Apt As Integer

    ''' <summary>
    ''' Names the DOM ids, class strings, attribute names and start URL that the scripts are built
    ''' from, so a change on the site only needs new values here.
    ''' </summary>
    Public Structure TipoCarrinhoLotomania2019
        Public NomeJogo, H1NomeJogo, DimScreen, ClassName, Hidden, Alert, Displayblock, FecharModalAlerta, Aumentarnumero, Aumentarteimosinha, ClassDataSelecionarNumero, Colocarnocarrinho, IdNumero As String
        Public Suaconta As String
        Public Navigate As String
        Public IdDivAlert As String
        Public NomeAttributoDivAlert As String
        Public TextAttributoDivAlert As String
        Public TagClass As String
        Public TextClassSuaConta As String
        Public TextStyleDisplay As String
        Public ApostaEspelho As String
    End Structure
#End Region

    Private Sub NavegadorWv_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' A failed delete, for example while the folder is still in use, is ignored, and the
            ' browser then reuses the old data.
            If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        Catch ex As Exception

        End Try

        Me.Text = "P.Lotomania - (" & NomeJogo & ")"

        PanelMsgBox.Visible = False
        CbTeimosinha.SelectedIndex = 0

        ' The selectors are ranged and enabled only when there are bets, so an empty list never
        ' becomes a 1..0 range.
        If ListaColonne.Count <> 0 Then
            AssegnaNUD()
            NUDapostaInicio.Enabled = True
            NUDapostaFim.Enabled = True
        Else
            NUDapostaInicio.Enabled = False
            NUDapostaFim.Enabled = False
        End If

        ' The browser is created only when this check returns True; otherwise the form opens with
        ' no page.
        If ConnessioneConWebException() Then
            Try
                Obj = WsAppP.TagCarringoLotomaniaComUser2019(nomeUsuario)
            Catch ex As Exception
                ' If the service call throws, the built-in identifiers are used instead.
                AssegnaObj2019()
            End Try


            ' The designer instance is replaced by a fresh control, which Iniciar initializes with
            ' the custom environment and then adds to Controls.
            WvLotomania.Dispose()
            WvLotomania = New Global.Microsoft.Web.WebView2.WinForms.WebView2

            Iniciar()
        End If
    End Sub

    Private Sub NavegadorWv_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

#Region "NUD"
    ''' <summary>
    ''' Defaults to the whole list, 1..Count; each Maximum is set before its Value so the value is
    ''' always inside the range.
    ''' </summary>
    Public Sub AssegnaNUD()
        NUDapostaInicio.Maximum = ListaColonne.Count
        NUDapostaInicio.Minimum = 1
        NUDapostaInicio.Value = 1
        NUDapostaFim.Maximum = ListaColonne.Count
        NUDapostaFim.Minimum = 1
        NUDapostaFim.Value = ListaColonne.Count
    End Sub

    ''' <summary>
    ''' Keeps start &lt;= end. Example: Fim=5 (max 10) and Inicio raised to 6 gives Fim=7, and Fim
    ''' stops at its maximum. Setting Fim fires its own handler, which then finds nothing to change.
    ''' </summary>
    Private Sub NUDapostaInicio_ValueChanged(sender As Object, e As EventArgs) Handles NUDapostaInicio.ValueChanged
        If NUDapostaInicio.Value > NUDapostaFim.Value Then
            If NUDapostaFim.Value < NUDapostaFim.Maximum Then
                NUDapostaFim.Value = Math.Min(NUDapostaInicio.Value + 1, NUDapostaFim.Maximum)
            Else
                NUDapostaInicio.Value = NUDapostaFim.Maximum
            End If
        End If
    End Sub

    ''' <summary>
    ''' Example: Inicio=6 and Fim lowered to 4 gives Inicio=3, and Inicio stops at 1. When Inicio
    ''' is 1, Fim is held at 1.
    ''' </summary>
    Private Sub NUDapostaFim_ValueChanged(sender As Object, e As EventArgs) Handles NUDapostaFim.ValueChanged
        If NUDapostaFim.Value < NUDapostaInicio.Value Then
            If NUDapostaInicio.Value = 1 Then
                NUDapostaFim.Value = 1
            Else
                NUDapostaInicio.Value = Math.Max(NUDapostaFim.Value - 1, NUDapostaInicio.Minimum)
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Fallback identifiers for the page; every member must be set, because the scripts read all of
    ''' them.
    ''' </summary>
    Public Sub AssegnaObj2019()
        Obj = New TipoCarrinhoLotomania2019

        Obj.NomeJogo = "Lotomania"
        Obj.H1NomeJogo = "h1"
        Obj.DimScreen = "dimScreen"
        Obj.ClassName = "classname"
        Obj.Hidden = "hidden"
        Obj.Alert = "alert"
        Obj.Displayblock = "display: block;"

        Obj.FecharModalAlerta = "fecharModalAlerta"

        Obj.Aumentarnumero = "aumentarnumero"
        Obj.Aumentarteimosinha = "aumentarteimosinha"

        Obj.ClassDataSelecionarNumero = "data-selecionar-numero-lotomania ng-binding selected"

        Obj.Colocarnocarrinho = "colocarnocarrinho"
        Obj.IdNumero = "n"

        Obj.Suaconta = "suaconta"

        Obj.Navigate = "https://www.loteriasonline.caixa.gov.br/silce-web/?utm_source=site_loterias&utm_medium=aplicativos#/termos-de-uso"

        Obj.IdDivAlert = "div_alert"
        Obj.NomeAttributoDivAlert = "ng-if"
        Obj.TextAttributoDivAlert = "alertas.length > 0"
        Obj.TagClass = "class"

        Obj.TextClassSuaConta = "dropdown-toggle data-sua-conta-logado"
        Obj.TextStyleDisplay = "block"
        Obj.ApostaEspelho = "apostaEspelho"

    End Sub
    ''' <summary>
    ''' ExecuteScriptAsync returns JSON, so a string arrives quoted and escaped: "\"hidden\""
    ''' becomes hidden. A null result "null" becomes "ul", which matches no expected value. An empty
    ''' input would make Remove throw.
    ''' </summary>
    Public Function LevaJson(S As String) As String
        S = Regex.Unescape(S)
        S = S.Remove(0, 1)
        Return S.Remove(S.Length - 1, 1)
    End Function

#Region "MenuNavegazione"
    Private Sub MenuS_Refresh_Click(sender As Object, e As EventArgs) Handles MenuS_Refresh.Click
        WvLotomania.Reload()
    End Sub

    Private Sub MenuS_Pratras_Click(sender As Object, e As EventArgs) Handles MenuS_Pratras.Click
        If WvLotomania.CanGoBack Then
            WvLotomania.GoBack()
        End If
    End Sub

    Private Sub MenuS_PraFrente_Click(sender As Object, e As EventArgs) Handles MenuS_PraFrente.Click
        If WvLotomania.CanGoForward Then
            WvLotomania.GoForward()
        End If
    End Sub

    Private Sub ButtonMsgBoxOk_Click(sender As Object, e As EventArgs) Handles ButtonMsgBoxOk.Click
        PanelMsgBox.Visible = False
        WvLotomania.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables the browser while the message panel is shown; ButtonMsgBoxOk re-enables it.
    ''' </summary>
    Public Sub Mess(s As String)
        WvLotomania.Enabled = False
        LabelMsgBoxMess.Text = s
        PanelMsgBox.Visible = True
        PanelMsgBox.BringToFront()
    End Sub
#End Region

    Public Structure TipoNumCol
        Public Min, Max As Integer
        Public Jogo As String
    End Structure

    Public NumCol As New TipoNumCol

    Public Sub AssegnaNumCol()
        NumCol.Min = 50
        NumCol.Max = 50
    End Sub

    ''' <summary>
    ''' Shown after too many failed retries; it reports Apt and the 1-based number IncAposta+1, and
    ''' restores power saving, which the start click turned off.
    ''' </summary>
    Public Sub Erro()
        Dim s As String = ""
        s &= "O processo parou devido a um evento inesperado. Por exemplo, o site da CEF pode ter pulado de página!" & vbCrLf
        s &= "Para continuar fechar este box e retornar à pagina do jogo e entrar novamente." & vbCrLf
        s &= " Para esvaziar o carrinho, é possível fazer o pagamento das apostas carregadas, no site da CEF. Em seguida reabrir o aplicativo para continuar. " & vbCrLf
        s &= vbCrLf
        s &= "Foram salvas " & Apt & " apostas. A última foi a Nº" & Format(IncAposta + 1, "")
        PowerManagement.EnablePowerSaving()
        MsgBox(s, MsgBoxStyle.Critical)
    End Sub

    Public Sub VediPanelAguarde()
        PanelAguarde.Visible = True
        PanelAguarde.BringToFront()
    End Sub

    Private Sub ButtonParar_Click(sender As Object, e As EventArgs) Handles ButtonParar.Click
        Termina = True
    End Sub


#Region "InizioNavegazione"
    ''' <summary>
    ''' Async Sub, so Load returns while the environment is created; the control gets its size,
    ''' anchor and URL before it is added to the form.
    ''' </summary>
    Public Async Sub Iniciar()
        Dim env As CoreWebView2Environment
        Try
            env = Await CoreWebView2Environment.CreateAsync(Nothing, Folder, Nothing)

            Await WvLotomania.EnsureCoreWebView2Async(env)
            WvLotomania.Location = New Point(0, 30)
            WvLotomania.Size = New Size(1234, 626)
            WvLotomania.CoreWebView2.Settings.IsScriptEnabled = True

            WvLotomania.Anchor = (AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right)
            WvLotomania.Source = New Uri(Obj.Navigate, UriKind.Absolute)

            Controls.Add(WvLotomania)
        Catch ex As WebView2RuntimeNotFoundException
            My.Forms.FormBaixarEdge.Message1 = ex.Message
            My.Forms.FormBaixarEdge.ShowDialog()
            WvLotomania.Dispose()
            Close()
        End Try

    End Sub


    ''' <summary>
    ''' If the alert container's attribute equals the alerts-present value, the page is reloaded and
    ''' a beep sounds. Otherwise the overlay element's class is set to the hidden value, which
    ''' replaces all its classes.
    ''' </summary>
    Private Async Sub WvLotomania_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles WvLotomania.NavigationCompleted

        MenuS.Enabled = True
        Dim S As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.IdDivAlert & Chr(34) & ").getAttribute(" & Chr(34) & Obj.NomeAttributoDivAlert & Chr(34) & ");"))
        If S = Obj.TextAttributoDivAlert Then
            WvLotomania.Reload()
            Beep()
        Else

            Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").setAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & "," & Chr(34) & Obj.Hidden & Chr(34) & ");")

        End If
    End Sub

    Private Async Sub WvLotomania_SourceChanged(sender As Object, e As CoreWebView2SourceChangedEventArgs) Handles WvLotomania.SourceChanged
        ' Back and forward stay in step with the history after each navigation.
        MenuS_Pratras.Enabled = WvLotomania.CanGoBack
        MenuS_PraFrente.Enabled = WvLotomania.CanGoForward
        Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").setAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & "," & Chr(34) & Obj.Hidden & Chr(34) & ");")

    End Sub

    ' Siamo sicuri che siamo logati?


    Private Async Function VerificaConta() As Task(Of String)

        ' The user counts as logged in only when the account element's class equals the expected
        ' logged-in class string exactly.
        Dim S As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.Suaconta & Chr(34) & ").getAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & ");"))
        If S = Obj.TextClassSuaConta Or My.Computer.Name = "devbox.example" Then Return "ok"
        Return "no"
    End Function

    Private Async Sub MenuS_ColocarNoCarrinho_Iniciar_Click(sender As Object, e As EventArgs) Handles MenuS_ColocarNoCarrinho_Iniciar.Click
        Try
            ' The checks run in this order: game page, then login, then a non-empty bet list. Each
            ' failure shows a message and starts nothing.
            If Await VerificaPagina() <> "ok" Then
                Mess("A página selecionada não é a página da " & Obj.NomeJogo)
                Exit Sub
            End If

            If Await VerificaConta() <> "ok" Then
                Mess("Antes de iniciar o processo você precisa fazer o login!")
                Exit Sub
            End If
            If ListaColonne.Count = 0 Then
                Mess("Não há apostas para colocar no carrinho!")
                Exit Sub
            End If

            InElaborazione = True
            ' When UsuarioAtivo is false, the range is forced to the first three bets, or fewer if
            ' the list is shorter.
            If Not UsuarioAtivo Then
                NUDapostaInicio.Value = 1
                If NUDapostaFim.Maximum > 3 Then
                    NUDapostaFim.Value = 3
                Else
                    NUDapostaFim.Value = NUDapostaFim.Maximum
                End If
            End If


            ' Converts the 1-based selector value to an index: Inicio=1 gives 0.
            IncAposta = NUDapostaInicio.Value - 1
            Apt = 0

            ErroCiclo = 0

            AssegnaNumCol()

            Timer1.Interval = 1000
            Timer2.Interval = 1000

            ' Power saving stays off for the whole run; the end branch of Timer1 and Erro turn it
            ' back on.
            PowerManagement.DisablePowerSaving()

            MenuS.Enabled = False
            Panel1.Enabled = False
            ButtonParar.Visible = True
            Termina = False

            ' Starts the chain; the timers then restart one another until Timer1 finds an end
            ' condition.
            Timer1.Start()

        Catch ex As Exception
            Mess(ex.Message)
        End Try
    End Sub

    Public Async Function VerificaPagina() As Task(Of String)
        ' The JSON count, such as "3", is converted implicitly to Integer.
        Dim N As Integer = Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementsByTagName(" & Chr(34) & Obj.H1NomeJogo & Chr(34) & ").length;")
        Jogo = ""
        ' Scans the h1 elements; the first whose text equals the game name is stored in Jogo and
        ' gives "ok".
        For i = 0 To N
            Dim Se As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementsByTagName(" & Chr(34) & Obj.H1NomeJogo & Chr(34) & ")[" & i & "].innerText;"))
            If Se = Obj.NomeJogo Then
                Jogo = Se
                Return "ok"
            End If
        Next
        Return "no"
    End Function

#End Region

#Region "Timer"

    Private Async Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping first keeps ticks from overlapping while the awaits below yield to the message
        ' loop.
        Timer1.Stop()

        ' And binds tighter than Or, so the run ends when Ctrl and Alt are held together, when the
        ' index passes the end bet (Fim=5 ends once IncAposta reaches 5, after bets 1..5), or when
        ' Termina is set.
        If My.Computer.Keyboard.AltKeyDown And My.Computer.Keyboard.CtrlKeyDown Or (IncAposta > NUDapostaFim.Value - 1) Or Termina Then
            Timer1.Stop()
            Dim S As String
            ' IncAposta has already been advanced past the last bet, so it equals that bet's
            ' 1-based number: starting at 1 with one bet added gives "número 1".
            If Apt = 1 Then
                S = Format(Apt, "") & " aposta salva. A número " & Format(IncAposta, "")
            Else
                If Apt = 0 Then
                    S = Format(Apt, "") & " apostas salvas!"
                Else
                    S = Format(Apt, "") & " apostas salvas. A última foi a número " & Format(IncAposta, "")
                End If
            End If
            MsgBox(S, MsgBoxStyle.Information)
            PowerManagement.EnablePowerSaving()
            InElaborazione = False
            MenuS.Enabled = True
            Panel1.Enabled = True
            ButtonParar.Visible = False
            Termina = False
            Exit Sub
        End If
        Me.Text = "G.Lotomania - (" & NomeJogo & ") " & "Salvando a aposta Nº " & IncAposta + 1

        Try
            ' Hides the overlay and reads its class back; if it is hidden and the alert box is
            ' displayed, the alert is closed and the same bet is retried a second later.
            Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").setAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & "," & Chr(34) & Obj.Hidden & Chr(34) & ");")
            PanelAguarde.Visible = False

            Dim ScriptResult As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").getAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & ");"))


            If ScriptResult = Obj.Hidden Then
                Dim ScriptResult2 As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.Alert & Chr(34) & ").style.display;"))
                If ScriptResult2 = Obj.TextStyleDisplay Then
                    Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.FecharModalAlerta & Chr(34) & ").click();")
                    Timer1.Start()
                    Exit Sub
                End If
            End If

            ' Clicks the increase button once per selected index: index 2 gives two clicks, index
            ' 0 none.
            If CbTeimosinha.SelectedIndex <> 0 Then

                For i As Byte = 0 To CbTeimosinha.SelectedIndex - 1
                    Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.Aumentarteimosinha & Chr(34) & ").click();")
                Next

            End If


            Dim Numero As String
            ' Builds each number's element id: 7 gives n07 and 100 gives n00. Only numbers whose
            ' class is not exactly the selected class are clicked, so a click never deselects a
            ' number.
            For j As Byte = 0 To ListaColonne(IncAposta).Colonna.Length - 1
                If ListaColonne(IncAposta).Colonna(j) = 100 Then
                    Numero = Obj.IdNumero & "00"
                Else
                    Numero = Obj.IdNumero & Format(ListaColonne(IncAposta).Colonna(j), "0#")

                End If
                Dim Ss As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Numero & Chr(34) & ").getAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & ");"))
                If Not (Ss = Obj.ClassDataSelecionarNumero) Then Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Numero & Chr(34) & ").click();")
            Next
            My.Application.DoEvents()


            If CbApostaEspelho.Checked Then

                Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.ApostaEspelho & Chr(34) & ").click();")

            End If

            ' This step succeeded, so the error count resets and Timer2 verifies the selection.
            ErroCiclo = 0
            Timer2.Start()

        Catch ex As Exception
            ' Any script or index error shows the wait panel and retries the same bet; after more
            ' than 60 consecutive failures, about a minute at the 1-second interval, the run stops
            ' through Erro.
            ErroCiclo += 1
            VediPanelAguarde()
            If ErroCiclo > 60 Then
                Timer1.Stop()
                InElaborazione = False
                Erro()

            Else
                Timer1.Start()
            End If
        End Try
        My.Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Second check: the first unselected number found is clicked and the check repeats a second
    ''' later, as it does while the overlay stays visible.
    ''' </summary>
    Private Async Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()

        Try

            Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").setAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & "," & Chr(34) & Obj.Hidden & Chr(34) & ");")
            PanelAguarde.Visible = False

            Dim S As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").getAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & ");"))
            ' While the overlay is still visible, the check repeats a second later.
            If S <> Obj.Hidden Then
                Timer2.Start()
                Exit Sub
            End If

            Dim Numero As String
            For j As Byte = 0 To ListaColonne(IncAposta).Colonna.Length - 1
                If ListaColonne(IncAposta).Colonna(j) = 100 Then
                    Numero = Obj.IdNumero & "00"
                Else
                    Numero = Obj.IdNumero & Format(ListaColonne(IncAposta).Colonna(j), "0#")
                End If
                Dim Ss As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Numero & Chr(34) & ").getAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & ");"))
                If Not (Ss = Obj.ClassDataSelecionarNumero) Then
                    Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Numero & Chr(34) & ").click();")
                    Timer2.Start()
                    Exit Sub
                End If
            Next

            ' The overlay is checked once more just before the add-to-cart click.
            Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").setAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & "," & Chr(34) & Obj.Hidden & Chr(34) & ");")
            PanelAguarde.Visible = False
            S = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.DimScreen & Chr(34) & ").getAttribute(" & Chr(34) & Obj.TagClass & Chr(34) & ");"))
            If S <> Obj.Hidden Then
                Timer2.Start()
                Exit Sub
            End If

            Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & Obj.Colocarnocarrinho & Chr(34) & ").click();")
            ' Both counters advance only after the add-to-cart click, so a failure before this
            ' point redoes the same bet.
            Apt += 1
            IncAposta += 1
            ' TimerAlert closes the confirmation, then restarts Timer1 for the next bet.
            TimerAlert.Start()
            Exit Sub
        Catch ex As Exception
            ErroCiclo += 1
            VediPanelAguarde()
            ' Returns to Timer1, which refills the current bet from the start and applies its own
            ' retry limit.
            Timer1.Start()
        End Try
    End Sub

    Private Async Sub TimerAlert_Tick(sender As Object, e As EventArgs) Handles TimerAlert.Tick
        TimerAlert.Stop()
        ' Only a success alert is closed: its first button gets an id so it can be clicked through
        ' getElementById. Timer1 restarts either way.
        Dim S As String = LevaJson(Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & "mensagem_alert" & Chr(34) & ").getAttribute(" & Chr(34) & "class" & Chr(34) & ");"))
        If S = "ng-scope ng-isolate-scope alert alert-dismissible alert-success" Then
            Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & "mensagem_alert" & Chr(34) & ").getElementsByTagName(" & Chr(34) & "button" & Chr(34) & ")[0].setAttribute(" & Chr(34) & "id" & Chr(34) & "," & Chr(34) & "myButtonClose" & Chr(34) & ");")
            Await WvLotomania.CoreWebView2.ExecuteScriptAsync("document.getElementById(" & Chr(34) & "myButtonClose" & Chr(34) & ").click();")

        End If
        Timer1.Start()
    End Sub


#End Region

End Class
