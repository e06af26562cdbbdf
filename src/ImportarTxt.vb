' Lets the user pick a delimited text file, previews its first lines split into columns under a
' chosen delimiter, then imports each line as a set of numbers from 1 to 100. Opening the file, or
' changing the header, delimiter or consecutive-delimiter options, calls CaricaRigheAnteprima and
' then AssegnaListView, which fill RigheAnteprima, NumRecord and NumCampi. ButtonCarica_Click
' relies on those values: NumCampi is the required field count per line and NumRecord sizes the
' progress bar, so the preview must be built before an import. During an import, InCaricamento and
' TerminaCaricamento let the same button, or a close attempt, stop the loop at its next
' checkpoint. Accepted lines go into ListaColonne, and the folder of a completed import is kept in
' PercorsoCartellaTxt and in the registry.
Imports System.IO
Imports Microsoft.Win32

Public Class ImportarTxt
    ''' <summary>
    ''' Up to eight trimmed lines kept for the preview, with the header left out when CbCabecalho is
    ''' checked; Nothing until a file has been read.
    ''' </summary>
    Dim RigheAnteprima() As String
    Dim Col As Integer
    ''' <summary>
    ''' Exposes Col, which holds the field count of the first accepted line other than the file's
    ''' first line, and 0 if no such line was accepted.
    ''' </summary>
    Public ReadOnly Property DezJogosExcel As Integer
        Get
            Return Col
        End Get
    End Property
    Dim InCaricamento As Boolean = False
    Dim TerminaCaricamento As Boolean = False
    ''' <summary>
    ''' A close attempt during an import is refused with a beep and stops the import, as Encerrar
    ''' does, so the next attempt closes the form.
    ''' </summary>
    Private Sub ImportarTxt_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If InCaricamento Then
            TerminaCaricamento = True
            e.Cancel = True
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' A blank bordered box fills the preview panel until a file is read; AssegnaListView and the
    ''' import both clear it.
    ''' </summary>
    Private Sub ImportarTxt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Lb1 As New Label
        Lb1.Size = New Size(PanelPre.Width, PanelPre.Height)
        Lb1.AutoSize = False
        Lb1.Location = New Point(0, 0)
        Lb1.BorderStyle = BorderStyle.FixedSingle
        Lb1.BackColor = Color.White
        PanelPre.Controls.Add(Lb1)
    End Sub
    Private Sub ButtonCancelar_Click(sender As Object, e As EventArgs) Handles ButtonCancelar.Click
        InCaricamento = False
        Me.Dispose()
    End Sub
    Private Sub ButtonAbrir_Click(sender As Object, e As EventArgs) Handles ButtonAbrir.Click
        ' Starts in the folder of the last completed import, which SalvaPercorsoCartellaTxt keeps.
        OpenFileDialogTxt.InitialDirectory = PercorsoCartellaTxt
        If OpenFileDialogTxt.ShowDialog() = DialogResult.OK Then
            TextBoxPath.Text = OpenFileDialogTxt.FileName
            If File.Exists(TextBoxPath.Text) Then
                Try
                    ' The preview lines must be read before the columns are built, and the header
                    ' and import controls are enabled only when both steps succeed.
                    CaricaRigheAnteprima(TextBoxPath.Text)
                    AssegnaListView()
                    CbCabecalho.Enabled = True
                    ButtonCarica.Enabled = True
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Else
                MsgBox("Arquivo não encontrado!", MsgBoxStyle.Information)
            End If
        End If
    End Sub
    Private Sub CbCabecalho_CheckedChanged(sender As Object, e As EventArgs) Handles CbCabecalho.CheckedChanged
        Try
            ' Toggling the header option rereads the file because it changes which lines the
            ' preview keeps, and so which row sets NumCampi.
            CaricaRigheAnteprima(TextBoxPath.Text)
            AssegnaListView()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub CaricaRigheAnteprima(Path As String)
        Dim SR As New StreamReader(Path)
        Dim K, PrimeraRiga As Integer
        Dim NumRecordAttivi As Long = 0
        K = 0
        If CbCabecalho.Checked Then PrimeraRiga = 1 Else PrimeraRiga = 0
        RigheAnteprima = Nothing
        Dim L As String
        Dim Carica As Boolean = True
        While SR.EndOfStream = False
            L = Trim(SR.ReadLine)
            ' NumRecordAttivi is the 0-based index of the line just read, so with PrimeraRiga at 1
            ' the line at index 0 is skipped.
            If NumRecordAttivi >= PrimeraRiga And Carica Then
                ReDim Preserve RigheAnteprima(K)
                RigheAnteprima(K) = L
                K += 1
                ' Lines after the eighth kept line are still counted but no longer stored.
                If K = 8 Then Carica = False
            End If
            NumRecordAttivi += 1
        End While
        SR.Close()
        NumRecord = NumRecordAttivi
    End Sub
    ''' <summary>
    ''' Collapses each run of D into a single D, so the empty fields that repeated delimiters would
    ''' create disappear. Example with ';': "1;;2;;;3" becomes "1;2;3". A delimiter at the start or
    ''' end of S remains, so Split still yields an empty first or last field.
    ''' </summary>
    Public Function EliminaDelimitadoresDuplos(S As String, D As Char) As String
        Dim Conteggio As Integer = 0
        Dim Riporto As String = ""
        For J As Integer = 0 To S.Length - 1
            If S(J) = D Then
                If Conteggio = 0 Then
                    Riporto += S(J)
                    Conteggio += 1
                End If
            Else
                Riporto += S(J)
                Conteggio = 0
            End If
        Next J
        Return Riporto
    End Function
    ''' <summary>
    ''' Rebuilds the preview from RigheAnteprima. The first row sets NumCampi and creates one label
    ''' per field, then each row appends its fields, one per text line, to the matching labels. It
    ''' does nothing before a file is read and leaves NumCampi unchanged.
    ''' </summary>
    Public Sub AssegnaListView()
        If IsNothing(RigheAnteprima) Then Exit Sub
        Dim Delimit As Char
        Delimit = AssegnaDelimit()
        Dim LarghezzaLabel As Single
        Dim PosX As Single = 0
        Dim PosY As Single = 0
        Dim Prima As Byte = 0
        ' Clearing removes the old labels and the placeholder, so the "LP" names created below are
        ' unique.
        PanelPre.Controls.Clear()
        NumCampi = 0
        Dim Sdef As String
        For X As Byte = 0 To RigheAnteprima.Length - 1
            If CbDelimConsec.Checked Then
                Sdef = EliminaDelimitadoresDuplos(RigheAnteprima(X), Delimit)
            Else
                Sdef = RigheAnteprima(X)
            End If
            Dim Valori() As String = Sdef.Split(Delimit)
            If Prima = 0 Then
                Prima = 1
                NumCampi = Valori.Length
                For I = 0 To Valori.Length - 1
                    Dim Colonna As New Label
                    Colonna.Name = "LP" + Format(I, "")
                    Colonna.Text = ""
                    ' A single field gets the full panel width; otherwise each label is 30 pixels
                    ' wide.
                    If Valori.Length = 1 Then
                        Colonna.Size = New Size(PanelPre.Width, PanelPre.Height - 20)
                        Colonna.AutoSize = True
                    Else
                        Colonna.Size = New Size(30, PanelPre.Height - 20)
                        Colonna.AutoSize = False
                    End If
                    LarghezzaLabel = Colonna.Size.Width
                    Colonna.Location = New Point(PosX, PosY)
                    ' Each label starts one pixel left of the previous label's right edge so that
                    ' adjacent borders overlap. Example: labels sit at X 0, 29 and 58.
                    PosX = PosX + LarghezzaLabel - 1
                    Colonna.BorderStyle = BorderStyle.FixedSingle
                    Colonna.BackColor = Color.White
                    PanelPre.Controls.Add(Colonna)
                Next
            End If
            For K = 0 To Math.Min(Valori.Length, NumCampi) - 1
                ' Labels are found by the names "LP0", "LP1", and so on, given when the columns
                ' were built from the first line, so a longer line shows only that many fields.
                Dim LbCorrente As Label = PanelPre.Controls("LP" + Format(K, ""))
                LbCorrente.Text &= Valori(K) + vbNewLine
            Next
        Next
    End Sub
    ''' <summary>
    ''' Maps the checked delimiter option to one character; for the free-text option, the text box's
    ''' text is converted to a Char.
    ''' </summary>
    Public Function AssegnaDelimit() As Char
        Dim Delimit As Char
        If RbTabulacao.Checked Then
            Delimit = vbTab
        ElseIf RbVirgula.Checked Then
            Delimit = ","
        ElseIf RbPontoVirgula.Checked Then
            Delimit = ";"
        ElseIf RbEspaco.Checked Then
            Delimit = " "
        ElseIf RbHifen.Checked Then
            Delimit = "-"
        ElseIf RbOutroCaracter.Checked Then
            Delimit = TextBoxCaracter.Text
        End If
        Return Delimit
    End Function
    ''' <summary>
    ''' Each delimiter handler rebuilds only for the option being checked, because unchecking the
    ''' previous option also raises CheckedChanged.
    ''' </summary>
    Private Sub RbTabulacao_CheckedChanged(sender As Object, e As EventArgs) Handles RbTabulacao.CheckedChanged
        If RbTabulacao.Checked Then
            AssegnaListView()
        End If
    End Sub
    Private Sub RbVirgula_CheckedChanged(sender As Object, e As EventArgs) Handles RbVirgula.CheckedChanged
        If RbVirgula.Checked Then
            AssegnaListView()
        End If
    End Sub
    Private Sub RbPontoVirgula_CheckedChanged(sender As Object, e As EventArgs) Handles RbPontoVirgula.CheckedChanged
        If RbPontoVirgula.Checked Then
            AssegnaListView()
        End If
    End Sub
    Private Sub RbEspaco_CheckedChanged(sender As Object, e As EventArgs) Handles RbEspaco.CheckedChanged
        If RbEspaco.Checked Then
            AssegnaListView()
        End If
    End Sub
    Private Sub RbHifen_CheckedChanged(sender As Object, e As EventArgs) Handles RbHifen.CheckedChanged
        If RbHifen.Checked Then
            AssegnaListView()
        End If
    End Sub
    Private Sub RbOutroCaracter_CheckedChanged(sender As Object, e As EventArgs) Handles RbOutroCaracter.CheckedChanged
        If RbOutroCaracter.Checked Then
            AssegnaListView()
        End If
    End Sub
    ''' <summary>
    ''' Typing a custom delimiter refreshes the preview only while that option is selected.
    ''' </summary>
    Private Sub TextBoxCaracter_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCaracter.TextChanged
        If RbOutroCaracter.Checked Then
            AssegnaListView()
        End If
    End Sub

    ''' <summary>
    ''' Shows the counts of loaded and rejected combinations in a message box.
    ''' </summary>
    Public Function Messaggio(Lok As Integer, Lno As Integer) As DialogResult
        Return MsgBox("Combinações carregadas corretamente: " & Lok & vbNewLine & "Combinações não reconhecidas: " & Lno, MsgBoxStyle.Information)
    End Function
    ''' <summary>
    ''' Keeps the folder of NomeFile in PercorsoCartellaTxt, used as the next dialog's start folder,
    ''' and under the current user's registry key. Failures are shown rather than thrown, so they do
    ''' not undo an import that has already finished.
    ''' </summary>
    Public Sub SalvaPercorsoCartellaTxt(NomeFile As String)
        Try
            Dim DirFile As New IO.FileInfo(NomeFile)
            PercorsoCartellaTxt = DirFile.DirectoryName
            Dim KeyName As String = "Software\P.Lotomania"
            Dim MyKey As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            MyKey.SetValue("PathTxt", PercorsoCartellaTxt)
            MyKey.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub CbDelimConsec_CheckedChanged(sender As Object, e As EventArgs) Handles CbDelimConsec.CheckedChanged
        AssegnaListView()
    End Sub
    ''' <summary>
    ''' Disables the file and delimiter controls so that NumCampi and the delimiter cannot change
    ''' during an import.
    ''' </summary>
    Public Sub AssegnaControlliInizioCaricamento()
        PanelControlli.Enabled = False
        PanelPre.Enabled = False
        ButtonOk.Enabled = False
        ButtonCarica.Text = "Encerrar"
        PBartxt.Visible = True
    End Sub
    ''' <summary>
    ''' ButtonOk is not re-enabled here; ButtonCarica_Click enables it only when at least one line
    ''' was accepted.
    ''' </summary>
    Public Sub AssegnaControlliFineCaricamento()
        PanelControlli.Enabled = True
        PanelPre.Enabled = True
        ButtonCarica.Text = "Importar"
        PBartxt.Visible = False
    End Sub
    ''' <summary>
    ''' Total line count of the file, header included, from the last CaricaRigheAnteprima call.
    ''' </summary>
    Dim NumRecord As Long
    Dim NumCampi As Byte = 0
    ''' <summary>
    ''' The same button starts an import or, while one runs, asks it to stop by setting
    ''' TerminaCaricamento, which the loop reads at its next checkpoint.
    ''' </summary>
    Private Sub ButtonCarica_Click(sender As Object, e As EventArgs) Handles ButtonCarica.Click
        If InCaricamento = False Then
            Dim Path As String = TextBoxPath.Text
            If File.Exists(Path) Then
                Dim NomeCompletoFile As New FileInfo(Path)
                NomeJogo = NomeCompletoFile.Name
                Dim SR As StreamReader = Nothing
                Try
                    ' A log box replaces the preview labels; the preview comes back when an option
                    ' change calls AssegnaListView.
                    PanelPre.Controls.Clear()
                    Dim Tb1 As New TextBox
                    Tb1.ScrollBars = ScrollBars.Both
                    Tb1.Dock = DockStyle.Fill
                    Tb1.BackColor = Color.White
                    Tb1.Multiline = True
                    Tb1.Name = "Tb1"
                    PanelPre.Controls.Add(Tb1)
                    InCaricamento = True
                    AssegnaControlliInizioCaricamento()
                    SR = New StreamReader(Path)
                    Dim NumRiga As Integer = 0
                    Dim NumAlerts As Integer = 0
                    Dim ColRiga() As String = Nothing
                    ListaColonne.Clear()
                    Dim Delimit As Char
                    Delimit = AssegnaDelimit()
                    Col = 0
                    PBartxt.Minimum = 0
                    ' NumRecord comes from the last preview read, so the bar's range equals the
                    ' file's line count with the header included.
                    PBartxt.Maximum = NumRecord
                    Dim Sdef As String, RigaLetta As String, SAlert As String
                    While SR.EndOfStream = False
                        ' Every 1000 lines the bar moves, and DoEvents lets an Encerrar click or a
                        ' close attempt run and set TerminaCaricamento.
                        If NumRiga Mod 1000 = 0 Then
                            PBartxt.Value = NumRiga
                            My.Application.DoEvents()
                            If TerminaCaricamento Then
                                SR.Close()
                                ListaColonne.Clear()
                                InCaricamento = False
                                TerminaCaricamento = False
                                AssegnaControlliFineCaricamento()
                                Exit Sub
                            End If
                        End If
                        RigaLetta = Trim(SR.ReadLine)
                        ' The header line at index 0 is skipped without any check; GoTo 10 jumps
                        ' straight to the counter increment.
                        If CbCabecalho.Checked And NumRiga = 0 Then GoTo 10
                        If CbDelimConsec.Checked Then
                            Sdef = EliminaDelimitadoresDuplos(RigaLetta, Delimit)
                        Else
                            Sdef = RigaLetta
                        End If
                        ColRiga = Sdef.Split(Delimit)
                        ' NumCampi is the field count of the first previewed row under the current
                        ' delimiter, so every imported line must have exactly that many fields.
                        ' The preview is rebuilt whenever the delimiter or options change, keeping
                        ' NumCampi in step with them.
                        If ColRiga.Length <> NumCampi Then
                            NumAlerts += 1
                            ' Messages use NumRiga + 1, the 1-based line number in the file with
                            ' the header included.
                            Tb1.AppendText("Linha " & Format(NumRiga + 1, "") & " - " & ColRiga.Length & " números no total." + vbNewLine)
                            ' With CbEliminarLinhas checked, a bad line is only logged and
                            ' skipped. Otherwise the user chooses OK to skip it or Cancel to stop
                            ' the whole import and discard every line accepted so far.
                            If Not CbEliminarLinhas.Checked Then
                                SAlert = "Linha " & Format(NumRiga + 1, "") & " - " & ColRiga.Length & " números no total." + vbNewLine + vbNewLine + "Excluir a linha especificada e continuar?"
                                If MsgBox(SAlert, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                                    ListaColonne.Clear()
                                    SR.Close()
                                    InCaricamento = False
                                    AssegnaControlliFineCaricamento()
                                    Exit Sub
                                End If
                            End If
                        Else
                            ' Col takes the field count of the first accepted line other than the
                            ' file's first line; the length check above makes that count equal to
                            ' NumCampi.
                            If NumRiga > 0 And Col = 0 Then Col = ColRiga.Length
                            For K As Byte = 0 To ColRiga.Length - 1
                                ' A field of "0" or "00" is stored as 100, so zero is read as the
                                ' number 100. Example with ";": "05;12;00" gives "05", "12" and
                                ' "100".
                                If ColRiga(K) = "00" Or ColRiga(K) = "0" Then ColRiga(K) = 100
                                If IsNumeric(ColRiga(K)) = False Then
                                    NumAlerts += 1
                                    Tb1.AppendText("Linha " & Format(NumRiga + 1, "") & " - Valor não reconhecido: " & Format(ColRiga(K)) + vbNewLine)
                                    If Not CbEliminarLinhas.Checked Then
                                        SAlert = "Linha " & Format(NumRiga + 1, "") & " - Valor não reconhecido: " & Format(ColRiga(K)) + vbNewLine + vbNewLine + "Excluir a linha especificada e continuar?"
                                        If MsgBox(SAlert, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                                            ListaColonne.Clear()
                                            SR.Close()
                                            InCaricamento = False
                                            AssegnaControlliFineCaricamento()
                                            Exit Sub
                                        End If
                                    End If
                                    GoTo 10
                                ElseIf Array.FindIndex(ColRiga, K + 1, Function(V) Val(V) = Val(ColRiga(K))) <> -1 Then
                                    NumAlerts += 1
                                    Tb1.AppendText("Linha " & Format(NumRiga + 1, "") & " - Número duplicado: " & Format(ColRiga(K)) + vbNewLine)
                                    If Not CbEliminarLinhas.Checked Then
                                        SAlert = "Linha " & Format(NumRiga + 1, "") & " - Número duplicado: " & Format(ColRiga(K)) + vbNewLine + vbNewLine + "Excluir a linha especificada e continuar?"
                                        If MsgBox(SAlert, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                                            ListaColonne.Clear()
                                            SR.Close()
                                            InCaricamento = False
                                            AssegnaControlliFineCaricamento()
                                            Exit Sub
                                        End If
                                    End If
                                    GoTo 10
                                ElseIf Val(ColRiga(K)) > 100 Or Val(ColRiga(K)) = 0 Then
                                    NumAlerts += 1
                                    Tb1.AppendText("Linha " & Format(NumRiga + 1, "") & " - Valor não reconhecido: " & Format(ColRiga(K)) + vbNewLine)
                                    If Not CbEliminarLinhas.Checked Then
                                        SAlert = "Linha " & Format(NumRiga + 1, "") & " - Valor não reconhecido: " & Format(ColRiga(K)) + vbNewLine + vbNewLine + "Excluir a linha especificada e continuar?"
                                        If MsgBox(SAlert, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                                            ListaColonne.Clear()
                                            SR.Close()
                                            InCaricamento = False
                                            AssegnaControlliFineCaricamento()
                                            Exit Sub
                                        End If
                                    End If
                                    GoTo 10
                                End If
                            Next
                            ' Only lines whose fields all passed reach this point, since any
                            ' failing field jumps to 10 first.
                            ListaColonne.Add(AddColonnaExcelListString(ColRiga))
                        End If
10:                     NumRiga += 1
                        ' When UsuarioAtivo is False, reading stops after three lines counted from
                        ' the start of the file, with the header included.
                        If UsuarioAtivo = False And NumRiga >= 3 Then Exit While
                    End While
                    Dim SText As String = ""
                    If UsuarioAtivo = False Then SText = vbNewLine & "O aplicativo P.Lotomania não foi ativado!"
                    Tb1.AppendText("Combinações carregadas corretamente: " & ListaColonne.Count() & vbNewLine)
                    Tb1.AppendText("Combinações não reconhecidas: " & NumAlerts & vbNewLine)
                    Tb1.AppendText(SText)
                    SR.Close()
                    InCaricamento = False
                    If ListaColonne.Count > 0 Then
                        ButtonOk.Enabled = True
                    End If
                    AssegnaControlliFineCaricamento()
                    ' The folder is saved only when the loop reached its end, not after a stop or
                    ' a cancel.
                    SalvaPercorsoCartellaTxt(Path)
                Catch ex As Exception
                    ' Any exception discards the accepted lines and NomeJogo, so no partial import
                    ' is kept.
                    ListaColonne.Clear()
                    NomeJogo = ""
                    InCaricamento = False
                    AssegnaControlliFineCaricamento()
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If SR IsNot Nothing Then SR.Close()
                End Try
            Else
                MsgBox("Arquivo não encontrado!", MsgBoxStyle.Information)
                InCaricamento = False
            End If
        Else
            ' A second click during an import only sets the flag; the loop itself ends the import
            ' and restores the controls.
            TerminaCaricamento = True
        End If
    End Sub
End Class
