' Prints slips: each entry of ListaColonne becomes one page on which every number in its Colonna
' array is drawn as a filled black rectangle. The position of each rectangle comes from the
' offsets typed into the form's NUD fields, using the Old layout (tab 0) or the Pascoa layout (tab
' 1). The offsets and the mark size are kept under Software\P.Lotomania in the current user's
' registry: LeggeRegistro reads them at load, and the save and mark-size menus write them.
' MenuP_Imprimir_Proprieta_Click sets the shared counters Inc and NumVol before printing; each
' PrintPage call draws the slip at Inc, advances both counters and decides whether another page
' follows. A separate test document marks all 100 number positions plus the extra boxes on one
' page.
Imports Microsoft.Win32

Public Class ImprimirVolantes

    ''' <summary>
    ''' Inc is the zero-based index into ListaColonne of the slip the next page draws. NumVol is the
    ''' one-based slip number printed on that page and compared with the dialog's ToPage. MarcaW and
    ''' MarcaH are the width and height of every mark rectangle; they stay 0 until
    ''' AssegnaCheckedMarcas or a mark-size menu sets them.
    ''' </summary>
    Private Inc As Integer, NumVol As Integer,
            MarcaW As Integer, MarcaH As Integer, AttivaMarcas As Boolean = False
    Structure TipoCol
        Dim Col() As Byte
    End Structure
    Private Sub ImprimirVolantes_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub
    ''' <summary>
    ''' The check box and radio button defaults are set first and LeggeRegistro runs last, so the
    ''' stored offsets and mark size replace the designer values. Any exception is shown in a
    ''' message box and the form still opens.
    ''' </summary>
    Private Sub ImprimirVolantes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The preview check box is turned on and shown only when the computer name equals this
            ' literal. Elsewhere it keeps its designer state, and both print menus send the job
            ' straight to the printer while it is unchecked.
            If My.Computer.Name = "DEV-PC01" Then
                CbPreView.Checked = True
                CbPreView.Visible = True
            End If
            Me.Text = "P.Lotomania (Imprimir volantes: " & NomeJogo & ")"
            ' The NUD controls get their MouseEnter handlers here rather than through Handles
            ' clauses. Each handler shows the matching picture box, which the tab page's MouseMove
            ' handler hides again when the pointer goes back onto the page.
            AddHandler NUDprimaColonnaOld.MouseEnter, AddressOf NUDprimaColonnaOld_MouseEntra
            AddHandler NUDprimaRigaOld.MouseEnter, AddressOf NUDprimaRigaOld_MouseEntra
            AddHandler NUDtraRigheOld.MouseEnter, AddressOf NUDtraRigheOld_MouseEntra
            AddHandler NUDtraColonneOld.MouseEnter, AddressOf NUDtraColonneOld_MouseEntra
            AddHandler NUDteimosinhaOld.MouseEnter, AddressOf NUDteimosinhaOld_MouseEntra
            AddHandler NUDlinhaNomeArquivo.MouseEnter, AddressOf NUDlinhaNomeArquivo_MouseEntra
            RB2ConcursosOld.Checked = True
            CBattivaTeimosinhaOld.Checked = False
            CbAtivarApostaEspelho.Checked = False
            ' The panel's enabled state follows the check box here and in
            ' CBattivaTeimosinhaOld_CheckedChanged, so the 2/4/8 radio buttons can only be changed
            ' while the teimosinha box is switched on.
            PanelRBteimosinhaOld.Enabled = CBattivaTeimosinhaOld.Checked
            AddHandler NUDprimaColonnaPascoa.MouseEnter, AddressOf NUDprimaColonnaPascoa_MouseEntra
            AddHandler NUDprimaRigaPascoa.MouseEnter, AddressOf NUDprimaRigaPascoa_MouseEntra
            AddHandler NUDtraRighePascoa.MouseEnter, AddressOf NUDtraRighePascoa_MouseEntra
            AddHandler NUDtraColonnePascoa.MouseEnter, AddressOf NUDtraColonnePascoa_MouseEntra
            AddHandler NUDapostaEspelhoPascoa.MouseEnter, AddressOf NUDapostaEspelhoPascoa_MouseEntra
            AddHandler NUDlinhaNomeArquivoPascoa.MouseEnter, AddressOf NUDlinhaNomeArquivoPascoa_MouseEntra
            CbAtivarApostaEspelhoPascoa.Checked = False

            LeggeRegistro()
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the twelve layout offsets and the mark size. CreateSubKey opens the key or creates it,
    ''' and GetValue returns the given default for any name not yet stored. MenuP_Salva_Salva_Click
    ''' writes Decimal values, which the registry keeps as text, so CDec parses them back using the
    ''' current culture.
    ''' </summary>
    Public Sub LeggeRegistro()
        Dim K As RegistryKey = Nothing
        Try
            'legge nel registro
            Dim subKey As String = "Software\P.Lotomania"
            K = Registry.CurrentUser.CreateSubKey(subKey)
            NUDprimaColonnaOld.Value = CDec(K.GetValue("NUD1old", 32.0))
            NUDprimaRigaOld.Value = CDec(K.GetValue("NUD2old", 112.4))
            NUDtraRigheOld.Value = CDec(K.GetValue("NUD3old", 18.6))
            NUDtraColonneOld.Value = CDec(K.GetValue("NUD4old", 25.2))
            NUDteimosinhaOld.Value = CDec(K.GetValue("NUD6old", 420.0))
            NUDlinhaNomeArquivo.Value = CDec(K.GetValue("NUD7old", 450))
            NUDprimaColonnaPascoa.Value = CDec(K.GetValue("NUD1Pascoa", 32.0))
            NUDprimaRigaPascoa.Value = CDec(K.GetValue("NUD2Pascoa", 292.4))
            NUDtraRighePascoa.Value = CDec(K.GetValue("NUD3Pascoa", 18.6))
            NUDtraColonnePascoa.Value = CDec(K.GetValue("NUD4Pascoa", 25.2))
            NUDapostaEspelhoPascoa.Value = CDec(K.GetValue("NUD6Pascoa", 597.0))
            NUDlinhaNomeArquivoPascoa.Value = CDec(K.GetValue("NUD7Pascoa", 640))

            ' TSM holds the mark size as "WxH" text; "8x5" is used when nothing has been saved
            ' yet.
            AssegnaCheckedMarcas(CStr(K.GetValue("TSM", "8x5")))

            K.Close()
        Catch
            ' This branch runs when the key cannot be opened, or when any stored value cannot be
            ' converted or falls outside a NUD's Minimum/Maximum. Every field is then reset,
            ' including those that had already loaded.
            NUDprimaColonnaOld.Value = 32
            NUDprimaRigaOld.Value = 112.4
            NUDtraRigheOld.Value = 18.6
            NUDtraColonneOld.Value = 25.4
            NUDteimosinhaOld.Value = 420
            NUDlinhaNomeArquivo.Value = 450
            NUDprimaColonnaPascoa.Value = 32
            NUDprimaRigaPascoa.Value = 292.4
            NUDtraRighePascoa.Value = 18.6
            NUDtraColonnePascoa.Value = 25.4
            NUDapostaEspelhoPascoa.Value = 597.0
            NUDlinhaNomeArquivoPascoa.Value = 640

            AssegnaCheckedMarcas("8x5")
            ' K is still Nothing when CreateSubKey itself threw, hence the check before Close.
            If K IsNot Nothing Then K.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Ticks exactly one of the three mark-size menu items and sets MarcaW/MarcaH to match; for
    ''' example, "10x7" gives 10 by 7 rectangles. Any other string leaves all three items unticked
    ''' and MarcaW/MarcaH at whatever they held before.
    ''' </summary>
    Public Sub AssegnaCheckedMarcas(Marca As String)
        AttivaMarcas = True
        MenuP_Marcas_10x7.Checked = False
        MenuP_Marcas_5x5.Checked = False
        MenuP_Marcas_8x5.Checked = False

        If Marca = "10x7" Then
            MenuP_Marcas_10x7.Checked = True
            MarcaW = 10
            MarcaH = 7
        ElseIf Marca = "5x5" Then
            MenuP_Marcas_5x5.Checked = True
            MarcaW = 5
            MarcaH = 5
        ElseIf Marca = "8x5" Then
            MenuP_Marcas_8x5.Checked = True
            MarcaW = 8
            MarcaH = 5
        End If
    End Sub
    ''' <summary>
    ''' Stores only the mark-size text under TSM; the offsets are written separately by
    ''' MenuP_Salva_Salva_Click. A registry error is reported in a message box, and the caller still
    ''' applies the new size in memory.
    ''' </summary>
    Public Sub SalvaMarcas(Marca As String)
        Try
            'scrive nel registro
            Dim subKey As String = "Software\P.Lotomania"
            Dim K As RegistryKey = Registry.CurrentUser.CreateSubKey(subKey)
            K.SetValue("TSM", Marca)
            K.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' sender is used late-bound for its Checked property, so the handler acts only when the
    ''' clicked item is checked after the click. It then unticks the other two items, saves the
    ''' choice at once and applies the new size to later prints. The 5x5 and 8x5 handlers follow the
    ''' same steps.
    ''' </summary>
    Private Sub MenuP_Marcas_10x7_Click(sender As Object, e As EventArgs) Handles MenuP_Marcas_10x7.Click
        If sender.Checked = True Then
            MenuP_Marcas_5x5.Checked = False
            MenuP_Marcas_8x5.Checked = False
            SalvaMarcas("10x7")
            MarcaW = 10
            MarcaH = 7
        End If
    End Sub
    Private Sub MenuP_Marcas_5x5_Click(sender As Object, e As EventArgs) Handles MenuP_Marcas_5x5.Click
        If sender.Checked = True Then
            MenuP_Marcas_10x7.Checked = False
            MenuP_Marcas_8x5.Checked = False
            SalvaMarcas("5x5")
            MarcaW = 5
            MarcaH = 5
        End If
    End Sub
    Private Sub MenuP_Marcas_8x5_Click(sender As Object, e As EventArgs) Handles MenuP_Marcas_8x5.Click
        If sender.Checked = True Then
            MenuP_Marcas_5x5.Checked = False
            MenuP_Marcas_10x7.Checked = False
            SalvaMarcas("8x5")
            MarcaW = 8
            MarcaH = 5
        End If
    End Sub

    ''' <summary>
    ''' Sends each page to the layout whose check box is ticked. If neither is ticked nothing is
    ''' drawn and HasMorePages keeps its False default, so the job ends after one blank page.
    ''' </summary>
    Private Sub PrintDocumentSistema_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentSistema.PrintPage

        If CbImprimirVolanteAtual.Checked = True Then
            PrintDocumentSistemaOld(e)
        ElseIf CbImprimirVolantePascoa.Checked = True Then
            PrintDocumentSistemaPascoa(e)
        End If
        ' After the last page the counters go back to the first chosen slip, so that the preview's
        ' print button runs the same job again.
        If Not e.HasMorePages Then
            ' Example: a 3-to-5 range leaves NumVol at 6 and Inc at 5 after the last page. These
            ' lines set them back to 3 and 2, the values they had before the first page.
            NumVol = If(e.PageSettings.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.SomePages, e.PageSettings.PrinterSettings.FromPage, 1)
            Inc = NumVol - 1
        End If
    End Sub
    ''' <summary>
    ''' The test document has no paging logic, so it always prints a single page in the layout
    ''' ticked for the current tab.
    ''' </summary>
    Private Sub PrintDocumentTest_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentTest.PrintPage
        If CbImprimirVolanteAtual.Checked = True Then
            PrintDocumentTestOld(e)
        ElseIf CbImprimirVolantePascoa.Checked = True Then
            PrintDocumentTestPascoa(e)
        End If

    End Sub
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the current values of all twelve NUD offsets under the same names LeggeRegistro
    ''' reads, so the next load restores them. The mark size is not written here.
    ''' </summary>
    Private Sub MenuP_Salva_Salva_Click(sender As Object, e As EventArgs) Handles MenuP_Salva_Salva.Click
        Try
            'scrive nel registro
            Dim subKey As String = "Software\P.Lotomania"
            Dim K As RegistryKey = Registry.CurrentUser.CreateSubKey(subKey)
            K.SetValue("NUD1old", NUDprimaColonnaOld.Value)
            K.SetValue("NUD2old", NUDprimaRigaOld.Value)
            K.SetValue("NUD3old", NUDtraRigheOld.Value)
            K.SetValue("NUD4old", NUDtraColonneOld.Value)
            K.SetValue("NUD6old", NUDteimosinhaOld.Value)
            K.SetValue("NUD7old", NUDlinhaNomeArquivo.Value)
            K.SetValue("NUD1Pascoa", NUDprimaColonnaPascoa.Value)
            K.SetValue("NUD2Pascoa", NUDprimaRigaPascoa.Value)
            K.SetValue("NUD3Pascoa", NUDtraRighePascoa.Value)
            K.SetValue("NUD4Pascoa", NUDtraColonnePascoa.Value)
            K.SetValue("NUD6Pascoa", NUDapostaEspelhoPascoa.Value)
            K.SetValue("NUD7Pascoa", NUDlinhaNomeArquivoPascoa.Value)
            K.Close()
            MsgBox("            Concluido!               ")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    ''' <summary>
    ''' Sets up and starts the real print. The paper is a custom size 320 wide, with a height (in
    ''' the hundredths of an inch that PaperSize uses) of 551 for the Old slip or 736 for the Pascoa
    ''' slip, and all four margins are zero. The dialog offers a page range from 1 to
    ''' ListaColonne.Count, one page per entry.
    ''' </summary>
    Private Sub MenuP_Imprimir_Proprieta_Click(sender As Object, e As EventArgs) Handles MenuP_Imprimir_Proprieta.Click

        NumVol = 1
        ' HP stays 551 when neither layout box is ticked.
        Dim HP As Integer = 551
        If CbImprimirVolanteAtual.Checked = True Then
            HP = 551
        ElseIf CbImprimirVolantePascoa.Checked = True Then
            HP = 736
        End If
        PrintDocumentSistema.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Volante", 320, HP)

        PrintDocumentSistema.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentSistema.DefaultPageSettings.Margins.Top = 0
        PrintDocumentSistema.DefaultPageSettings.Margins.Left = 0
        PrintDocumentSistema.DefaultPageSettings.Margins.Right = 0
        PrintDocumentSistema.DocumentName = "Fechamento: " & NomeJogo
        ' The dialog and the document share one PrinterSettings object here. After OK it is
        ' assigned back to the document, so the chosen printer and range reach the PrintPage
        ' handlers through e.PageSettings.PrinterSettings.
        PrintDialog1.PrinterSettings = PrintDocumentSistema.PrinterSettings
        PrintDialog1.Document = PrintDocumentSistema
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.PrintToFile = False
        ' With an empty list, page selection is disabled and, after OK, only a warning appears.
        ' Nothing is printed, so ListaColonne(Inc) is never read on an empty list.
        If ListaColonne.Count <> 0 Then
            PrintDialog1.AllowSomePages = True
            PrintDialog1.PrinterSettings.FromPage = 1
            PrintDialog1.PrinterSettings.MinimumPage = 1
            PrintDialog1.PrinterSettings.MaximumPage = ListaColonne.Count
            PrintDialog1.PrinterSettings.ToPage = ListaColonne.Count
        Else
            PrintDialog1.AllowSomePages = False
        End If

        If PrintDialog1.ShowDialog = DialogResult.OK Then
            If ListaColonne.Count <> 0 Then
                PrintDocumentSistema.PrinterSettings = PrintDialog1.PrinterSettings

                ' Example: pages 3 to 5 give Inc = 2 and NumVol = 3, so the first page draws
                ' ListaColonne(2) and labels it 3. For all pages Inc is 0 and NumVol keeps the 1
                ' set at the top.
                If PrintDialog1.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.SomePages Then
                    Inc = PrintDialog1.PrinterSettings.FromPage - 1
                    NumVol = PrintDialog1.PrinterSettings.FromPage
                Else
                    Inc = 0
                End If
                If CbPreView.Checked = True Then
                    PrintPreviewFechamento.Document = PrintDocumentSistema
                    PrintPreviewFechamento.ShowDialog()
                Else
                    PrintDocumentSistema.Print()
                End If

            Else
                MsgBox("Não tem combinações para imprimir..", MsgBoxStyle.Exclamation)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Prints one test page in the current tab's layout without a print dialog. It uses the same
    ''' paper heights as the real print but a width of 326.
    ''' </summary>
    Private Sub MenuP_Imprimir_Test_Click(sender As Object, e As EventArgs) Handles MenuP_Imprimir_Test.Click

        Dim HP As Integer = 551
        If CbImprimirVolanteAtual.Checked = True Then
            HP = 551
        ElseIf CbImprimirVolantePascoa.Checked = True Then
            HP = 736
        End If
        PrintDocumentTest.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Volante", 326, HP)

        PrintDocumentTest.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentTest.DefaultPageSettings.Margins.Top = 0
        PrintDocumentTest.DefaultPageSettings.Margins.Left = 0
        PrintDocumentTest.DefaultPageSettings.Margins.Right = 0
        PrintDocumentTest.DocumentName = "Test volante"
        If CbPreView.Checked = True Then
            PrintPreviewFechamento.Document = PrintDocumentTest
            PrintPreviewFechamento.ShowDialog()
        Else
            PrintDocumentTest.Print()
        End If

    End Sub
    ''' <summary>
    ''' Returns the text before the first "." of NomeS, so "jogo.v2.txt" gives "jogo". Mid takes P1
    ''' characters because IndexOf is zero-based, so a name that starts with "." gives "". A name
    ''' with no dot is returned unchanged, and an empty or blank one becomes "Test". NomeS must not
    ''' be Nothing, since IndexOf is called on it first.
    ''' </summary>
    Public Function NomeSistemaSenzaEstenzione(NomeS As String) As String
        Dim P1 As Integer = NomeS.IndexOf(".")
        If P1 <> -1 Then
            NomeSistemaSenzaEstenzione = Mid(NomeS, 1, P1)
        Else
            If Trim(NomeS) <> "" Then
                NomeSistemaSenzaEstenzione = NomeS
            Else
                NomeSistemaSenzaEstenzione = "Test"
            End If
        End If
    End Function

    ''' <summary>
    ''' Keeps the layout check boxes in step with the visible tab: tab 0 selects the Old layout and
    ''' tab 1 the Pascoa layout. Any other index changes nothing.
    ''' </summary>
    Private Sub TabControlVolantes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlVolantes.SelectedIndexChanged
        If TabControlVolantes.SelectedIndex = 0 Then
            CbImprimirVolanteAtual.Checked = True
            CbImprimirVolantePascoa.Checked = False
        ElseIf TabControlVolantes.SelectedIndex = 1 Then
            CbImprimirVolanteAtual.Checked = False
            CbImprimirVolantePascoa.Checked = True
        End If
    End Sub
#Region "Versione Old"

#Region "Print Volante Test"
    ''' <summary>
    ''' Draws one real slip in the Old layout: one filled rectangle per number in
    ''' ListaColonne(Inc).Colonna, then, if their boxes are ticked, the teimosinha box, the espelho
    ''' box and a label line. It then advances Inc and NumVol and sets HasMorePages. Any exception
    ''' is shown in a message box instead of leaving the handler.
    ''' </summary>
    Public Sub PrintDocumentSistemaOld(e As Drawing.Printing.PrintPageEventArgs)
        Try
            Dim Col As Byte
            'STAMPA VOLANTE VERO
            For Col = 0 To ListaColonne(Inc).Colonna.Length - 1
                Dim RectangleO As Rectangle = AssegnaRectOld(ListaColonne(Inc).Colonna(Col))
                e.Graphics.DrawRectangle(Pens.Black, RectangleO)
                e.Graphics.FillRectangle(Brushes.Black, RectangleO)
            Next

            ' The teimosinha box position comes from the ticked 2/4/8 radio button, through
            ' AssegnaTeimosinhaOld.
            If CBattivaTeimosinhaOld.Checked = True Then
                Dim NnTeimosinha As Byte = AssegnaTeimosinhaOld()
                Dim RectangleT As Rectangle = AssegnaRectTeimosinhaOld(NnTeimosinha)
                e.Graphics.DrawRectangle(Pens.Black, RectangleT)
                e.Graphics.FillRectangle(Brushes.Black, RectangleT)
            End If
            If CbAtivarApostaEspelho.Checked = True Then
                Dim RectangleAe As Rectangle = AssegnaRectApostaEspelho()
                e.Graphics.DrawRectangle(Pens.Black, RectangleAe)
                e.Graphics.FillRectangle(Brushes.Black, RectangleAe)
            End If
            ' The label is the file name without its extension, the slip number, or both joined by
            ' " - ", as in "jogo - 7" for the seventh slip. It is drawn in 16-pixel bold Arial at
            ' the first column's X and at the NUDlinhaNomeArquivo height.
            If CbImprimirNomeArquivo.Checked = True Or CbImprimirNumeroVolante.Checked = True Then
                Dim Str As String = ""
                If CbImprimirNomeArquivo.Checked = True Then
                    Str &= NomeSistemaSenzaEstenzione(NomeJogo)
                End If
                If CbImprimirNomeArquivo.Checked = True And CbImprimirNumeroVolante.Checked = True Then
                    Str &= " - "
                End If
                If CbImprimirNumeroVolante.Checked = True Then
                    ' An empty format string gives NumVol's plain digits. NumVol still holds this
                    ' page's number because it is increased only after the page is finished.
                    Str &= Format(NumVol, "")
                End If
                e.Graphics.DrawString(Str, New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, NUDprimaColonnaOld.Value, NUDlinhaNomeArquivo.Value)
            End If

            'fine stampa volante Verp
            Inc += 1
            ' Inc has already moved to the next entry, so the first test ends the job once every
            ' entry has been drawn. The second test ends a page range when the slip just drawn
            ' (NumVol, not yet increased) equals ToPage. Example with 4 entries and all pages: the
            ' fourth page sets Inc to 4, 4 > 3, so printing stops.
            If Inc > ListaColonne.Count - 1 Or (e.PageSettings.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.SomePages And e.PageSettings.PrinterSettings.ToPage = NumVol) Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
            NumVol += 1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Test page for the Old layout. K is filled with 1 to 100 so every number cell is marked; then
    ''' all three teimosinha boxes (2, 4, 8), the espelho box and the text "Volante test" are drawn,
    ''' whatever the state of the check boxes that control the real print.
    ''' </summary>
    Public Sub PrintDocumentTestOld(e As Drawing.Printing.PrintPageEventArgs)
        Dim K(99) As Byte
        ' Counter + 1 reaches at most 100, so the Byte values stay in range.
        For Counter As Byte = 0 To K.Length - 1
            K(Counter) = Counter + 1
        Next
        For Col As Byte = 0 To K.Length - 1
            Dim RectangleO As Rectangle = AssegnaRectOld(K(Col))
            e.Graphics.DrawRectangle(Pens.Black, RectangleO)
            e.Graphics.FillRectangle(Brushes.Black, RectangleO)
        Next

        Dim TeimBit() As Byte = {2, 4, 8}
        For CntTb As Byte = 0 To TeimBit.Length - 1
            Dim RectangleT As Rectangle = AssegnaRectTeimosinhaOld(TeimBit(CntTb))
            e.Graphics.DrawRectangle(Pens.Black, RectangleT)
            e.Graphics.FillRectangle(Brushes.Black, RectangleT)
        Next

        Dim RectangleAe As Rectangle = AssegnaRectApostaEspelho()
        e.Graphics.DrawRectangle(Pens.Black, RectangleAe)
        e.Graphics.FillRectangle(Brushes.Black, RectangleAe)

        e.Graphics.DrawString("Volante test", New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, NUDprimaColonnaOld.Value, NUDlinhaNomeArquivo.Value)
    End Sub
    ''' <summary>
    ''' Moving over the tab page itself hides all six Old-layout picture boxes. The panel MouseMove
    ''' and NUD MouseEnter handlers below each show one of them, so only the picture for the hovered
    ''' field stays visible.
    ''' </summary>
    Private Sub TabPageAtual_MouseMove(sender As Object, e As MouseEventArgs) Handles TabPageAtual.MouseMove
        PbPrimaColonnaOld.Visible = False
        PbPrimaRigaOld.Visible = False
        PbTraRigheOld.Visible = False
        PbTraColonneOld.Visible = False
        PbTeimosinhaOld.Visible = False
        PbLinhaNomeArquivo.Visible = False
    End Sub

    Private Sub NUDprimaColonnaOld_MouseEntra(sender As Object, e As EventArgs)
        PbPrimaColonnaOld.Visible = True
    End Sub
    Private Sub PanelPrimaColonnaOld_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelPrimaColonnaOld.MouseMove
        PbPrimaColonnaOld.Visible = True
    End Sub

    Private Sub PanelPrimaRigaOld_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelPrimaRigaOld.MouseMove
        PbPrimaRigaOld.Visible = True
    End Sub
    Private Sub NUDprimaRigaOld_MouseEntra(sender As Object, e As EventArgs)
        PbPrimaRigaOld.Visible = True
    End Sub

    Private Sub NUDtraRigheOld_MouseEntra(sender As Object, e As EventArgs)
        PbTraRigheOld.Visible = True
    End Sub
    Private Sub PanelTraRigheOld_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTraRigheOld.MouseMove
        PbTraRigheOld.Visible = True
    End Sub

    Private Sub NUDtraColonneOld_MouseEntra(sender As Object, e As EventArgs)
        PbTraColonneOld.Visible = True
    End Sub
    Private Sub PanelTraColonneOld_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTraColonneOld.MouseMove
        PbTraColonneOld.Visible = True
    End Sub
    Private Sub PanelTeimosinhaOld_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTeimosinhaOld.MouseMove
        PbTeimosinhaOld.Visible = True
    End Sub
    Private Sub NUDteimosinhaOld_MouseEntra(sender As Object, e As EventArgs)
        PbTeimosinhaOld.Visible = True
    End Sub

    Private Sub PanelNomeArquivo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelNomeArquivo.MouseMove
        PbLinhaNomeArquivo.Visible = True
    End Sub

    Private Sub NUDlinhaNomeArquivo_MouseEntra(sender As Object, e As EventArgs)
        PbLinhaNomeArquivo.Visible = True
    End Sub
    Private Sub CBattivaTeimosinhaOld_CheckedChanged(sender As Object, e As EventArgs) Handles CBattivaTeimosinhaOld.CheckedChanged
        PanelRBteimosinhaOld.Enabled = CBattivaTeimosinhaOld.Checked
    End Sub


    ''' <summary>
    ''' Places the teimosinha box on the NUDteimosinhaOld row at column offset 8, 9 or 10 for N = 2,
    ''' 4 or 8. Example with the default offsets and N = 4: X = CInt(32 + 25.2 × 9) = CInt(258.8) =
    ''' 259 and Y = 420. Any other N leaves X at 0.
    ''' </summary>
    Public Function AssegnaRectTeimosinhaOld(N As Byte) As Rectangle
        Dim X As Integer
        Select Case N
            Case 2
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 8))
            Case 4
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 9))
            Case 8
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 10))
        End Select

        Dim Y As Integer = CInt(NUDteimosinhaOld.Value)
        Return New Rectangle(X, Y, MarcaW, MarcaH)
    End Function
    ''' <summary>
    ''' The espelho box takes the first column's X and the teimosinha row's Y, so it shares that row
    ''' with the teimosinha boxes and does not depend on any number. With the defaults it lands at
    ''' (32, 420).
    ''' </summary>
    Public Function AssegnaRectApostaEspelho() As Rectangle
        Dim X As Integer = CInt(NUDprimaColonnaOld.Value)
        Dim Y As Integer = CInt(NUDteimosinhaOld.Value)
        Return New Rectangle(X, Y, MarcaW, MarcaH)
    End Function
    ''' <summary>
    ''' Maps a number from 1 to 100 to its cell in a 10-by-10 grid. The row is (N - 1) \ 10 and the
    ''' column (N - 1) Mod 10; each is multiplied by its spacing and added to the first-row or
    ''' first-column offset before CInt rounds the result. Example with the defaults, N = 37: row 3
    ''' gives Y = CInt(112.4 + 18.6 × 3) = 168, column 6 gives X = CInt(32 + 25.2 × 6) = 183, and
    ''' with an 8x5 mark the result is (183, 168, 8, 5). An N outside 1 to 100 matches no Case and
    ''' gives X = Y = 0.
    ''' </summary>
    Public Function AssegnaRectOld(N As Byte) As Rectangle
        Dim X As Integer, Y As Integer
        Select Case N
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10
                Y = CInt(NUDprimaRigaOld.Value)
            Case 11, 12, 13, 14, 15, 16, 17, 18, 19, 20
                Y = CInt(NUDprimaRigaOld.Value + NUDtraRigheOld.Value)
            Case 21, 22, 23, 24, 25, 26, 27, 28, 29, 30
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 2))
            Case 31, 32, 33, 34, 35, 36, 37, 38, 39, 40
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 3))
            Case 41, 42, 43, 44, 45, 46, 47, 48, 49, 50
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 4))
            Case 51, 52, 53, 54, 55, 56, 57, 58, 59, 60
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 5))
            Case 61, 62, 63, 64, 65, 66, 67, 68, 69, 70
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 6))
            Case 71, 72, 73, 74, 75, 76, 77, 78, 79, 80
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 7))
            Case 81, 82, 83, 84, 85, 86, 87, 88, 89, 90
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 8))
            Case 91, 92, 93, 94, 95, 96, 97, 98, 99, 100
                Y = CInt(NUDprimaRigaOld.Value + (NUDtraRigheOld.Value * 9))
        End Select
        Select Case N
            Case 1, 11, 21, 31, 41, 51, 61, 71, 81, 91
                X = CInt(NUDprimaColonnaOld.Value)
            Case 2, 12, 22, 32, 42, 52, 62, 72, 82, 92
                X = CInt(NUDprimaColonnaOld.Value + NUDtraColonneOld.Value)
            Case 3, 13, 23, 33, 43, 53, 63, 73, 83, 93
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 2))
            Case 4, 14, 24, 34, 44, 54, 64, 74, 84, 94
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 3))
            Case 5, 15, 25, 35, 45, 55, 65, 75, 85, 95
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 4))
            Case 6, 16, 26, 36, 46, 56, 66, 76, 86, 96
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 5))
            Case 7, 17, 27, 37, 47, 57, 67, 77, 87, 97
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 6))
            Case 8, 18, 28, 38, 48, 58, 68, 78, 88, 98
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 7))
            Case 9, 19, 29, 39, 49, 59, 69, 79, 89, 99
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 8))
            Case 10, 20, 30, 40, 50, 60, 70, 80, 90, 100
                X = CInt(NUDprimaColonnaOld.Value + (NUDtraColonneOld.Value * 9))
        End Select
        Return New Rectangle(X, Y, MarcaW, MarcaH)
    End Function
    ''' <summary>
    ''' Returns 2, 4 or 8 from the ticked radio button, checked in that order. These are the three
    ''' values AssegnaRectTeimosinhaOld can place.
    ''' </summary>
    Public Function AssegnaTeimosinhaOld() As Byte
        If RB2ConcursosOld.Checked = True Then
            Return 2
        ElseIf RB4ConcursosOld.Checked = True Then
            Return 4
        ElseIf RB8ConcursosOld.Checked = True Then
            Return 8
        End If
    End Function
    ''' <summary>
    ''' Keeps the two layout check boxes mutually exclusive: unticking one ticks the other. Setting
    ''' the other box runs its own handler, which sets this box to the value it already has, so no
    ''' further event is raised and the pair settles.
    ''' </summary>
    Private Sub CbImprimirVolanteAtual_CheckedChanged(sender As Object, e As EventArgs) Handles CbImprimirVolanteAtual.CheckedChanged
        If CbImprimirVolanteAtual.Checked = True Then
            CbImprimirVolantePascoa.Checked = False
        Else
            CbImprimirVolantePascoa.Checked = True
        End If
    End Sub
