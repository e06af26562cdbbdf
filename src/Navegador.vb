''' <summary>
''' Drives an embedded browser through the lottery betting site to put a range of stored Lotomania
''' bets into the site's cart, one bet at a time. Load gets the page-element names from the web
''' service or from AssegnaObj, and TimerInicio then opens the site and sizes the two range
''' selectors to ListaColonne. The start menu checks login, the bet list and the game-page flag
''' Jogo, which DocumentCompleted sets, and then hands control to two 1-second timers. Timer1 clicks
''' the numbers of the bet at IncAposta, and Timer2 checks that they are selected and clicks
''' add-to-cart; each timer restarts the other, and the counters below are reset at each start.
''' </summary>
Public Class Navegador
    ''' <summary>
    ''' Holds the element ids, tag, class and style strings used to find and test page elements,
    ''' plus the start address; AssegnaObj fills it when the service cannot.
    ''' </summary>
    Public Structure TipoCarrinhoLotomania
        Dim NomeJogo As String
        Dim H1NomeJogo As String
        Dim DimScreen As String
        Dim ClassName As String
        Dim Hidden As String
        Dim Alert As String
        Dim Displayblock As String
        Dim FecharModalAlerta As String
        Dim Aumentarnumero As String
        Dim ClassDataSelecionarNumero As String
        Dim Colocarnocarrinho As String
        Dim IdNumero As String
        Dim Suaconta As String
        Dim Navigate As String
    End Structure
    ''' <summary>
    ''' Game name read from the current page's h1 text; while it is empty the start menu refuses to
    ''' run.
    ''' </summary>
    Dim Jogo As String = ""
    Dim InElaborazione As Boolean = False
    Dim IncAposta As Integer 'Serve para sapere qual é a aposta que está sendo salva.
    Dim Apt As Integer ' Conta as apostas que estão sendo salva, independentemente de duplicadas
    Public NumCol As New TipoNumCol
    Dim WebS As New com.telmetec.sorteios.Sorteios
    Public Structure TipoNumCol
        Dim Min As Integer
        Dim Max As Integer
        Dim Jogo As String
    End Structure
    ''' <summary>
    ''' Counts consecutive failed attempts in the timer loop; Timer1 gives up when it passes 120,
    ''' about two minutes at the 1000 ms interval.
    ''' </summary>
    Dim ErroCiclo As Byte

    Dim Obj As Object 'Esta variável Obj possue a struttura de individuação do tampo de jogo 'MegaSena' o 'Lotofacil'...

    Private Sub Navegador_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A failed fetch from the service falls back to the local values, so Obj is still filled
        ' before the timer runs.
        If ConnessioneConWebException() = True Then
            Try
                Obj = WebS.TagCarringoLotomania()
            Catch ex As Exception
                AssegnaObj()
            End Try

        Else
            AssegnaObj()
            MsgBox("Verificar a conexão com a internet!", MsgBoxStyle.Exclamation)
        End If
        ' Navigation and range setup run on the timer's first tick, after Load has returned.
        TimerInicio.Start()
    End Sub

    ''' <summary>
    ''' Fixed names used when the service is unreachable or fails; Trasforma100 output is appended
    ''' to IdNumero, so with these values number 7 is looked up as id n07.
    ''' </summary>
    Public Sub AssegnaObj()
        Obj = New TipoCarrinhoLotomania
        Obj.NomeJogo = "Lotomania"
        Obj.H1NomeJogo = "h1"
        Obj.DimScreen = "dimScreen"
        Obj.ClassName = "classname"
        Obj.Hidden = "hidden"
        Obj.Alert = "alert"
        Obj.Displayblock = "display: block;"
        Obj.FecharModalAlerta = "fecharModalAlerta"
        Obj.Aumentarnumero = "aumentarnumero"
        ' Compared as a whole string with the class attribute, so a number counts as selected only
        ' when its class matches this text exactly.
        Obj.ClassDataSelecionarNumero = "data-selecionar-numero-lotomania ng-binding selected"
        Obj.Colocarnocarrinho = "colocarnocarrinho"
        Obj.IdNumero = "n"
        Obj.Suaconta = "suaconta"

        Obj.Navigate = "https://www.loteriasonline.caixa.gov.br/silce-web/?utm_source=site_loterias&utm_medium=aplicativos#/home"
    End Sub

    Private Sub TimerInicio_Tick(sender As Object, e As EventArgs) Handles TimerInicio.Tick
        ' Stopped at once so the setup runs a single time.
        TimerInicio.Stop()
        Me.BringToFront()
        Me.Text = "P.Lotomania - (" & NomeJogo & ")"
        WebBrowser1.Navigate(Obj.Navigate)
        ' With no stored bets both selectors stay disabled; the start menu also refuses an empty
        ' list.
        If ListaColonne.Count <> 0 Then
            Call AssegnaNUD()
            NUDapostaInicio.Enabled = True
            NUDapostaFim.Enabled = True
        Else
            NUDapostaInicio.Enabled = False
            NUDapostaFim.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The range covers the whole list by default; 12 bets give 1 to 12.
    ''' </summary>
    Public Sub AssegnaNUD()
        NUDapostaInicio.Maximum = ListaColonne.Count
        NUDapostaInicio.Minimum = 1
        NUDapostaInicio.Value = 1
        NUDapostaFim.Maximum = ListaColonne.Count
        NUDapostaFim.Minimum = 1
        NUDapostaFim.Value = ListaColonne.Count
    End Sub
    Private Sub NUDapostaInicio_ValueChanged(sender As Object, e As EventArgs) Handles NUDapostaInicio.ValueChanged
        ' Keeps start at or below end. With 10 bets, raising start to 6 while end is 4 moves end
        ' to 7; if end is already 10, start is pinned to 10. Each assignment raises the other
        ' selector's ValueChanged, which then sees a valid pair.
        If NUDapostaInicio.Value > NUDapostaFim.Value Then
            If NUDapostaFim.Value < NUDapostaFim.Maximum Then
                NUDapostaFim.Value = Math.Min(NUDapostaInicio.Value + 1, NUDapostaFim.Maximum)
            Else
                NUDapostaInicio.Value = NUDapostaFim.Maximum
            End If
        End If
    End Sub

    Private Sub NUDapostaFim_ValueChanged(sender As Object, e As EventArgs) Handles NUDapostaFim.ValueChanged
        ' Keeps end at or above start: lowering end to 3 while start is 5 moves start to 2; with
        ' start at 1, end is put back to 1.
        If NUDapostaFim.Value < NUDapostaInicio.Value Then
            If NUDapostaInicio.Value = 1 Then
                NUDapostaFim.Value = 1
            Else
                NUDapostaInicio.Value = Math.Max(NUDapostaFim.Value - 1, NUDapostaInicio.Minimum)
            End If
        End If
    End Sub
    Private Sub WebBrowser1_CanGoBackChanged(sender As Object, e As EventArgs) Handles WebBrowser1.CanGoBackChanged
        MenuS_Pratras.Enabled = WebBrowser1.CanGoBack
    End Sub

    Private Sub MenuS_Pratras_Click(sender As Object, e As EventArgs) Handles MenuS_Pratras.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub WebBrowser1_CanGoForwardChanged(sender As Object, e As EventArgs) Handles WebBrowser1.CanGoForwardChanged
        MenuS_PraFrente.Enabled = WebBrowser1.CanGoForward
    End Sub

    Private Sub MenuS_PraFrente_Click(sender As Object, e As EventArgs) Handles MenuS_PraFrente.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Try
            With WebBrowser1.Document
                ' The element with this id, when present, is disabled each time a document
                ' finishes loading.
                Dim Elemento As HtmlElement = .GetElementById("irparapagamento")
                If Not IsNothing(Elemento) Then Elemento.Enabled = False
                ' A matching h1 sets Jogo and ends the scan, and a non-matching last h1 leaves it
                ' empty; with no h1 at all the earlier value stays.
                Dim Elementi As HtmlElementCollection = .GetElementsByTagName(Obj.H1NomeJogo)


                Dim Elemvt As String = ""
                For I As Integer = 0 To Elementi.Count - 1
                    Elemvt = Elementi.Item(I).InnerText
                    If Elemvt = Obj.NomeJogo Then
                        Jogo = Elemvt
                        Exit For
                    Else
                        Jogo = ""
                    End If

                Next
            End With
        Catch ex As Exception
            ' The error is shown and the handler ends, so Jogo keeps whatever value it had
            ' reached.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
    End Sub

    Private Sub MenuS_ColocarNoCarrinho_Iniciar_Click(sender As Object, e As EventArgs) Handles MenuS_ColocarNoCarrinho_Iniciar.Click
        If ConnessioneConWebException() = True Then
            Try
                ' The checks run in order: page body loaded, account element present, bets exist,
                ' game page shown. Any failing check shows a message and nothing starts.
                If IsNothing(WebBrowser1.Document.Body) Then
                    MsgBox("Aguarde a página voltar!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If IsNothing(WebBrowser1.Document.GetElementById(Obj.Suaconta)) Then
                    MsgBox("Precisa fazer o login!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                If ListaColonne.Count = 0 Then
                    MsgBox("Não tem apostas para colocar no carrinho!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If Jogo = "" Then
                    MsgBox("Entar na pagina da " & Obj.NomeJogo, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                InElaborazione = True
                ' IncAposta is a zero-based index into ListaColonne, so a start value of 3 begins
                ' at item 2.
                IncAposta = NUDapostaInicio.Value - 1
                Apt = 0
                AssegnaNumCol()
                ErroCiclo = 0
                Timer1.Interval = 1000
                Timer2.Interval = 1000
                ' Power saving stays off for the run and is turned back on by the finish branch in
                ' Timer1 or by Erro.
                PowerManagement.DisablePowerSaving()

                ' Only Timer1 is started here; Timer1 starts Timer2 after the numbers are clicked.
                Timer1.Start()
            Catch ex As Exception
                MsgBox("Aguarde a página voltar!", MsgBoxStyle.Exclamation)
            End Try
        Else
            MsgBox("Verificar a conexão com a internet!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Both bounds are fixed at 50, the count of numbers in a Lotomania bet.
    ''' </summary>
    Public Sub AssegnaNumCol()
        NumCol.Min = 50
        NumCol.Max = 50
    End Sub

    Public Sub Erro(ByVal Exm As String)
        Dim Messag As String = ""
        Messag += "O processo parou devido a um evento inesperado. Por exemplo, o site da CEF pode ter pulado de página!" & vbCrLf
        Messag += "Para continuar fechar este box e retornar à pagina do jogo e entrar novamente." & vbCrLf
        Messag += " Para esvaziar o carrinho, é possível fazer o pagamento das apostas carregadas, no site da CEF. Em seguida reabrir o aplicativo para continuar. " & vbCrLf
        Messag += vbCrLf
        ' IncAposta + 1 gives the one-based number of the bet being worked on when the loop
        ' stopped.
        Messag += "Foram salvas " & Apt & " apostas. A última foi a Nº" & Format(IncAposta + 1, "") & vbCrLf & vbCrLf
        Messag += "Se o problema persistir, por favor relatar o erro ao proprietário do programa." & vbCrLf & vbCrLf
        Messag += "Mensagem de erro:" & vbCrLf
        Messag += Exm & vbCrLf
        PowerManagement.EnablePowerSaving()
        MsgBox(Messag, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Turns a ball number into the two-character suffix of its element id: 100 becomes "00", 5
    ''' becomes "05" and 42 stays "42".
    ''' </summary>
    Public Function Trasforma100(ByVal N As Byte) As String
        Dim Num As String
        If N = 100 Then
            Num = "00"
        Else
            Num = Format(N, "0#")
        End If
        Return Num
    End Function
    Public Sub VediPanelAguarde()
        PanelAguarde.Visible = True
        PanelAguarde.BringToFront()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' And binds tighter than Or, so the loop ends when Ctrl and Alt are held together or when
        ' IncAposta has passed the end selector; a range of 3 to 5 processes indices 2, 3 and 4
        ' and ends at 5.
        If My.Computer.Keyboard.AltKeyDown = True And My.Computer.Keyboard.CtrlKeyDown = True Or IncAposta > NUDapostaFim.Value - 1 Then
            Timer1.Stop()
            Dim AptPro As String
            ' After the last save IncAposta has already been incremented, so it equals the
            ' one-based number of the last bet sent, e.g. 5 for a range of 3 to 5.
            If Apt = 1 Then
                AptPro = Format(Apt, "") & " aposta salva. A número " & Format(IncAposta, "")
            ElseIf Apt = 0 Then
                AptPro = Format(Apt, "") & " apostas salvas!"
            Else
                AptPro = Format(Apt, "") & " apostas salvas. A última foi a número " & Format(IncAposta, "")
            End If
            MsgBox(AptPro, MsgBoxStyle.Information)
            PowerManagement.EnablePowerSaving()
            InElaborazione = False
        Else
            Me.Text = "P.Lotomania - (" & NomeJogo & ") Salvando a aposta Nº " & IncAposta + 1
            Try
                Dim dimScreen As HtmlElement = WebBrowser1.Document.GetElementById(Obj.DimScreen)
                ' The overlay is hidden by rewriting its class, and the work continues only if the
                ' class reads back as the hidden value.
                dimScreen.SetAttribute(Obj.ClassName, Obj.Hidden)
                PanelAguarde.Visible = False
                If dimScreen.GetAttribute(Obj.ClassName) = Obj.Hidden Then
                    ' A visible alert modal is closed first and the whole tick is retried, so
                    ' numbers are not clicked while it is shown.
                    If WebBrowser1.Document.GetElementById(Obj.Alert).Style = Obj.Displayblock Then
                        WebBrowser1.Document.GetElementById(Obj.FecharModalAlerta).InvokeMember("click")
                        Timer1.Start()
                        Exit Sub
                    End If
                    Dim Num As String
                    Dim Clas As String = Obj.ClassDataSelecionarNumero
                    For I As Byte = 0 To ListaColonne.Item(IncAposta).Colonna.Length - 1
                        Num = Obj.IdNumero & Trasforma100(ListaColonne.Item(IncAposta).Colonna(I))
                        ' Only numbers whose class does not yet match the selected text are
                        ' clicked, so a retry leaves already selected numbers alone.
                        If WebBrowser1.Document.GetElementById(Num).GetAttribute(Obj.ClassName) <> Clas Then WebBrowser1.Document.GetElementById(Num).InvokeMember("click")
                    Next
                    ' Lets the browser process the clicks before Timer2 checks them a second
                    ' later.
                    My.Application.DoEvents()
                    ErroCiclo = 0
                    Timer2.Start()
                End If
            Catch ex As Exception
                ' Any exception, such as a missing element while the page reloads, shows the wait
                ' panel and retries on the next tick; after 120 consecutive failures the loop
                ' stops and Erro reports how many bets were saved.
                ErroCiclo += 1
                VediPanelAguarde()
                System.Windows.Forms.Application.DoEvents()
                If ErroCiclo > 120 Then
                    Timer1.Stop()
                    InElaborazione = False
                    Call Erro(ex.Message)
                Else
                    Timer1.Start()
                End If
            End Try

        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Try
            ' Runs one second after Timer1's clicks to check the bet and then put it in the cart.
            Dim dimScreen As HtmlElement = WebBrowser1.Document.GetElementById(Obj.DimScreen)
            dimScreen.SetAttribute(Obj.ClassName, Obj.Hidden)
            If dimScreen.GetAttribute(Obj.ClassName) = Obj.Hidden Then
                Dim Num As String
                Dim Clas As String = Obj.ClassDataSelecionarNumero
                ' Every number of the bet must show the selected class before the bet goes to the
                ' cart. One missing number ends this tick here, and Timer1 clicks it again.
                For I As Byte = 0 To ListaColonne.Item(IncAposta).Colonna.Length - 1
                    Num = Obj.IdNumero & Trasforma100(ListaColonne.Item(IncAposta).Colonna(I))
                    If WebBrowser1.Document.GetElementById(Num).GetAttribute(Obj.ClassName) <> Clas Then Timer1.Start() : Exit Sub
                Next
                Dim dimScrn As HtmlElement = WebBrowser1.Document.GetElementById(Obj.DimScreen)
                dimScreen.SetAttribute(Obj.ClassName, Obj.Hidden)
                If dimScrn.GetAttribute(Obj.ClassName) = Obj.Hidden Then
                    ' The counters advance only after the cart click, so Apt counts bets sent and
                    ' IncAposta moves to the next item before Timer1 resumes.
                    WebBrowser1.Document.GetElementById(Obj.Colocarnocarrinho).InvokeMember("click")
                    Apt += 1
                    IncAposta += 1
                    Timer1.Start()
                Else
                    ' While the overlay is showing, the check is retried on the next tick without
                    ' clicking.
                    Timer2.Start()
                End If
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            ' Errors here add to ErroCiclo and hand control back to Timer1, which clicks the
            ' numbers again and applies the 120 limit.
            ErroCiclo += 1
            VediPanelAguarde()
            System.Windows.Forms.Application.DoEvents()
            Timer1.Start()
        End Try

    End Sub
End Class
