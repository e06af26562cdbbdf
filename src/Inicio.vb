''' <summary>
''' The form is the application's main window. On load it reads settings from the current user's
''' registry and builds a 10x10 grid of number labels. It then works out the activation state from
''' an encrypted registry value: a trial is checked against the web service, and other states open
''' the activation dialog. Loading a bet file updates the counters, the cost and the grid colours,
''' which show the numbers used in any bet and those used in every bet. A version check against the
''' same service may add a menu item that downloads and launches an installer.
''' </summary>
Public Class Inicio
    ''' <summary>
    ''' Set by VerificaVersao only when a newer version is reported, and read by
    ''' NuovaVersione_Click, whose menu item exists only in that case.
    ''' </summary>
    Dim NomeFileRemoto As String

    ''' <summary>
    ''' Called after a shortcut is copied to the desktop so the shell refreshes its views.
    ''' </summary>
    Private Declare Function SHChangeNotify Lib "Shell32.dll" (ByVal wEventID As Int32, ByVal uFlags As Int32, ByVal dwItem1 As Int32, ByVal dwItem2 As Int32) As Int32

    ''' <summary>
    ''' DisegnaDezenas must run before any file is loaded, because AssegnaImageDezenas finds the
    ''' labels by their position in PanelDezenas.
    ''' </summary>
    Private Sub Inicio_Load(sender As Object, e As EventArgs) Handles Me.Load
        AssegnaVariabiliInizio()
        LeggeRegistro()
        DisegnaDezenas()
        Dim NewStringaReg As String
        ' RegistroSenhaExiste returns the sentinel "4482710" both when the value is missing and
        ' when the registry read fails, so this branch means no stored licence, and the activation
        ' dialog opens on the first timer tick.
        NewStringaReg = RegistroSenhaExiste()
        UsuarioAtivo = False
        If NewStringaReg = "4482710" Then
            StringaReg = "StringReg=new"
            TimerAtivar.Start()
        Else
            ' The decrypted value is a five-character state followed by the password, the same
            ' layout SalvaRegistroSenha is given when activation succeeds.
            Dim TipoSenha As String = Mid(DeCriptSenha(NewStringaReg), 1, 5)
            StringaReg = "StringReg=" & TipoSenha

            If TipoSenha = "block" Then
                TimerAtivar.Start()
            ElseIf TipoSenha = "ativa" Then
                UsuarioAtivo = True
                MenuP_Ativar.Visible = False

            ElseIf TipoSenha = "teste" Then
                ' A trial counts as active before the server replies; the reply is read as
                ' name|state, with the first field stored in nomeUsuario and the second deciding
                ' whether activation is kept or the dialog is scheduled.
                UsuarioAtivo = True
                Dim NuovaSenha As String
                NuovaSenha = Mid(DeCriptSenha(NewStringaReg), 6)

                Dim Mac As String
                Dim Serial As String
                Dim NomePc As String
                Mac = TrovaMac()
                Serial = TrovaSerial()
                NomePc = TrovaNomePc()

                Dim ResponceProxy As String
                ResponceProxy = WsAppP.LeggeNuovaSenhaSerialLotomania(NuovaSenha, Mac, Serial, NomePc)
                nomeUsuario = ResponceProxy.Split({"|"}, StringSplitOptions.RemoveEmptyEntries)(0)
                Select Case ResponceProxy.Split({"|"}, StringSplitOptions.RemoveEmptyEntries)(1)
                    Case "teste", "ativa"
                        MenuP_Ativar.Visible = False
                        UsuarioAtivo = True
                    Case Else
                        TimerAtivar.Start()
                End Select
                ' The prefix written back is always the locally stored "teste", whatever state the
                ' server returned; the value is re-encrypted with new random padding, so the
                ' registry text changes on every start.
                SalvaRegistroSenha(TipoSenha & NuovaSenha)
            Else
                TimerAtivar.Start()

            End If

        End If
        ' Runs in every branch, including when activation is still pending.
        VerificaVersao()
    End Sub
    Sub VerificaVersao()

        Try
            Dim AppVersion As Integer
            Dim NuovaVersione As Integer
            AppVersion = Val(My.Application.Info.Version.ToString.Replace(".", ""))

            Dim ResponceProxy As String
            ResponceProxy = WsAppP.LeggeVersionePlotomania(PassWordWs)
            ' The replies "vazio" and anything starting with "erro" mean no update; a non-numeric
            ' reply gives Val = 0, which is never newer.
            If ResponceProxy <> "vazio" And Mid(ResponceProxy, 1, 4) <> "erro" Then
                NuovaVersione = Val(ResponceProxy)
                If NuovaVersione > AppVersion Then
                    Dim NewMenuItem As ToolStripMenuItem
                    NewMenuItem = New ToolStripMenuItem("Nova atualização", Nothing, AddressOf NuovaVersione_Click)
                    NewMenuItem.Name = "Menup_Tsmi"
                    NewMenuItem.BackColor = Color.Khaki
                    MenuP.Items.Add(NewMenuItem)
                    ' The setup file name embeds the server's number, e.g. a reply of 1033 gives a
                    ' name ending in 1033.msi.
                    NomeFileRemoto = "SetupPlotomania" & Format(NuovaVersione, "") & ".msi"
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub NuovaVersione_Click(sender As Object, e As EventArgs)
        Try
            If MsgBox("Baixar e instalar uma nova atualização do aplicativo P.Lotomania no computador?", vbOKCancel + MsgBoxStyle.Information, Nothing) = MsgBoxResult.Ok Then
                ' Credentials for the download come from the application settings.
                Dim credential As System.Net.NetworkCredential = New System.Net.NetworkCredential(My.Settings.UtenteDownload, My.Settings.PasswordDownload, "www.telmetec.example")
                ' The installer is saved in a folder under My Documents, which is created if it is
                ' absent.
                Dim PercorsoPlotomania As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Telmetec\Plotomania"
                If Not IO.Directory.Exists(PercorsoPlotomania) Then
                    IO.Directory.CreateDirectory(PercorsoPlotomania)
                End If
                Dim PercorsoPlotomaniaFile As String = PercorsoPlotomania & "\" & NomeFileRemoto
                Dim U As Uri = New Uri(My.Settings.PastaSetupMsi & NomeFileRemoto)
                ' DownloadFile arguments: show the progress UI, 10000 ms connection timeout, and
                ' overwrite an existing file of the same name.
                My.Computer.Network.DownloadFile(U, PercorsoPlotomaniaFile, credential, True, 10000, True)
                If System.IO.File.Exists(PercorsoPlotomaniaFile) Then

                    ' Starting the .msi path relies on the shell's file association. Disposing the
                    ' main form then ends the running application.
                    System.Diagnostics.Process.Start(PercorsoPlotomaniaFile)
                    Dispose()
                Else
                    MsgBox("O arquivo " & NomeFileRemoto & " no caminho " & PercorsoPlotomania & ", não existe!", vbCritical)
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' The shortcut is copied from the Start menu programs folder only once, as recorded by the
    ''' ShortCut registry flag. If the source file is absent, nothing is recorded and the copy is
    ''' tried again on the next call.
    ''' </summary>
    Public Sub VerificarAtalho()
        If CollegamentoCreato() = False Then
            Dim NomeCollegamento As String
            NomeCollegamento = "P.Lotomania.appref-ms"
            Dim CollegoDesktop As String
            CollegoDesktop = My.Computer.FileSystem.SpecialDirectories.Desktop _
                        & "\" & NomeCollegamento
            Dim CollegoPrograms As String
            CollegoPrograms = My.Computer.FileSystem.SpecialDirectories.Programs _
            & "\Telmetec\" & NomeCollegamento
            If System.IO.File.Exists(CollegoPrograms) = True Then   ' A program file
                IO.File.Copy(CollegoPrograms, CollegoDesktop)
                SalvaRegistroCollegamento()
                SHChangeNotify(&H8000000, 0, 0, 0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The value is read as a string with default "0", and the comparison with 0 converts it to a
    ''' number, so a stored "1" gives True. After an exception the message is shown and the function
    ''' returns its default of False.
    ''' </summary>
    Public Function CollegamentoCreato() As Boolean
        Try
            Dim Key As String = "Software\P.Lotomania"
            Dim RegistroChiave As Microsoft.Win32.RegistryKey
            RegistroChiave = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key)
            Dim Val As String = RegistroChiave.GetValue("ShortCut", "0")
            RegistroChiave.Close()
            If Val = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Sub SalvaRegistroCollegamento()
        Try
            Dim Key As String = "Software\P.Lotomania"
            Dim RegistroChiave As Microsoft.Win32.RegistryKey
            RegistroChiave = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key)
            RegistroChiave.SetValue("ShortCut", "1")
            RegistroChiave.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each input character, the next digit d of the key string is used, wrapping to the first
    ''' digit after the last. d+1 random uppercase letters are written, then the character shifted
    ''' up by d. For example, with d = 2 the input "a" becomes three random letters then "c". The
    ''' Byte loop counter limits the input to 255 characters.
    ''' </summary>
    Public Function CriptarSenha(ByVal S As String) As String
        Dim CodSenha As String = "4512434"
        Dim C As Byte = 0
        Dim NewStr As String = ""
        Dim Sn As New Random
        For i As Byte = 0 To S.Length - 1
            If C >= CodSenha.Length Then C = 0
            For k As Byte = 0 To Val(CodSenha(C))
                NewStr = NewStr & Chr(Sn.Next(65, 90))
            Next
            NewStr = NewStr & Chr(Asc(S.Chars(i)) + Val(CodSenha(C)))
            C = C + 1
        Next
        Return NewStr
    End Function
    ''' <summary>
    ''' Reverses CriptarSenha by position alone, so the random padding is never read. For each key
    ''' digit d it skips d+1 characters, reads the next one and shifts it down by d. The first
    ''' character is therefore taken from index d+1, and the next from index d+e+3 when the
    ''' following digit is e. It stops once the position passes the end, and an empty input gives an
    ''' empty result.
    ''' </summary>
    Public Function DeCriptSenha(ByVal S As String) As String
        Dim CodSenha As String = "4512434"
        Dim C As Byte = 0
        Dim NewStr As String = ""
        Do
            For n As Byte = 0 To CodSenha.Length - 1
                For k As Byte = 0 To Val(CodSenha(n))
                    C = C + 1
                Next
                If C > S.Length - 1 Then Exit Do
                NewStr = NewStr & Chr(Asc(S.Chars(C)) - Val(CodSenha(n)))
                C = C + 1
            Next
        Loop While C <= S.Length - 1
        Return NewStr
    End Function
    ''' <summary>
    ''' Stores the encrypted state-plus-password under the value index1, which RegistroSenhaExiste
    ''' reads back.
    ''' </summary>
    Public Sub SalvaRegistroSenha(ByVal S As String)
        Try
            Dim Key As String = "Software\Win64"
            Dim RegistroChiave As Microsoft.Win32.RegistryKey
            RegistroChiave = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key)
            RegistroChiave.SetValue("index1", CriptarSenha(S))
            RegistroChiave.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub
    Sub MacAddress()
        Dim allNetworkInterfaces() As Net.NetworkInformation.NetworkInterface
        allNetworkInterfaces = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
        For i As Byte = 0 To allNetworkInterfaces.Length - 1
            allNetworkInterfaces(i).GetPhysicalAddress.ToString()
        Next
        Dim objMOS = Nothing
        Dim objMO = Nothing
        Dim SBoard As String = Nothing
        objMOS = GetObject("winmgmts:").InstancesOf("Win32_BaseBoard")
        For Each objMO In objMOS
            SBoard += objMO.SerialNumber
        Next

    End Sub

    Function RegistroSenhaExiste() As String
        Try
            Dim Key As String = "Software\Win64"
            Dim RegistroChiave As Microsoft.Win32.RegistryKey
            ' CreateSubKey creates the key if it is missing, even when only read access is
            ' requested.
            RegistroChiave = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
            Dim S As String
            S = RegistroChiave.GetValue("index1", "4482710")
            RegistroChiave.Close()
            RegistroSenhaExiste = S
        Catch ex As Exception
            RegistroSenhaExiste = "4482710"
        End Try
    End Function


    ''' <summary>
    ''' The timer is stopped before the modal dialog opens, because ShowDialog keeps processing
    ''' messages and further ticks would open it again.
    ''' </summary>
    Private Sub TimerAtivar_Tick(sender As Object, e As EventArgs) Handles TimerAtivar.Tick
        TimerAtivar.Stop()
        VerificaSenha()

    End Sub

    Private Sub MenuP_Ativar_Click(sender As Object, e As EventArgs) Handles MenuP_Ativar.Click
        VerificaSenha()
    End Sub
    Function TrovaNomePc() As String
        Try
            TrovaNomePc = My.Computer.Name
        Catch ex As Exception
            TrovaNomePc = "hidden"
        End Try
    End Function
    ''' <summary>
    ''' Uses the first interface in the system's list; with no interfaces, the index fails and
    ''' "hidden" is returned.
    ''' </summary>
    Function TrovaMac() As String
        Dim allNetworkInterfaces() As Net.NetworkInformation.NetworkInterface
        allNetworkInterfaces = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
        Try
            TrovaMac = allNetworkInterfaces(0).GetPhysicalAddress.ToString()
        Catch ex As Exception
            TrovaMac = "hidden"
        End Try
    End Function
    ''' <summary>
    ''' Queries WMI by late binding and joins the SerialNumber of every base board instance; with no
    ''' instances the result is Nothing, and any failure gives "hidden".
    ''' </summary>
    Function TrovaSerial() As String
        Try
            Dim objMOS = Nothing
            Dim objMO = Nothing
            Dim SBoard As String = Nothing
            objMOS = GetObject("winmgmts:").InstancesOf("Win32_BaseBoard")
            For Each objMO In objMOS
                SBoard += objMO.SerialNumber
            Next
            TrovaSerial = SBoard
        Catch ex As Exception
            TrovaSerial = "hidden"
        End Try
    End Function
    ''' <summary>
    ''' Sends the entered password together with the MAC address, board serial and machine name. The
    ''' second field of the reply is the resulting state.
    ''' </summary>
    Sub VerificaSenha()

        If Ativar.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Criar senha on line
            Dim Mac As String
            Dim Serial As String
            Dim NomePc As String
            Mac = TrovaMac()
            Serial = TrovaSerial()
            NomePc = TrovaNomePc()
            ' Cleared before the call, so a rejected or failed attempt leaves the user inactive
            ' even if they were active before.
            UsuarioAtivo = False
            Dim NuovaSenha As String = "Nothing"
            Dim Authorizado = Ativar.Senha
            Try
                NuovaSenha = WsAppP.LeggeNuovaSenhaSerialLotomania(Ativar.Senha, Mac, Serial, NomePc).Split("|"c)(1)

                If NuovaSenha = "ativa" Or NuovaSenha = "teste" Then
                    ' Saved as state followed by password, the layout Inicio_Load splits at five
                    ' characters.
                    SalvaRegistroSenha(NuovaSenha & Ativar.Senha)
                    UsuarioAtivo = True
                    MenuP_Ativar.Visible = False
                    MsgBox("Aplicativo ativado!", vbInformation)
                ElseIf NuovaSenha = "senhaerrada" Then
                    MsgBox("Senha não reconhecida!", vbExclamation)
                ElseIf NuovaSenha = "maxpc" Then
                    MsgBox("Já estão cadastrados dois computadores!", vbExclamation)

                ElseIf NuovaSenha = "erro" Or NuovaSenha = "block" Then
                    MsgBox("Erro! Contatar o vendedor.", vbCritical)
                Else
                    MsgBox("Erro! Contatar o vendedor.", vbCritical)
                End If
            Catch ex As Exception
                ' If the web call itself failed, NuovaSenha still holds the text "Nothing" in this
                ' message.
                MsgBox("Erro:" & vbNewLine & NuovaSenha & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbCritical)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds 30 random characters, choosing a character-code range for each one, and returns them
    ''' uppercased.
    ''' </summary>
    Function Fpass() As String
        Dim Casuale As New Random

        Dim C As New Random
        Dim MinNum As Byte
        Dim MaxNum As Byte
        Dim NumCombo As Integer
        Dim NewPassword As String = ""
        For NumCombo = 1 To 30
            Select Case C.Next(1, 3)
                Case 1
                    MinNum = 48
                    MaxNum = 57
                Case 2
                    MinNum = 65
                    MaxNum = 90
                Case 3
                    MinNum = 97
                    MaxNum = 122
            End Select
            NewPassword = NewPassword & Chr(Casuale.Next(MinNum, MaxNum))
        Next
        Fpass = UCase(NewPassword)
    End Function
    ''' <summary>
    ''' Creates 100 labels numbered 1 to 100, with a 38 px step across (35 px wide plus a gap) and
    ''' 33 px down. For example, number 23 sits in row 3, column 3, at left 76 and top 66. The order
    ''' in which they are added makes panel index i the label for number i+1.
    ''' </summary>
    Sub DisegnaDezenas()
        Dim CoordLeft As Integer = 0
        Dim CoordTop As Integer = 0
        Dim N As Byte = 1
        Try
            For I2 As Byte = 1 To 10
                For I As Byte = 1 To 10
                    Dim NewLabel As Label
                    NewLabel = New Label()
                    NewLabel.Name = "LabelDez" & Format(N, "")
                    NewLabel.Text = Scrive00(N)
                    NewLabel.BorderStyle = BorderStyle.FixedSingle
                    NewLabel.ForeColor = Color.Black
                    NewLabel.BackColor = Color.Bisque
                    NewLabel.Font = New Drawing.Font(New Drawing.FontFamily("Arial"), 9, FontStyle.Bold, GraphicsUnit.Point)
                    NewLabel.TextAlign = ContentAlignment.MiddleCenter
                    NewLabel.ImageAlign = ContentAlignment.MiddleCenter
                    NewLabel.Size = New Size(35, 30)
                    NewLabel.Location = New Point(CoordLeft, CoordTop)
                    PanelDezenas.Controls.Add(NewLabel)

                    CoordLeft = CoordLeft + 38
                    N = N + 1
                Next
                CoordLeft = 0
                CoordTop = CoordTop + 33
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub
    Sub AssegnaImageDezenas()
        For I As Byte = 0 To ArrayDez.Length - 1
            Dim Lb As Label = PanelDezenas.Controls(I)
            Lb.Font = New Drawing.Font(New Drawing.FontFamily("Arial"), 9, FontStyle.Bold, GraphicsUnit.Point)
            Lb.ForeColor = Color.Black
            ' Tomato marks a number that appears in at least one bet. A number that appears in
            ' every bet is also drawn dark blue and underlined.
            If ArrayDez(I) = 1 Then
                Lb.BackColor = Color.Tomato
                If ArrayFisse(I) = 1 Then
                    Lb.ForeColor = Color.DarkBlue
                    Lb.Font = New Drawing.Font(New Drawing.FontFamily("Arial"), 9, (FontStyle.Bold Or FontStyle.Underline), GraphicsUnit.Point)
                End If
            Else
                Lb.BackColor = Color.Bisque
            End If
        Next
    End Sub

    Private Sub MenuP_Abrir_Click(sender As Object, e As EventArgs) Handles MenuP_Abrir.Click

        If ImportarTxt.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ListaColonne.Count <> 0 Then
                Me.Text = "Lotomania - Imprimir volantes" & " (" & NomeJogo & ")"
                Dim NumFisse As Byte = 0
                Dim NumDezenas As Byte = 0

                ApostasCarregadas = ListaColonne.Count
                LabelCarregadas.Text = ApostasCarregadas
                CostoColonna = CalcolaCostoAposta()
                LabelCusto.Text = CalcolaCusto(ApostasCarregadas)
                LabelDezenasPorAposta.Text = DezPerAposta
                ' Starts with no number seen and every number assumed fixed. Each bet then clears
                ' the fixed flag for the numbers it lacks and marks the ones it has. With bets
                ' {1,2} and {2,3}, numbers 1, 2 and 3 are marked and only 2 stays fixed, giving 3
                ' numbers and 1 fixed.
                For i As Byte = 0 To ArrayDez.Length - 1
                    ArrayDez(i) = 0
                    ArrayFisse(i) = 1
                Next
                For n As Integer = 0 To ListaColonne.Count - 1
                    For s As Byte = 0 To ArrayDez.Length - 1
                        Dim Dezena As Byte = s + 1
                        If Array.IndexOf(ListaColonne(n).Colonna, Dezena) = -1 Then
                            ArrayFisse(s) = 0
                        Else
                            ArrayDez(s) = 1
                        End If
                    Next
                Next
                For i As Byte = 0 To ArrayFisse.Length - 1
                    If ArrayDez(i) = 1 Then NumDezenas = NumDezenas + 1
                    If ArrayFisse(i) = 1 Then NumFisse = NumFisse + 1
                Next
                LabelNumDezenas.Text = NumDezenas
                LabelDezenasFixas.Text = NumFisse
                AssegnaImageDezenas()
            End If
        Else
            ' Cancelling the import empties the bet list and clears the game name from the title.
            ListaColonne.Clear()
            Me.Text = "Lotomania - Imprimir volantes"
            NomeJogo = ""
        End If

        ' Disposing the default instance makes the next use of ImportarTxt create a new form.
        ImportarTxt.Dispose()
    End Sub
    Public Sub LeggeRegistro()
        Try
            Dim Key As String = "Software\P.Lotomania"
            Dim RegistroChiave As Microsoft.Win32.RegistryKey
            RegistroChiave = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
            ' Defaults are My Documents for the text folder and 3 for the single-bet cost. If
            ' reading fails, the earlier values stay in place.
            PercorsoCartellaTxt = RegistroChiave.GetValue("PathTxt", My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            ValoreAposta50 = RegistroChiave.GetValue("Custo", 3)
            ' CostoColonna is derived before the cost box is filled, and both depend on
            ' ValoreAposta50.
            CostoColonna = CalcolaCostoAposta()
            TextBoxCustoApostaSimples.Text = CalcolaCusto(1)
            RegistroChiave.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BMudarCustoAposta_Click(sender As Object, e As EventArgs) Handles BMudarCustoAposta.Click
        Try
            ' If the entered text cannot be assigned, only a beep is given, and nothing is
            ' recalculated or saved, because every later step follows this line.
            ValoreAposta50 = InputBox("Custo aposta simples", , ValoreAposta50)
            CostoColonna = CalcolaCostoAposta()
            ' The total is recalculated only when a file is loaded; otherwise LabelCusto keeps its
            ' text.
            If ApostasCarregadas > 0 Then
                LabelCusto.Text = CalcolaCusto(ApostasCarregadas)
            End If
            TextBoxCustoApostaSimples.Text = Format(ValoreAposta50, "0.00")
            Dim Key As String = "Software\P.Lotomania"
            Dim RegistroChiave As Microsoft.Win32.RegistryKey
            RegistroChiave = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key)
            RegistroChiave.SetValue("Custo", ValoreAposta50)
            RegistroChiave.Close()
        Catch ex As Exception
            Beep()
        End Try
    End Sub

    Private Sub ButtonSair_Click(sender As Object, e As EventArgs) Handles ButtonSair.Click
        Close()
    End Sub

    Private Sub MenuP_Imprimir_Volantes_Click(sender As Object, e As EventArgs) Handles MenuP_Imprimir_Volantes.Click
        ImprimirVolantes.ShowDialog()
    End Sub

    Private Sub MenuP_Imprimir_PapelA4_Click(sender As Object, e As EventArgs) Handles MenuP_Imprimir_PapelA4.Click
        ImprimirPapelA4.ShowDialog()
    End Sub
    Private Sub MenuP_Imprimir_Online_Click(sender As Object, e As EventArgs) Handles MenuP_Imprimir_Online.Click
        ImprimirOnline.ShowDialog()
    End Sub
    Private Sub MenuP_Conferir_Click(sender As Object, e As EventArgs) Handles MenuP_Conferir.Click
        Resultado.ShowDialog()
    End Sub

    Private Sub LinkLabelTelmetec_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelTelmetec.LinkClicked
        System.Diagnostics.Process.Start("https://www.telmetec.example")
    End Sub

    Private Sub MenuP_About_Click(sender As Object, e As EventArgs) Handles MenuP_About.Click
        About.ShowDialog()
    End Sub
    Private Sub Inicio_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Holding a mouse button on the form restarts the tick count; releasing it stops the
        ' timer.
        IncTimerReg = 0
        TimerReg.Start()
    End Sub
    Private Sub Inicio_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        TimerReg.Stop()
    End Sub

    ''' <summary>
    ''' Counts TimerReg ticks since the last mouse press.
    ''' </summary>
    Private IncTimerReg As Byte

    Private Sub TimerReg_Tick(sender As Object, e As EventArgs) Handles TimerReg.Tick
        ' The count is checked before it is incremented, so FormOculto opens only on the sixth
        ' tick, and only while Ctrl and Alt are held and Caps Lock is on.
        If IncTimerReg = 5 And My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.AltKeyDown _
            And My.Computer.Keyboard.CapsLock Then
            FormOculto.ShowDialog()
        End If
        IncTimerReg += 1
        ' After the tenth tick the timer stops, even if the button is still held.
        If IncTimerReg >= 10 Then
            TimerReg.Stop()
        End If
    End Sub
End Class