#End Region

#End Region

#Region "Versione Pascoa"

#Region "Print Volante Pascoa"
    ''' <summary>
    ''' Pascoa counterpart of PrintDocumentSistemaOld, with the same Inc, NumVol and HasMorePages
    ''' steps. Its coordinates come from the Pascoa NUD fields, there is no teimosinha box, and the
    ''' espelho box has its own height, NUDapostaEspelhoPascoa.
    ''' </summary>
    Public Sub PrintDocumentSistemaPascoa(e As Drawing.Printing.PrintPageEventArgs)
        Try
            Dim Col As Byte
            'STAMPA VOLANTE VERO
            For Col = 0 To ListaColonne(Inc).Colonna.Length - 1
                Dim RectangleO As Rectangle = AssegnaRectPascoa(ListaColonne(Inc).Colonna(Col))
                e.Graphics.DrawRectangle(Pens.Black, RectangleO)
                e.Graphics.FillRectangle(Brushes.Black, RectangleO)
            Next
            If CbAtivarApostaEspelhoPascoa.Checked = True Then
                Dim RectangleAe As Rectangle = AssegnaRectApostaEspelhoPascoa()
                e.Graphics.DrawRectangle(Pens.Black, RectangleAe)
                e.Graphics.FillRectangle(Brushes.Black, RectangleAe)
            End If
            ' The label is built exactly as in the Old layout but uses the Pascoa check boxes and
            ' is drawn at the NUDlinhaNomeArquivoPascoa height.
            If CbImprimirNomeArquivoPascoa.Checked = True Or CbImprimirNumeroVolantePascoa.Checked = True Then
                Dim Str As String = ""
                If CbImprimirNomeArquivoPascoa.Checked = True Then
                    Str &= NomeSistemaSenzaEstenzione(NomeJogo)
                End If
                If CbImprimirNomeArquivoPascoa.Checked = True And CbImprimirNumeroVolantePascoa.Checked = True Then
                    Str &= " - "
                End If
                If CbImprimirNumeroVolantePascoa.Checked = True Then
                    Str &= Format(NumVol, "")
                End If
                e.Graphics.DrawString(Str, New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, NUDprimaColonnaPascoa.Value, NUDlinhaNomeArquivoPascoa.Value)
            End If

            'fine stampa volante Verp
            Inc += 1
            ' Example with a range of 2 to 2: Inc starts at 1, the page draws ListaColonne(1),
            ' NumVol = 2 equals ToPage, and the job stops after that one page.
            If Inc > ListaColonne.Count - 1 Or (e.PageSettings.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.SomePages And e.PageSettings.PrinterSettings.ToPage = NumVol) Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
            NumVol += 1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Test page for the Pascoa layout: all 100 number cells, the espelho box and the text "Volante
    ''' test", whatever the state of the check boxes used by the real print.
    ''' </summary>
    Public Sub PrintDocumentTestPascoa(e As Drawing.Printing.PrintPageEventArgs)

        Dim K(99) As Byte
        For Counter As Byte = 0 To K.Length - 1
            K(Counter) = Counter + 1
        Next
        For Col As Byte = 0 To K.Length - 1
            Dim RectangleO As Rectangle = AssegnaRectPascoa(K(Col))
            e.Graphics.DrawRectangle(Pens.Black, RectangleO)
            e.Graphics.FillRectangle(Brushes.Black, RectangleO)
        Next

        Dim RectangleAe As Rectangle = AssegnaRectApostaEspelhoPascoa()
        e.Graphics.DrawRectangle(Pens.Black, RectangleAe)
        e.Graphics.FillRectangle(Brushes.Black, RectangleAe)

        e.Graphics.DrawString("Volante test", New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, NUDprimaColonnaPascoa.Value, NUDlinhaNomeArquivoPascoa.Value)
    End Sub
    ''' <summary>
    ''' Same hide-on-tab-page scheme as TabPageAtual_MouseMove, applied to the six Pascoa picture
    ''' boxes.
    ''' </summary>
    Private Sub TabPagePascoa_MouseMove(sender As Object, e As MouseEventArgs) Handles TabPagePascoa.MouseMove
        PbPrimaColonnaPascoa.Visible = False
        PbPrimaRigaPascoa.Visible = False
        PbTraRighePascoa.Visible = False
        PbTraColonnePascoa.Visible = False
        PbApostaEspelhoPascoa.Visible = False
        PbLinhaNomeArquivoPascoa.Visible = False
    End Sub
    Private Sub NUDprimaColonnaPascoa_MouseEntra(sender As Object, e As EventArgs)
        PbPrimaColonnaPascoa.Visible = True
    End Sub
    Private Sub PanelPrimaColonnaPascoa_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelPrimaColonnaPascoa.MouseMove
        PbPrimaColonnaPascoa.Visible = True
    End Sub
    Private Sub PanelPrimaRigaPascoa_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelPrimaRigaPascoa.MouseMove
        PbPrimaRigaPascoa.Visible = True
    End Sub
    Private Sub NUDprimaRigaPascoa_MouseEntra(sender As Object, e As EventArgs)
        PbPrimaRigaPascoa.Visible = True
    End Sub
    Private Sub NUDtraRighePascoa_MouseEntra(sender As Object, e As EventArgs)
        PbTraRighePascoa.Visible = True
    End Sub
    Private Sub PanelTraRighePascoa_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTraRighePascoa.MouseMove
        PbTraRighePascoa.Visible = True
    End Sub
    Private Sub NUDtraColonnePascoa_MouseEntra(sender As Object, e As EventArgs)
        PbTraColonnePascoa.Visible = True
    End Sub
    Private Sub PanelApostaEspelhoPascoa_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelApostaEspelhoPascoa.MouseMove
        PbApostaEspelhoPascoa.Visible = True
    End Sub
    Private Sub NUDapostaEspelhoPascoa_MouseEntra(sender As Object, e As EventArgs)
        PbApostaEspelhoPascoa.Visible = True
    End Sub
    Private Sub PanelTraColonnePascoa_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTraColonnePascoa.MouseMove
        PbTraColonnePascoa.Visible = True
    End Sub
    Private Sub PanelNomeArquivoPascoa_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelNomeArquivoPascoa.MouseMove
        PbLinhaNomeArquivoPascoa.Visible = True
    End Sub
    Private Sub NUDlinhaNomeArquivoPascoa_MouseEntra(sender As Object, e As EventArgs)
        PbLinhaNomeArquivoPascoa.Visible = True
    End Sub
    ''' <summary>
    ''' The Pascoa espelho box takes the first column's X and its own NUDapostaEspelhoPascoa height;
    ''' with the defaults it lands at (32, 597).
    ''' </summary>
    Public Function AssegnaRectApostaEspelhoPascoa() As Rectangle
        Dim X As Integer = CInt(NUDprimaColonnaPascoa.Value)
        Dim Y As Integer = CInt(NUDapostaEspelhoPascoa.Value)
        Return New Rectangle(X, Y, MarcaW, MarcaH)
    End Function
    ''' <summary>
    ''' Same 10-by-10 mapping as AssegnaRectOld, using the Pascoa offsets. Example with the
    ''' defaults: N = 1 gives X = 32 and Y = CInt(292.4) = 292. N = 100 gives X = CInt(32 + 25.2 ×
    ''' 9) = 259 and Y = CInt(292.4 + 18.6 × 9) = CInt(459.8) = 460.
    ''' </summary>
    Public Function AssegnaRectPascoa(N As Byte) As Rectangle
        Dim X As Integer, Y As Integer
        Select Case N
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10
                Y = CInt(NUDprimaRigaPascoa.Value)
            Case 11, 12, 13, 14, 15, 16, 17, 18, 19, 20
                Y = CInt(NUDprimaRigaPascoa.Value + NUDtraRighePascoa.Value)
            Case 21, 22, 23, 24, 25, 26, 27, 28, 29, 30
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 2))
            Case 31, 32, 33, 34, 35, 36, 37, 38, 39, 40
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 3))
            Case 41, 42, 43, 44, 45, 46, 47, 48, 49, 50
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 4))
            Case 51, 52, 53, 54, 55, 56, 57, 58, 59, 60
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 5))
            Case 61, 62, 63, 64, 65, 66, 67, 68, 69, 70
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 6))
            Case 71, 72, 73, 74, 75, 76, 77, 78, 79, 80
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 7))
            Case 81, 82, 83, 84, 85, 86, 87, 88, 89, 90
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 8))
            Case 91, 92, 93, 94, 95, 96, 97, 98, 99, 100
                Y = CInt(NUDprimaRigaPascoa.Value + (NUDtraRighePascoa.Value * 9))
        End Select
        Select Case N
            Case 1, 11, 21, 31, 41, 51, 61, 71, 81, 91
                X = CInt(NUDprimaColonnaPascoa.Value)
            Case 2, 12, 22, 32, 42, 52, 62, 72, 82, 92
                X = CInt(NUDprimaColonnaPascoa.Value + NUDtraColonnePascoa.Value)
            Case 3, 13, 23, 33, 43, 53, 63, 73, 83, 93
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 2))
            Case 4, 14, 24, 34, 44, 54, 64, 74, 84, 94
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 3))
            Case 5, 15, 25, 35, 45, 55, 65, 75, 85, 95
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 4))
            Case 6, 16, 26, 36, 46, 56, 66, 76, 86, 96
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 5))
            Case 7, 17, 27, 37, 47, 57, 67, 77, 87, 97
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 6))
            Case 8, 18, 28, 38, 48, 58, 68, 78, 88, 98
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 7))
            Case 9, 19, 29, 39, 49, 59, 69, 79, 89, 99
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 8))
            Case 10, 20, 30, 40, 50, 60, 70, 80, 90, 100
                X = CInt(NUDprimaColonnaPascoa.Value + (NUDtraColonnePascoa.Value * 9))
        End Select
        Return New Rectangle(X, Y, MarcaW, MarcaH)
    End Function

    ''' <summary>
    ''' Mirror of CbImprimirVolanteAtual_CheckedChanged. Together the two handlers keep exactly one
    ''' layout box ticked.
    ''' </summary>
    Private Sub CbImprimirVolantePascoa_CheckedChanged(sender As Object, e As EventArgs) Handles CbImprimirVolantePascoa.CheckedChanged
        If CbImprimirVolantePascoa.Checked = True Then
            CbImprimirVolanteAtual.Checked = False
        Else
            CbImprimirVolanteAtual.Checked = True
        End If
    End Sub

#End Region

#End Region

End Class
