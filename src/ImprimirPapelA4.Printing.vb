' Prints lottery slips on A4 paper for two sheet layouts, Com and Pascoa, one per tab, with the
' radio buttons set by the tab deciding which layout each PrintPage handler draws. Loading the
' form builds both layouts and wires their numeric controls. Two PrintDocuments share one print
' dialog and one preview dialog: the test document draws empty slip frames to check the printer,
' and the system document draws the combinations held in ListaColonne. Before printing
' combinations, the page count, the starting page counters and the skip offsets IncApostaCom and
' IncApostaPascoa are set from the range picked in the dialog.
Partial Public Class ImprimirPapelA4
    Private Sub ImprimirPapelA4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub ImprimirPapelA4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ====== Redimensiona o form ========
        If My.Computer.Name = "DEVBOX.example" Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
        End If
        Me.Text = "P.Lotomania - Imprimir em papel A4 (" & NomeJogo & ")"

        ' ==== Folha comum ==================
        CBattivaTeimosinhaCom.Checked = False
        ' Each layout is built before its numeric controls get their event handlers, so both
        ' sheets exist before any control can change them.
        DimFoglioComum()
        AssegnaTuttiNUDCom() ' Assegna tutti gli eventi a tutti gli NUD
        DimFoglioPascoa()
        AssegnaTuttiNUDPascoa() ' Assegna tutti gli eventi a tutti gli NUD

        ' ====== Il volante è quello della tabPage origine 
        TabControl1.SelectedIndex = 0
        PbVolanteCom.Refresh()


    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Joins the first ten values as "a, b, ..., j" with no trailing separator, so Col must hold at
    ''' least ten elements.
    ''' </summary>
    Public Function AssegnaAposta1_10(Col() As Byte) As String
        Dim P As String = ""
        For I As Byte = 0 To 9
            P = P + Format(Col(I), "")
            If I <> 9 Then P = P & ", "
        Next I
        Return P
    End Function
    ''' <summary>
    ''' Joins the values from index 10 to the end the same way; with ten or fewer elements the loop
    ''' never runs and the result is "".
    ''' </summary>
    Public Function AssegnaAposta11_(Col() As Byte) As String
        Dim P As String = ""
        For I As Byte = 10 To Col.Length - 1
            P = P + Format(Col(I), "")
            If I <> Col.Length - 1 Then P = P & ", "
        Next I
        Return P
    End Function

    ''' <summary>
    ''' Scales N by the class-level factor K, for example turning a layout size into a drawing size.
    ''' </summary>
    Public Function MK(ByVal N As Single) As Single
        MK = N * K
    End Function
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Keeps the radio buttons in step with the visible tab; any index other than 0 or 1 leaves
        ' them as they are.
        Select Case TabControl1.SelectedIndex
            Case 0
                RBAtivarVolanteCom.Checked = True
                RBAtivarVolantePascoa.Checked = False
            Case 1
                RBAtivarVolanteCom.Checked = False
                RBAtivarVolantePascoa.Checked = True
        End Select
    End Sub

    Private Sub PrintDocumentTestA4_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocumentTestA4.PrintPage
        ' Millimetres let the drawing routines place slip frames in physical sizes; if neither
        ' radio button is checked, the page stays blank.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        If RBAtivarVolanteCom.Checked Then
            DisegnaRiquadriVolantesCom(e)
        ElseIf RBAtivarVolantePascoa.Checked Then
            DisegnaRiquadriVolantesPascoa(e)
        End If
    End Sub

    Private Sub MenuP_Imprimir_Test_Click(sender As Object, e As EventArgs) Handles MenuP_Imprimir_Test.Click
        ' ========== Stampa il volantino VUOTO solo per testare la stampante =====================
        ' ========== Stampa il volantino vuoto =====================
        PrintDocumentTestA4.DefaultPageSettings.PaperSize = New Printing.PaperSize("Papel A4", 826, 1169)
        PrintDocumentTestA4.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Top = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Left = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Right = 0
        PrintDocumentTestA4.DocumentName = "Test volantes"


        ' ================ STAMPA ANCHE L'A4 ========================
        PrintDialogA4.PrinterSettings = PrintDocumentTestA4.PrinterSettings
        PrintDialogA4.Document = PrintDocumentTestA4

        PrintDialogA4.AllowCurrentPage = False
        PrintDialogA4.AllowPrintToFile = False
        PrintDialogA4.PrintToFile = False
        PrintDialogA4.AllowSomePages = False

        ' The test sheet is always a single page, so the range is fixed at 1 to 1.
        PrintDialogA4.PrinterSettings.FromPage = 1
        PrintDialogA4.PrinterSettings.MinimumPage = 1
        PrintDialogA4.PrinterSettings.MaximumPage = 1
        PrintDialogA4.PrinterSettings.ToPage = 1

        If PrintDialogA4.ShowDialog = DialogResult.OK Then
            PrintDocumentTestA4.PrinterSettings = PrintDialogA4.PrinterSettings
            ' ======= Visualizza l'anteprima ===========
            If MenuP_Imprimir_Visualizar.Checked = True Then
                ' Back to the default controller: under Mono the dialog's one would send the
                ' preview's pages to the printer.
                PrintDocumentTestA4.PrintController = Nothing
                PrintPreviewDialogA4.Document = PrintDocumentTestA4
                PrintPreviewDialogA4.ShowDialog()
            Else ' ======= Stampa l'anteprima ===========
                PrintDocumentTestA4.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Previews the empty test slips directly, without the printer dialog, using the same A4 size
    ''' and zero margins.
    ''' </summary>
    Private Sub MenuP_Imprimir_Preview_Click(sender As Object, e As EventArgs)
        ' ========== Stampa il volantino VUOTO solo per testare la stampante =====================
        ' ========== Stampa il volantino vuoto =====================
        PrintDocumentTestA4.DefaultPageSettings.PaperSize = New Printing.PaperSize("Papel A4", 826, 1169)
        PrintDocumentTestA4.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Top = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Left = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Right = 0
        PrintDocumentTestA4.DocumentName = "Test volantes"
        PrintPreviewDialogA4.Document = PrintDocumentTestA4
        PrintPreviewDialogA4.ShowDialog()
    End Sub
    Private Sub PrintDocumentSistemaA4_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) _
        Handles PrintDocumentSistemaA4.PrintPage
        ' Same unit and layout choice as the test handler, but the routines draw the combinations
        ' instead of empty frames.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        If RBAtivarVolanteCom.Checked Then
            DisegnaVolantesSistemaCom(e)
        ElseIf RBAtivarVolantePascoa.Checked Then
            DisegnaVolantesSistemaPascoa(e)
        End If
    End Sub
    Private Sub MenuP_Imprimir_Proprieta_Click(sender As Object, e As EventArgs) Handles MenuP_Imprimir_Proprieta.Click
        ' Page counters restart at 1 on each print request; a page range picked in the dialog
        ' overrides the active layout's counter below.
        NumeroPaginaCom = 1
        NumeroPaginaPascoa = 1
        ' ========== Stampa i volantini con le combinazioni riprodotte al lotto =====================
        PrintDocumentSistemaA4.DefaultPageSettings.PaperSize = New Printing.PaperSize("Volantes", 826, 1169)
        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Top = 0
        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Left = 0
        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Right = 0
        PrintDocumentSistemaA4.DocumentName = "Fechamento: " & NomeJogo

        ' ==================== STAMPA ANCHE L'A4 ================================
        PrintDialogA4.PrinterSettings = PrintDocumentSistemaA4.PrinterSettings
        PrintDialogA4.Document = PrintDocumentSistemaA4


        PrintDialogA4.AllowCurrentPage = False
        PrintDialogA4.AllowPrintToFile = False
        PrintDialogA4.PrintToFile = False

        ' Slips per page depend on the active layout and are used both to count pages and to turn
        ' a start page into an offset.
        Dim NumeroVolantiPerPagina As Integer
        If RBAtivarVolantePascoa.Checked Then
            NumeroVolantiPerPagina = NumVolPascoa()
        ElseIf RBAtivarVolanteCom.Checked Then
            NumeroVolantiPerPagina = NumVolCom()
        End If
        If ListaColonne.Count = 0 Then ' se non ci sono combinazioni non devo stampare
            PrintDialogA4.AllowSomePages = False
        Else
            PrintDialogA4.AllowSomePages = True
            PrintDialogA4.PrinterSettings.FromPage = 1
            PrintDialogA4.PrinterSettings.MinimumPage = 1
            Dim N As Single
            N = ListaColonne.Count / NumeroVolantiPerPagina
            ' A nonzero remainder counts as True, so a partial last page adds one page: 25
            ' combinations at 10 per page gives 2.5, then Int gives 2, plus 1 gives 3. With 20
            ' combinations the result is 2.0 and stays 2.
            If ListaColonne.Count Mod NumeroVolantiPerPagina Then
                N = Int(N) + 1 ' se è intero la divisione allora non aggiungo 1
            End If
            PrintDialogA4.PrinterSettings.MaximumPage = N
            PrintDialogA4.PrinterSettings.ToPage = N
        End If

        If PrintDialogA4.ShowDialog = DialogResult.OK Then
            ' The dialog is still shown when there are no combinations; the warning comes only
            ' after the user confirms.
            If ListaColonne.Count = 0 Then ' se non ci sono combinazioni non devo stampare
                MsgBox("Não tem combinações para imprimir..", MsgBoxStyle.Exclamation)
            Else
                PrintDocumentSistemaA4.PrinterSettings = PrintDialogA4.PrinterSettings
                If PrintDialogA4.PrinterSettings.PrintRange = Printing.PrintRange.SomePages Then
                    If RBAtivarVolantePascoa.Checked Then
                        ' (FromPage - 1) times the slips per page is the number of combinations
                        ' skipped: starting at page 3 with 10 per page skips 20. Only the active
                        ' layout's offset and counter change.
                        IncApostaPascoa = PrintDialogA4.PrinterSettings.FromPage * NumeroVolantiPerPagina _
                            - NumeroVolantiPerPagina
                        NumeroPaginaPascoa = PrintDialogA4.PrinterSettings.FromPage
                    ElseIf RBAtivarVolanteCom.Checked Then
                        IncApostaCom = PrintDialogA4.PrinterSettings.FromPage * NumeroVolantiPerPagina _
                            - NumeroVolantiPerPagina
                        NumeroPaginaCom = PrintDialogA4.PrinterSettings.FromPage
                    End If
                Else
                    ' Printing all pages resets both offsets, so a range chosen earlier cannot
                    ' carry over.
                    IncApostaCom = 0
                    IncApostaPascoa = 0
                End If

                ' ======= Visualizza l'anteprima ===========
                If MenuP_Imprimir_Visualizar.Checked = True Then
                    ' The print controller is cleared before previewing here too, as in the test
                    ' handler.
                    PrintDocumentSistemaA4.PrintController = Nothing
                    PrintPreviewDialogA4.Document = PrintDocumentSistemaA4
                    PrintPreviewDialogA4.ShowDialog()
                Else
                    ' ======= Stampa l'anteprima ===========
                    PrintDocumentSistemaA4.Print()
                End If
            End If
        End If
    End Sub
    Private Sub NUDprimaColonna_ValueChanged(sender As Object, e As EventArgs) Handles NUDprimaColonna.ValueChanged
        ' The chosen column is stored in primaColonnaCom, and the repaint redraws the slip with
        ' the new start position.
        primaColonnaCom = sender.value
        PbVolanteCom.Refresh()
    End Sub
    Private Sub NUDprimaRiga_ValueChanged(sender As Object, e As EventArgs) Handles NUDprimaRiga.ValueChanged
        ' Same as the column handler, but for the starting row.
        primaRigaCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

End Class
