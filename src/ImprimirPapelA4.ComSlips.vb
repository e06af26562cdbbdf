' Lays out and draws slips on an A4 sheet, either on screen or on a print page, by filling black
' marks at positions computed from user-entered offsets. For printing, DisegnaVolantesSistemaCom
' runs once per page. For each slip it calls AssegnaTuttiNUDCom to load all measurements into
' shared fields, then DisegnaSistemaCom, which uses the rectangle helpers to mark the slip's
' numbers and optional boxes. The rectangle helpers read those shared fields, so
' AssegnaTuttiNUDCom must run before them. IncApostaCom and NumeroPaginaCom persist across pages
' and drive pagination. K is set before each drawing pass and is used alongside MK.
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class ImprimirPapelA4
    ''' <summary>
    ''' Draws a fixed calibration pattern, so the offsets can be checked against a printed slip. e
    ''' is late-bound, so any argument exposing Graphics works, whether a PaintEventArgs or a
    ''' PrintPageEventArgs.
    ''' </summary>
    Public Sub DisegnaTestCom(ByVal e As Object, ByVal PosX As Integer, ByVal PosY As Integer)
        ' These cells trace the border of the 10x10 grid: 1–10 is the top row, 11–91 the left
        ' column, 92–100 the bottom row, and 20–90 the right column, 36 marks in all.
        Dim Numeri() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 21, 31, 41, 51, 61, 71, 81, 91, 92, 93, 94, 95, 96, 97, 98, 99, 100, 20, 30, 40, 50, 60, 70, 80, 90}
        For i As Byte = 0 To Numeri.Length - 1
            Dim RectApostaNum As RectangleF = AssegnaRectCom(Numeri(i), PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RectApostaNum)
        Next i
        '-------------------------------------------------------------
        Dim Teimosinha() As Byte = {2, 4, 8}
        For i As Byte = 0 To Teimosinha.Length - 1
            Dim RectTeimoCom As RectangleF = AssegnaRectTeimosinhaCom(Teimosinha(i), PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RectTeimoCom)
        Next i
        '-------------------------------------------------------------
        Dim RectApostaEspelhoCom As RectangleF = AssegnaRectApostaEspelhoCom(PosX, PosY)
        e.Graphics.FillRectangle(Brushes.Black, RectApostaEspelhoCom)
        '-------------------------------------------------------------
        Dim Posizx As Single = primaColonnaCom + PosX
        If CbImprimirCabecalhoCom.Checked Then
            e.Graphics.DrawString("LOTOMANIA", New Font("Arial", TestoCom, FontStyle.Regular, UnitaMisuraTestoCom(e)), Brushes.Black, Posizx, CabecalhoCom + PosY)
        End If
        '-------------------------------------------------------------
        e.Graphics.DrawString("X - Nome fechamento", New Font("Arial", TestoCom, FontStyle.Regular, UnitaMisuraTestoCom(e)), Brushes.Black, Posizx, nomeJogoCom + PosY)
    End Sub
    ''' <summary>
    ''' The mirror-bet box sits in the first column, on the same row as the repeat-count boxes, and
    ''' has the same size as a number mark.
    ''' </summary>
    Public Function AssegnaRectApostaEspelhoCom(ByVal PosX As Single, ByVal posY As Single) As RectangleF
        Dim RectOut As RectangleF
        Dim PosizX As Single
        PosizX = primaColonnaCom + PosX
        posY += teimosinhaCom
        RectOut = New RectangleF(PosizX, posY, MarcaDezenasWCom, MarcaDezenasHCom)
        Return RectOut
    End Function
    ''' <summary>
    ''' The result is passed to the Font constructor as its unit, so TestoCom is read as pixels for
    ''' a screen paint and as millimetres for any other argument, such as a print page.
    ''' </summary>
    Public Function UnitaMisuraTestoCom(ByVal e As Object) As Integer
        Dim UnitaOut As Integer
        If e.GetType.FullName = "System.Windows.Forms.PaintEventArgs" Then
            UnitaOut = GraphicsUnit.Pixel
        Else
            UnitaOut = GraphicsUnit.Millimeter
        End If
        Return UnitaOut
    End Function
    ''' <summary>
    ''' Maps a number from 1 to 100 onto the 10x10 grid. The row comes from its tens group and the
    ''' column from its units position. For example, N=37 gives R = primaRiga + 3*traRighe and X =
    ''' primaColonna + 6*traColonne. N=10 is row 0, column 9.
    ''' </summary>
    Public Function AssegnaRectCom(ByVal N As Byte, ByVal PosX As Integer, ByVal PosY As Integer) As RectangleF
        Dim X As Single, Y As Single
        '-----------------------------------------------------------------
        Dim R As Single
        ' A value outside 1–100, such as 0, matches no case here or below, so R and X stay 0 and
        ' the mark lands at PosX, PosY.
        Select Case N
            Case 1 To 10
                R = primaRigaCom
            Case 11 To 20
                R = primaRigaCom + traRigheCom * 1
            Case 21 To 30
                R = primaRigaCom + traRigheCom * 2
            Case 31 To 40
                R = primaRigaCom + traRigheCom * 3
            Case 41 To 50
                R = primaRigaCom + traRigheCom * 4
            Case 51 To 60
                R = primaRigaCom + traRigheCom * 5
            Case 61 To 70
                R = primaRigaCom + traRigheCom * 6
            Case 71 To 80
                R = primaRigaCom + traRigheCom * 7
            Case 81 To 90
                R = primaRigaCom + traRigheCom * 8
            Case 91 To 100
                R = primaRigaCom + traRigheCom * 9
        End Select
        '---------------------------------------------------------
        Select Case N
            Case 1, 11, 21, 31, 41, 51, 61, 71, 81, 91
                X = primaColonnaCom
            Case 2, 12, 22, 32, 42, 52, 62, 72, 82, 92
                X = primaColonnaCom + traColonneCom * 1
            Case 3, 13, 23, 33, 43, 53, 63, 73, 83, 93
                X = primaColonnaCom + traColonneCom * 2
            Case 4, 14, 24, 34, 44, 54, 64, 74, 84, 94
                X = primaColonnaCom + traColonneCom * 3
            Case 5, 15, 25, 35, 45, 55, 65, 75, 85, 95
                X = primaColonnaCom + traColonneCom * 4
            Case 6, 16, 26, 36, 46, 56, 66, 76, 86, 96
                X = primaColonnaCom + traColonneCom * 5
            Case 7, 17, 27, 37, 47, 57, 67, 77, 87, 97
                X = primaColonnaCom + traColonneCom * 6
            Case 8, 18, 28, 38, 48, 58, 68, 78, 88, 98
                X = primaColonnaCom + traColonneCom * 7
            Case 9, 19, 29, 39, 49, 59, 69, 79, 89, 99
                X = primaColonnaCom + traColonneCom * 8
            Case 10, 20, 30, 40, 50, 60, 70, 80, 90, 100
                X = primaColonnaCom + traColonneCom * 9

        End Select
        ' The slip origin is added last, so the same grid offsets work for every slip position on
        ' the sheet.
        X += PosX
        Y = R + PosY
        Return New RectangleF(X, Y, MarcaDezenasWCom, MarcaDezenasHCom)
    End Function
    ''' <summary>
    ''' Places the box for 2, 4 or 8 repeats at grid columns 8, 9 and 10 of the repeat row. Column
    ''' 10 is one step past the last number column. For example, N=4 gives x = PosX + primaColonna +
    ''' 9*traColonne. Any other N leaves R at 0, so the box falls at PosX.
    ''' </summary>
    Public Function AssegnaRectTeimosinhaCom(ByVal N As Byte, ByVal PosX As Integer, ByVal PosY As Integer) As RectangleF
        Dim R As Single
        Select Case N
            Case 2
                R = primaColonnaCom + traColonneCom * 8
            Case 4
                R = primaColonnaCom + traColonneCom * 9
            Case 8
                R = primaColonnaCom + traColonneCom * 10

        End Select
        Return New RectangleF(PosX + R, PosY + teimosinhaCom, MarcaDezenasWCom, MarcaDezenasHCom)
    End Function
    ''' <summary>
    ''' Returns 0 when no radio button is checked. The print loop then draws no slip, and printing
    ''' stops after that page.
    ''' </summary>
    Public Function NumVolCom() As Byte
        Dim NumVol As Byte
        If RbVolantesFolhaA4_1.Checked Then
            NumVol = 1
        ElseIf RbVolantesFolhaA4_2.Checked Then
            NumVol = 2
        ElseIf RbVolantesFolhaA4_3.Checked Then
            NumVol = 3
        ElseIf RbVolantesFolhaA4_4.Checked Then
            NumVol = 4
        End If
        Return NumVol
    End Function
    ''' <summary>
    ''' Prints one page of up to four slips arranged two by two. Slip 1 is at (Px0, py), slip 2 is
    ''' one slip width to the right, and slips 3 and 4 sit one slip height lower.
    ''' </summary>
    Public Sub DisegnaVolantesSistemaCom(ByVal e As PrintPageEventArgs)
        ' K is set to 1 for print output, whereas the screen path uses RapportoVideoStampa.
        K = 1
        Dim NumVolantiInFoglioCom As Byte = NumVolCom()
        Dim px As Integer, py As Integer
        px = MK(20.0)
        Dim Px0 As Integer = px
        py = MK(2.0)
        '-----------------------------------------------------------------------------------
        For i As Byte = 1 To NumVolantiInFoglioCom
            ' Reloads every measurement before each slip is drawn. The size fields used just below
            ' are assigned only here.
            AssegnaTuttiNUDCom()
            ' Stops placing slips once every bet in ListaColonne has been drawn. Any remaining
            ' positions on the page stay empty.
            If IncApostaCom > ListaColonne.Count - 1 Then
                Exit For
            End If
            Dim CV() As Byte = ListaColonne(IncApostaCom).Colonna
            Dim RectVol As New Rectangle(px, py, VolanteWCom, VolanteHCom)
            If CbVediVolante.Checked Then
                ' Using disposes the background bitmap as soon as it has been drawn.
                Using Img As Bitmap = My.Resources.VolanteLotomaniaA4Com
                    e.Graphics.DrawImage(Img, RectVol)
                End Using
            End If
            ' A True result ends the page early, before the bet counter advances.
            Dim PosBloccoRif As Boolean = DisegnaSistemaCom(e, px, py, CV)
            ' The frame and reference marks are drawn after the slip content, so they stay visible
            ' over the background image.
            e.Graphics.DrawRectangle(ColoreBordoRiquadroCom, RectVol)
            DisegnaRiferimentiCom(e, px, py)
            If PosBloccoRif Then
                Exit For
            End If
            '-----------------------------------------------------------------------------------
            px += VolanteWCom
            ' After the second and fourth slips, x returns to the left margin and y moves down one
            ' slip height, starting the next row.
            If i = 2 Or i = 4 Then
                px = Px0
                py += VolanteHCom
            End If
            ' The counter is not reset between pages, so the next page continues with the
            ' following bet.
            IncApostaCom += 1
        Next i
        ' Printing stops when every bet is printed, or when no slip fits on a page. It also stops
        ' when a page range is set and the counter equals ToPage. The counter is incremented only
        ' below, so here it still refers to the page just drawn. With an empty ListaColonne the
        ' loop exits at once, 0 >= 0 holds, and printing ends after one empty page.
        If IncApostaCom >= ListaColonne.Count Or NumVolantiInFoglioCom = 0 Or (e.PageSettings.PrinterSettings.PrintRange = PrintRange.SomePages And e.PageSettings.PrinterSettings.ToPage = NumeroPaginaCom) Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        ' Holds the number of the next page to be drawn, which is compared with ToPage above.
        NumeroPaginaCom += 1
    End Sub
    ''' <summary>
    ''' Draws one slip's content: a mark for each number in Col, the optional repeat-count and
    ''' mirror boxes, the header, and a label line.
    ''' </summary>
    Public Function DisegnaSistemaCom(ByVal e As PrintPageEventArgs, ByVal PosX As Integer, ByVal PosY As Integer, ByVal Col() As Byte) As Boolean
        Dim PosBloccoRif As Boolean
        '--------------------------------------------------------
        For i As Byte = 0 To Col.Length - 1
            Dim RectApostaNum As RectangleF = AssegnaRectCom(Col(i), PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RectApostaNum)
        Next i
        '-------------------------------------------------------------
        If CBattivaTeimosinhaCom.Checked Then
            ' When no repeat radio button is checked, this yields 0, and the box is drawn at the
            ' slip origin.
            Dim TeimosinaTras = AssegnaTeimosinhaCom()
            Dim RectTeimoCom As RectangleF = AssegnaRectTeimosinhaCom(TeimosinaTras, PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RectTeimoCom)
        End If
        '-------------------------------------------------------------
        If CbImprimirApostaEspelhoCom.Checked Then
            Dim RectApostaEspelhoCom As RectangleF = AssegnaRectApostaEspelhoCom(PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RectApostaEspelhoCom)
        End If
        '-------------------------------------------------------------
        Dim Posizx As Single = primaColonnaCom + PosX
        If CbImprimirCabecalhoCom.Checked Then
            e.Graphics.DrawString("LOTOMANIA", New Font("Arial", TestoCom, FontStyle.Regular, UnitaMisuraTestoCom(e)), Brushes.Black, Posizx, CabecalhoCom + PosY)
        End If
        '-------------------------------------------------------------
        Dim s As String = ""
        ' The label shows the 1-based bet number, the game name, or both. For example,
        ' IncApostaCom = 0 with both boxes checked gives "1 - " followed by NomeJogo. With neither
        ' box checked, an empty string is drawn.
        If CbImprimirNomeJogoCom.Checked And CbImprimirNumApostasCom.Checked Then
            s &= Format(IncApostaCom + 1, "") & " - " & NomeJogo
        ElseIf CbImprimirNumApostasCom.Checked Then
            s &= Format(IncApostaCom + 1, "")
        ElseIf CbImprimirNomeJogoCom.Checked Then
            s &= NomeJogo
        End If
        e.Graphics.DrawString(s, New Font("Arial", TestoCom, FontStyle.Regular, UnitaMisuraTestoCom(e)), Brushes.Black, Posizx, nomeJogoCom + PosY)
        Return PosBloccoRif
    End Function
    ''' <summary>
    ''' Returns 0 when no option is checked.
    ''' </summary>
    Public Function AssegnaTeimosinhaCom() As Byte
        Dim NumeroTeimosinha As Byte
        If RB2ConcursosCom.Checked Then
            NumeroTeimosinha = 2
        ElseIf RB4concursosCom.Checked Then
            NumeroTeimosinha = 4
        ElseIf RB8concursosCom.Checked Then
            NumeroTeimosinha = 8
        End If
        Return NumeroTeimosinha
    End Function
    '---------------------------------------------------------------------------------------------
    Private Sub RbVolantesFolhaA4_1_CheckedChanged(sender As Object, e As EventArgs) Handles RbVolantesFolhaA4_1.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked. Refreshing only for the newly
        ' checked one repaints the preview once per change.
        If sender.Checked = True Then
            PbVolanteCom.Refresh()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------
    Private Sub RbVolantesFolhaA4_2_CheckedChanged(sender As Object, e As EventArgs) Handles RbVolantesFolhaA4_2.CheckedChanged
        If sender.Checked = True Then
            PbVolanteCom.Refresh()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------
    Private Sub RbVolantesFolhaA4_3_CheckedChanged(sender As Object, e As EventArgs) Handles RbVolantesFolhaA4_3.CheckedChanged
        If sender.Checked = True Then
            PbVolanteCom.Refresh()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------
    Private Sub RbVolantesFolhaA4_4_CheckedChanged(sender As Object, e As EventArgs) Handles RbVolantesFolhaA4_4.CheckedChanged
        If sender.Checked = True Then
            PbVolanteCom.Refresh()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------
    Public Sub AssegnaTuttiNUDCom()
        ' Converts each on-screen numeric setting through MK into the shared fields read by the
        ' rectangle helpers. The slip width and heights are fixed values rather than settings, and
        ' the slip height is always the larger one here.
        VolanteWCom = MK(82.0)
        VolanteGrandeHCom = MK(140.0)
        VolantePiccoloHCom = MK(95.0)
        VolanteHCom = VolanteGrandeHCom
        primaColonnaCom = MK(NUDprimaColonna.Value)
        primaRigaCom = MK(NUDprimaRiga.Value)
        traRigheCom = MK(NUDtraRighe.Value)
        traColonneCom = MK(NUDtraColonne.Value)
        teimosinhaCom = MK(NUDteimosinha.Value)
        CabecalhoCom = MK(NUDcabecalho.Value)
        nomeJogoCom = MK(NUDnomeJogo.Value)
        TestoCom = MK(NUDtesto.Value)
        MarcaDezenasWCom = MK(NUDmarcaDezenasW.Value)
        MarcaDezenasHCom = MK(NUDmarcaDezenasH.Value)
        marcaRifAltoWCom = MK(NUDmarcaRifAltoW.Value)
        marcaRifAltoHCom = MK(NUDmarcaRifAltoH.Value)
        LinhaRifTopCom = MK(NUDrifTop.Value)
        ColunaRifSxCom = MK(NUDrifSx.Value)
        MarcaRifHCom = MK(NUDmarcaRifH.Value)
        MarcaRifWCom = MK(NUDmarcaRifW.Value)
        marcaRifPHCom = MK(NUDmarcaRifP.Value)
        surpresinhaCom = MK(NUDsurpresinha.Value)
        SpostaMarcaCom = MK(NUDspostaMarca.Value)
        LunghezzaRigaInAltoCom = MK(NUDlunghezzaRigaInAlto.Value)
        DistanzaDalBordoCom = MK(NUDdistanzaDalBordo.Value)
    End Sub
    '---------------------------------------------------------------------------------------------
    Public Sub DimFoglioPascoa()
        ' Sizes both the preview panel and the picture box to the sheet dimensions, so the preview
        ' keeps the sheet's proportions.
        PanelOmbraVolantePascoa.Width = MK(FoglioW)
        PanelOmbraVolantePascoa.Height = MK(FoglioH)
        PbVolantePascoa.Width = MK(FoglioW)
        PbVolantePascoa.Height = MK(FoglioH)
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------------
    Private Sub PbVolantePascoa_Paint(sender As Object, e As PaintEventArgs) Handles PbVolantePascoa.Paint
        ' Repaints the preview with the same routine used for printing, passing the PaintEventArgs
        ' through.
        DisegnaRiquadriVolantesPascoa(e)
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------------
    Public Sub DisegnaRiquadriVolantesPascoa(ByVal e As Object)
        ' Screen drawing scales by RapportoVideoStampa, while print output uses 1.
        If e.GetType.FullName = "System.Windows.Forms.PaintEventArgs" Then
            K = RapportoVideoStampa
        Else
            K = 1
        End If
        Dim NumVolantiInFoglioPascoa As Byte = NumVolPascoa()
        Dim px As Integer, py As Integer
        px = MK(20.0)
        Dim Px0 As Integer = px
        py = MK(2.0)
        ' Uses the same two-by-two grid as the print path. Every configured slip position is
        ' drawn, because this path does not depend on the bet list.
        For i As Byte = 1 To NumVolantiInFoglioPascoa
            AssegnaTuttiNUDPascoa()
            Dim RectVol As New Rectangle(px, py, VolanteWPascoa, VolanteHPascoa)
            e.Graphics.DrawRectangle(ColoreBordoRiquadroPascoa, RectVol)
            ' On screen the background image is always drawn. On a printed page it appears only
            ' when CbVediVolante is checked.
            If e.GetType.FullName = "System.Windows.Forms.PaintEventArgs" Or CbVediVolante.Checked Then
                Using Img As Bitmap = My.Resources.VolanteLotomaniaA4Pascoa
                    e.Graphics.DrawImage(Img, RectVol)
                End Using
            End If
            '-----------------------------------------------------------------------------------
            DisegnaRiferimentiPascoa(e, px, py)
            '----------------------------------------------------------------------------------
            DisegnaTestPascoa(e, px, py)
            '-----------------------------------------------------------------------------------
            px += VolanteWPascoa
            If i = 2 Or i = 4 Then
                px = Px0
                py += VolanteHPascoa
            End If
        Next i
    End Sub
End Class
