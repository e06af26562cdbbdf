Imports System.Drawing.Printing

Public Class ImprimirTests

    ''' <summary>
    ''' Three bets: the numbers 1-50, 51-100 and 26-75.
    ''' </summary>
    Private Shared Sub LoadThreeBets()
        ListaColonne.AddRange({Ui.Bet(Enumerable.Range(1, 50)), Ui.Bet(Enumerable.Range(51, 50)), Ui.Bet(Enumerable.Range(26, 50))})
    End Sub

    ''' <summary>
    ''' One page drawn by a PrintPage handler onto a white bitmap, as the printer would get it.
    ''' </summary>
    Private Class Page
        Public ReadOnly Image As Bitmap
        Public ReadOnly HasMorePages As Boolean
        ''' <summary>
        ''' Pixels per millimetre of the bitmap, used by Marked when a rectangle is given in
        ''' millimetres.
        ''' </summary>
        Private ReadOnly PixelsPerMm As Single

        Sub New(form As Form, handler As String, width As Integer, height As Integer, Optional settings As PrinterSettings = Nothing)
            Image = New Bitmap(width, height)
            Using g = Graphics.FromImage(Image)
                g.Clear(Color.White)
                ' DpiX is dots per inch and an inch is 25.4 mm, so at 96 dpi this gives about 3.78
                ' pixels per mm.
                PixelsPerMm = g.DpiX / 25.4F
                ' Margin and page bounds are both the whole bitmap. The PageSettings carry the
                ' given PrinterSettings, so a page range set by a test reaches the handler.
                Dim args As New PrintPageEventArgs(g, New Rectangle(0, 0, width, height), New Rectangle(0, 0, width, height), New PageSettings(If(settings, New PrinterSettings)))
                Ui.Invoke(form, handler, args)
                ' Read after the handler returns, telling whether it asks for another page.
                HasMorePages = args.HasMorePages
            End Using
        End Sub

        ''' <summary>
        ''' Whether the middle of a mark (in pixels, or in millimetres with mm) is inked.
        ''' </summary>
        Function Marked(r As RectangleF, Optional mm As Boolean = False) As Boolean
            Dim k = If(mm, PixelsPerMm, 1.0F)
            ' The centre pixel counts as inked when its red channel is under 128 on the white
            ' page. For (32,112,8,5) in pixels it reads pixel (36,114), since CInt rounds 114.5 to
            ' even.
            Return Image.GetPixel(CInt((r.X + r.Width / 2) * k), CInt((r.Y + r.Height / 2) * k)).R < 128
        End Function
    End Class

    <Fact>
    Sub VolantesPrintsEachBetOnItsSlipWithTeimosinhaAndMirror()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   LoadThreeBets()
                   Dim vol As New ImprimirVolantes
                   vol.Show()
                   vol.CBattivaTeimosinhaOld.Checked = True
                   vol.RB4ConcursosOld.Checked = True
                   vol.CbAtivarApostaEspelho.Checked = True
                   ' The handler reads the private NumVol, so it is set to 1 before the first page
                   ' is drawn.
                   Ui.SetPrivateField(vol, "NumVol", 1)
                   ' Each New Page calls the handler once on the same form, so three calls give
                   ' three pages in order, one per bet, with HasMorePages False only on the third.
                   Dim pages = Enumerable.Range(0, 3).Select(Function(i) New Page(vol, "PrintDocumentSistema_PrintPage", 320, 551)).ToList()
                   Assert.Equal({True, True, False}, pages.Select(Function(p) p.HasMorePages))
                   For i = 0 To 2
                       For n As Byte = 1 To 100
                           ' All 100 positions are checked both ways: inked exactly where bet i
                           ' holds the number, blank elsewhere.
                           Assert.Equal(ListaColonne(i).Colonna.Contains(n), pages(i).Marked(vol.AssegnaRectOld(n)))
                       Next
                       ' With the 4-draw option chosen, every page inks the 4 box and the mirror
                       ' box but not the 2 box.
                       Assert.True(pages(i).Marked(vol.AssegnaRectTeimosinhaOld(4)))
                       Assert.False(pages(i).Marked(vol.AssegnaRectTeimosinhaOld(2)))
                       Assert.True(pages(i).Marked(vol.AssegnaRectApostaEspelho()))
                   Next

                   Dim test As New Page(vol, "PrintDocumentTest_PrintPage", 326, 551)
                   ' The test page inks every one of the 100 number positions.
                   Assert.All(Enumerable.Range(1, 100), Sub(n) Assert.True(test.Marked(vol.AssegnaRectOld(CByte(n)))))
               End Sub)
    End Sub

    <Fact>
    Sub VolantesPrintsOnlyThePageRangeChosen()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   LoadThreeBets()
                   Dim vol As New ImprimirVolantes
                   vol.Show()
                   Ui.SetPrivateField(vol, "NumVol", 1)
                   Dim range As New PrinterSettings With {.PrintRange = PrintRange.SomePages, .FromPage = 1, .ToPage = 2}
                   ' With pages 1 to 2 chosen, the second page reports no more pages even though a
                   ' third bet is loaded.
                   Assert.True(New Page(vol, "PrintDocumentSistema_PrintPage", 320, 551, range).HasMorePages)
                   Assert.False(New Page(vol, "PrintDocumentSistema_PrintPage", 320, 551, range).HasMorePages)
               End Sub)
    End Sub

    <Fact>
    Sub AMarkLandsAtItsRowAndColumnOfTheSlip()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim vol As New ImprimirVolantes
                   vol.Show()
                   ' Fixed positions of the default layout: number 1 at (32,112), 23 at (82,150),
                   ' 100 at (259,280), each 8 by 5.
                   Assert.Equal(New Rectangle(32, 112, 8, 5), vol.AssegnaRectOld(1))
                   Assert.Equal(New Rectangle(82, 150, 8, 5), vol.AssegnaRectOld(23))
                   Assert.Equal(New Rectangle(259, 280, 8, 5), vol.AssegnaRectOld(100))
                   ' The second layout puts 23 in the same column as the first layout, but lower,
                   ' at 330.
                   Assert.Equal(New Rectangle(82, 330, 8, 5), vol.AssegnaRectPascoa(23))
                   Assert.Equal(New Rectangle(32, 597, 8, 5), vol.AssegnaRectApostaEspelhoPascoa())
               End Sub)
    End Sub

    <Fact>
    Sub SalvarAndTheMarkSizeAreKeptForTheNextTime()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Using answers = Ui.Answer(Function(f) DialogResult.OK)
                       Dim vol As New ImprimirVolantes
                       vol.Show()
                       vol.NUDprimaColonnaOld.Value = 40
                       Ui.Invoke(vol, "MenuP_Salva_Salva_Click")
                       ' Saving comes first, then the 10x7 mark size; the message after the size
                       ' change is waited for before a new form is opened.
                       vol.MenuP_Marcas_10x7.PerformClick()
                       Assert.True(Ui.WaitFor(Function() answers.Messages.Count > 0))
                   End Using
                   Dim again As New ImprimirVolantes
                   again.Show()
                   ' A fresh form reads both back: first column 40 moves number 1 from x 32 to 40,
                   ' and the mark becomes 10 by 7.
                   Assert.Equal(40D, again.NUDprimaColonnaOld.Value)
                   Assert.Equal(New Rectangle(40, 112, 10, 7), again.AssegnaRectOld(1))
               End Sub)
    End Sub

    <Fact>
    Sub PapelA4ShowsBothLayoutsAndPrintsTheSlipsPerSheetChosen()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   LoadThreeBets()
                   Dim a4 As New ImprimirPapelA4
                   a4.Show()
                   For Each paint In {"PbVolanteComumA4_Paint", "PbVolantePascoa_Paint"}
                       Using preview As New Bitmap(a4.PbVolanteCom.Width, a4.PbVolanteCom.Height), g = Graphics.FromImage(preview)
                           g.Clear(Color.White)
                           Ui.Invoke(a4, paint, New PaintEventArgs(g, New Rectangle(Point.Empty, preview.Size)))
                           ' Each preview paint must leave at least one dark pixel on the white
                           ' bitmap.
                           Assert.True(Enumerable.Range(0, preview.Width).Any(Function(x) Enumerable.Range(0, preview.Height).Any(Function(y) preview.GetPixel(x, y).R < 128)))
                       End Using
                   Next

                   ' Two slips per sheet: the first page carries bets 1 and 2, the second page
                   ' carries bet 3 and reports no more pages.
                   a4.RbVolantesFolhaA4_2.Checked = True
                   Ui.SetPrivateField(a4, "NumeroPaginaCom", 1)
                   Dim first As New Page(a4, "PrintDocumentSistemaA4_PrintPage", 826, 1169)
                   Dim second As New Page(a4, "PrintDocumentSistemaA4_PrintPage", 826, 1169)
                   Assert.True(first.HasMorePages)
                   Assert.False(second.HasMorePages)
                   ' slip2 is the left offset passed for the second slip in place of MK(20) for
                   ' the first; both slips use the same top offset MK(2).
                   Dim slip2 = a4.MK(20) + a4.MK(82)
                   For n As Byte = 1 To 100
                       ' AssegnaRectCom rectangles are read in millimetres, so Marked scales them
                       ' by PixelsPerMm.
                       Assert.Equal(ListaColonne(0).Colonna.Contains(n), first.Marked(a4.AssegnaRectCom(n, CInt(a4.MK(20)), CInt(a4.MK(2))), mm:=True))
                       Assert.Equal(ListaColonne(1).Colonna.Contains(n), first.Marked(a4.AssegnaRectCom(n, CInt(slip2), CInt(a4.MK(2))), mm:=True))
                       Assert.Equal(ListaColonne(2).Colonna.Contains(n), second.Marked(a4.AssegnaRectCom(n, CInt(a4.MK(20)), CInt(a4.MK(2))), mm:=True))
                   Next

                   Dim test As New Page(a4, "PrintDocumentTestA4_PrintPage", 826, 1169)
                   Assert.True(test.Marked(a4.AssegnaRectCom(1, CInt(a4.MK(20)), CInt(a4.MK(2))), mm:=True))
               End Sub)
    End Sub

    <Fact>
    Sub OnAnA4SlipANumberLandsAtItsRowAndColumn()
        Ui.Run(Sub()
                   Dim a4 As New ImprimirPapelA4
                   a4.Show()
                   a4.NUDprimaColonna.Value = 10
                   a4.NUDtraColonne.Value = 5
                   a4.NUDprimaRiga.Value = 30
                   a4.NUDtraRighe.Value = 4
                   a4.NUDmarcaDezenasW.Value = 3
                   a4.NUDmarcaDezenasH.Value = 2
                   ' The test-page handler runs once first, on a scratch bitmap, before
                   ' AssegnaRectCom is read with the new settings.
                   Ui.Invoke(a4, "PrintDocumentTestA4_PrintPage", New PrintPageEventArgs(Graphics.FromImage(New Bitmap(10, 10)), Rectangle.Empty, Rectangle.Empty, New PageSettings))
                   ' Number 47 is column 6 and row 4 counting from 0, ten to a row: x = 10 + 6*5
                   ' plus the offset 100, y = 30 + 4*4 plus the offset 7, size 3 by 2.
                   Assert.Equal(New RectangleF(10 + 6 * 5 + 100, 30 + 4 * 4 + 7, 3, 2), a4.AssegnaRectCom(47, 100, 7))
                   ' Number 100 is the last cell, column 9 and row 9, with both offsets 0.
                   Assert.Equal(New RectangleF(10 + 9 * 5, 30 + 9 * 4, 3, 2), a4.AssegnaRectCom(100, 0, 0))
               End Sub)
    End Sub
End Class
