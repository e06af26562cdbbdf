' Draws Lotomania slips for A4 printing and for an on-screen preview, turning each bet's numbers
' from 1 to 100 into filled boxes on a 10 by 10 grid. The grid is placed by offsets read from
' NumericUpDown controls. The page handler takes up to four slips per page, as chosen by the radio
' buttons. For each slip it reloads the layout fields, takes the next bet from ListaColonne at
' IncApostaPascoa, and draws the background image, marks, label text and border. IncApostaPascoa
' and NumeroPaginaPascoa are class fields that carry over between page events, so each page
' continues from the next undrawn bet.
Imports System.Drawing.Printing

Partial Public Class ImprimirPapelA4

#Region "Volante LOTOMANIA Pascoa"

    Structure TipoCol
        Public Col() As Byte
    End Structure

    ''' <summary>
    ''' Draws a fixed pattern instead of a bet: the 36 border cells of the grid, plus the mirror
    ''' box, the optional header and a literal label. The border cells are 1–10 on top, 91–100 on
    ''' the bottom, 11–81 down the left and 20–90 down the right. Because e is Object and
    ''' late-bound, it accepts either paint or print page event args, and the text unit follows
    ''' UnitaMisuraTestoPascoa.
    ''' </summary>
    Public Sub DisegnaTestPascoa(ByVal e As Object, ByVal PosX As Integer,
      ByVal PosY As Integer)
        ' Indices 0 to 35 give 36 entries: 10 + 10 + 8 + 8 border cells, with each corner counted
        ' once.
        Dim MyNumber(35) As Byte

        MyNumber(0) = 1
        MyNumber(1) = 2
        MyNumber(2) = 3
        MyNumber(3) = 4
        MyNumber(4) = 5
        MyNumber(5) = 6
        MyNumber(6) = 7
        MyNumber(7) = 8
        MyNumber(8) = 9
        MyNumber(9) = 10
        MyNumber(10) = 11
        MyNumber(11) = 21
        MyNumber(12) = 31
        MyNumber(13) = 41
        MyNumber(14) = 51
        MyNumber(15) = 61
        MyNumber(16) = 71
        MyNumber(17) = 81
        MyNumber(18) = 91

        MyNumber(19) = 92
        MyNumber(20) = 93
        MyNumber(21) = 94
        MyNumber(22) = 95
        MyNumber(23) = 96
        MyNumber(24) = 97
        MyNumber(25) = 98
        MyNumber(26) = 99
        MyNumber(27) = 100
        MyNumber(28) = 20
        MyNumber(29) = 30
        MyNumber(30) = 40
        MyNumber(31) = 50
        MyNumber(32) = 60
        MyNumber(33) = 70
        MyNumber(34) = 80
        MyNumber(35) = 90


        Dim I As Byte

        For I = 0 To MyNumber.Length - 1
            Dim RectApostaNum As RectangleF = AssegnaRectPascoa(MyNumber(I), PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RectApostaNum)
        Next

        ' Unlike DisegnaSistemaPascoa, this fills the mirror box without checking
        ' CbImprimirApostaEspelhoPascoa.
        Dim RecApostaEspelho As RectangleF = AssegnaRectApostaEspelhoPascoa(PosX, PosY)
        e.Graphics.FillRectangle(Brushes.Black, RecApostaEspelho)

        Dim Posizx As Single = primaColonnaPascoa + PosX

        If CbImprimirCabecalhoPascoa.Checked = True Then
            e.Graphics.DrawString("LOTOMANIA",
                New Font("Arial", TestoPascoa, FontStyle.Regular, UnitaMisuraTestoPascoa(e)),
                   Brushes.Black, Posizx, CabecalhoPascoa + PosY)
        End If

        e.Graphics.DrawString("X - Nome fechamento", New Font("Arial", TestoPascoa, FontStyle.Regular, UnitaMisuraTestoPascoa(e)),
                   Brushes.Black, Posizx, nomeJogoPascoa + PosY)
    End Sub

    ''' <summary>
    ''' The mirror box sits at the first column's x and teimosinhaPascoa below the slip top, and is
    ''' the same size as a number mark.
    ''' </summary>
    Public Function AssegnaRectApostaEspelhoPascoa(ByVal PosX As Single, ByVal posY As Single) _
      As RectangleF
        Return New RectangleF(PosX + primaColonnaPascoa, posY + teimosinhaPascoa, MarcaDezenasWPascoa,
                               MarcaDezenasHPascoa)
    End Function

    ''' <summary>
    ''' Paint events on a WinForms control (the preview) measure text in pixels, and anything else,
    ''' such as PrintPageEventArgs, in millimetres. So the same TestoPascoa value means pixels on
    ''' screen and millimetres on paper.
    ''' </summary>
    Public Function UnitaMisuraTestoPascoa(ByVal e As Object) As Integer
        If e.GetType().FullName = "System.Windows.Forms.PaintEventArgs" Then
            Return GraphicsUnit.Pixel
        End If
        Return GraphicsUnit.Millimeter
    End Function

    ''' <summary>
    ''' Maps a number from 1 to 100 to its grid cell: row (N−1)\10 and column (N−1) Mod 10, each
    ''' times its spacing, plus the first row or column offset and the slip origin. Example: N = 37
    ''' falls in 31 To 40, giving row 3, and ends in 7, giving column 6, so x = primaColonna +
    ''' 6·traColonne + PosX and Y = primaRiga + 3·traRighe + PosY. A value outside 1 to 100 matches
    ''' no case, so both offsets stay 0 and the box lands at the slip origin.
    ''' </summary>
    Public Function AssegnaRectPascoa(ByVal N As Byte, ByVal PosX As Integer, ByVal PosY As Integer) _
      As RectangleF
        Dim Y As Single, x As Single

        Select Case N
            Case 1 To 10
                Y = primaRigaPascoa
            Case 11 To 20
                Y = primaRigaPascoa + (traRighePascoa * 1)
            Case 21 To 30
                Y = primaRigaPascoa + (traRighePascoa * 2)
            Case 31 To 40
                Y = primaRigaPascoa + (traRighePascoa * 3)
            Case 41 To 50
                Y = primaRigaPascoa + (traRighePascoa * 4)
            Case 51 To 60
                Y = primaRigaPascoa + (traRighePascoa * 5)
            Case 61 To 70
                Y = primaRigaPascoa + (traRighePascoa * 6)
            Case 71 To 80
                Y = primaRigaPascoa + (traRighePascoa * 7)
            Case 81 To 90
                Y = primaRigaPascoa + (traRighePascoa * 8)
            Case 91 To 100
                Y = primaRigaPascoa + (traRighePascoa * 9)
        End Select
        ' Numbers with the same last digit share a column; those ending in 0 go to the tenth
        ' column, not the first.
        Select Case N
            Case 1, 11, 21, 31, 41, 51, 61, 71, 81, 91
                x = primaColonnaPascoa

            Case 2, 12, 22, 32, 42, 52, 62, 72, 82, 92
                x = primaColonnaPascoa + (traColonnePascoa * 1)
            Case 3, 13, 23, 33, 43, 53, 63, 73, 83, 93
                x = primaColonnaPascoa + (traColonnePascoa * 2)
            Case 4, 14, 24, 34, 44, 54, 64, 74, 84, 94
                x = primaColonnaPascoa + (traColonnePascoa * 3)
            Case 5, 15, 25, 35, 45, 55, 65, 75, 85, 95
                x = primaColonnaPascoa + (traColonnePascoa * 4)
            Case 6, 16, 26, 36, 46, 56, 66, 76, 86, 96
                x = primaColonnaPascoa + (traColonnePascoa * 5)
            Case 7, 17, 27, 37, 47, 57, 67, 77, 87, 97
                x = primaColonnaPascoa + (traColonnePascoa * 6)
            Case 8, 18, 28, 38, 48, 58, 68, 78, 88, 98
                x = primaColonnaPascoa + (traColonnePascoa * 7)
            Case 9, 19, 29, 39, 49, 59, 69, 79, 89, 99
                x = primaColonnaPascoa + (traColonnePascoa * 8)
            Case 10, 20, 30, 40, 50, 60, 70, 80, 90, 100
                x = primaColonnaPascoa + (traColonnePascoa * 9)
        End Select
        x += PosX
        Y += PosY
        Return New RectangleF(x, Y, MarcaDezenasWPascoa, MarcaDezenasHPascoa)
    End Function


#Region "NumVolPascoa"
    ''' <summary>
    ''' This returns 1 to 4 from the checked radio button. It returns 0 when none is checked, and
    ''' then the page loop draws no slip and printing ends after that page.
    ''' </summary>
    Public Function NumVolPascoa() As Byte
        If RbVolantesFolhaA4Pascoa_1.Checked = True Then
            Return 1
        End If
        If RbVolantesFolhaA4Pascoa_2.Checked = True Then
            Return 2
        End If
        If RbVolantesFolhaA4Pascoa_3.Checked = True Then
            Return 3
        End If
        If RbVolantesFolhaA4Pascoa_4.Checked = True Then
            Return 4
        End If

        Return 0
    End Function
#End Region

#Region "StampaVolantiPascoa"

    ''' <summary>
    ''' Lays out one A4 page, starting at origin MK(20), MK(2) and stepping through up to
    ''' NumVolPascoa slips. For each slip it refreshes the layout fields, stops if no bet is left,
    ''' and draws the optional image, the marks and text, the border and the reference marks. It
    ''' then moves the origin and advances IncApostaPascoa, and HasMorePages decides whether another
    ''' page event follows.
    ''' </summary>
    Public Sub DisegnaVolantesSistemaPascoa(ByVal e As Printing.PrintPageEventArgs)
        K = 1

        Dim Px0, py As Integer

        Dim NumVolantiInFoglioPascoa As Byte

        NumVolantiInFoglioPascoa = NumVolPascoa() 'Calcolo il numero dei Volanti settato nella 
        'variabile NumVolantiInFoglioPascoa
        Px0 = MK(20)
        Dim px As Integer = Px0
        py = MK(2)

        Dim I As Byte
        For I = 1 To NumVolantiInFoglioPascoa
            '<<<<<<<<<<<<<<<<<  ASSEGNO I NUMERICUPDOWN
            AssegnaTuttiNUDPascoa()
            ' On exhaustion the loop exits without incrementing, so IncApostaPascoa equals
            ' ListaColonne.Count and the check after the loop ends the print job.
            If IncApostaPascoa > ListaColonne.Count - 1 Then Exit For

            ' Each byte of the bet is a grid number and becomes one filled box.
            Dim ColAposta() As Byte = ListaColonne(IncApostaPascoa).Colonna

            ' Slip width and height come from AssegnaTuttiNUDPascoa, called just above: MK(82)
            ' wide and MK(140) high, since VolanteHPascoa takes the large height.
            Dim RectVol As Rectangle = New Rectangle(px, py, VolanteWPascoa, VolanteHPascoa)

            If CbVediVolante.Checked Then
                ' Using disposes the resource bitmap once it has been drawn into this slip.
                Using Img As Bitmap = My.Resources.VolanteLotomaniaA4Pascoa
                    e.Graphics.DrawImage(Img, RectVol)
                End Using
            End If

            Dim Uscita As Boolean = DisegnaSistemaPascoa(e, px, py, ColAposta)
            ' The border is drawn after the marks, so it lies over them.
            e.Graphics.DrawRectangle(ColoreBordoRiquadroPascoa, RectVol)

            DisegnaRiferimentiPascoa(e, px, py)

            If Uscita = True Then Exit For
            ' Slips go left to right. After the 2nd and the 4th slip, x returns to Px0 and y moves
            ' down one slip height, giving a 2x2 grid. With three slips, the third one starts the
            ' second row on the left.
            px += VolanteWPascoa
            If I = 2 Or I = 4 Then
                px = Px0
                py += VolanteHPascoa
            End If
            ' IncApostaPascoa is not reset here, so the next page event resumes at the following
            ' bet.
            IncApostaPascoa += 1
        Next

        ' Printing stops when all bets are used, or when no slip fits on a page. It also stops
        ' when a page range was chosen and the counter, not yet incremented, equals ToPage.
        If IncApostaPascoa >= ListaColonne.Count Or NumVolantiInFoglioPascoa = 0 Or (e.PageSettings.PrinterSettings.PrintRange = Printing.PrintRange.SomePages _
        And e.PageSettings.PrinterSettings.ToPage = NumeroPaginaPascoa) Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If

        ' The increment comes after the ToPage comparison, so that comparison sees this page's
        ' number.
        NumeroPaginaPascoa += 1

    End Sub

    ''' <summary>
    ''' Draws one bet into a slip at PosX, PosY. It fills a box per number via AssegnaRectPascoa,
    ''' the mirror box if its checkbox is on, the optional header and a label line. The label reads
    ''' the current IncApostaPascoa, so the page loop calls this before advancing that counter.
    ''' </summary>
    Public Function DisegnaSistemaPascoa(ByVal e As Printing.PrintPageEventArgs, ByVal PosX As Integer,
            ByVal PosY As Integer, ByVal Col() As Byte) As Boolean

        For I As Byte = 0 To Col.Length - 1
            Dim RectApostaNum As RectangleF = AssegnaRectPascoa(Col(I), PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RectApostaNum)
        Next

        If CbImprimirApostaEspelhoPascoa.Checked = True Then
            Dim RecApostaEspelho As RectangleF = AssegnaRectApostaEspelhoPascoa(PosX, PosY)
            e.Graphics.FillRectangle(Brushes.Black, RecApostaEspelho)
        End If

        Dim Posizx As Single = primaColonnaPascoa + PosX

        If CbImprimirCabecalhoPascoa.Checked = True Then
            e.Graphics.DrawString("LOTOMANIA",
                New Font("Arial", TestoPascoa, FontStyle.Regular, UnitaMisuraTestoPascoa(e)),
                   Brushes.Black, Posizx, CabecalhoPascoa + PosY)
        End If

        'SCRIVO IL NOME DEL JOGO E IL NUMERO DELLA COLONNA
        Dim StrToPrint As String = ""
        ' Label cases with IncApostaPascoa = 4: both boxes give "5 - " plus NomeJogo, only the
        ' count gives "5", only the name gives NomeJogo, and neither draws an empty string.
        If CbImprimirNomeJogoPascoa.Checked = True And CbImprimirNumApostasPascoa.Checked = True Then
            StrToPrint += Format(IncApostaPascoa + 1, "") & " - " & NomeJogo
        ElseIf CbImprimirNumApostasPascoa.Checked = True Then
            StrToPrint += Format(IncApostaPascoa + 1, "")
        ElseIf CbImprimirNomeJogoPascoa.Checked = True Then
            StrToPrint += NomeJogo
        End If
        e.Graphics.DrawString(StrToPrint, New Font("Arial", TestoPascoa, FontStyle.Regular,
              UnitaMisuraTestoPascoa(e)),
              Brushes.Black, Posizx, nomeJogoPascoa + PosY)
    End Function
#End Region
#End Region

    'ASSEGNAZIONE DEL VOLANTE CLICCATO PER LA STAMPA
    Private Sub RbVolantesFolhaA4Pascoa_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbVolantesFolhaA4Pascoa_1.CheckedChanged
        ' CheckedChanged also fires on the button that becomes unchecked; testing Checked
        ' refreshes the preview PictureBox once per selection change instead of twice.
        If sender.Checked = True Then PbVolantePascoa.Refresh()
    End Sub

    Private Sub RbVolantesFolhaA4Pascoa_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbVolantesFolhaA4Pascoa_2.CheckedChanged
        If sender.Checked = True Then PbVolantePascoa.Refresh()
    End Sub

    Private Sub RbVolantesFolhaA4Pascoa_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbVolantesFolhaA4Pascoa_3.CheckedChanged
        If sender.Checked = True Then PbVolantePascoa.Refresh()
    End Sub

    Private Sub RbVolantesFolhaA4Pascoa_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbVolantesFolhaA4Pascoa_4.CheckedChanged
        If sender.Checked = True Then PbVolantePascoa.Refresh()
    End Sub

    ''' <summary>
    ''' Copies the layout from the NumericUpDown controls into the fields read by the drawing
    ''' methods, passing each value through MK; slip width and both heights are fixed numbers
    ''' instead. It runs for every slip, so printing uses the control values current at that moment.
    ''' VolantePiccoloHPascoa is set, but VolanteHPascoa takes the large height.
    ''' </summary>
    Public Sub AssegnaTuttiNUDPascoa()

        VolanteWPascoa = MK(82)
        VolanteGrandeHPascoa = MK(140)
        VolantePiccoloHPascoa = MK(95)
        VolanteHPascoa = VolanteGrandeHPascoa

        primaColonnaPascoa = MK(NUDprimaColonna.Value)
        primaRigaPascoa = MK(NUDprimaRiga.Value)
        traRighePascoa = MK(NUDtraRighe.Value)
        traColonnePascoa = MK(NUDtraColonne.Value)
        teimosinhaPascoa = MK(NUDteimosinha.Value)
        CabecalhoPascoa = MK(NUDcabecalho.Value)
        nomeJogoPascoa = MK(NUDnomeJogo.Value)
        TestoPascoa = MK(NUDtesto.Value)

        MarcaDezenasWPascoa = MK(NUDmarcaDezenasW.Value)
        MarcaDezenasHPascoa = MK(NUDmarcaDezenasH.Value)
        marcaRifAltoWPascoa = MK(NUDmarcaRifAltoW.Value)
        marcaRifAltoHPascoa = MK(NUDmarcaRifAltoH.Value)

        LinhaRifTopPascoa = MK(NUDrifTop.Value)
        ColunaRifSxPascoa = MK(NUDrifSx.Value)
        MarcaRifHPascoa = MK(NUDmarcaRifH.Value)
        MarcaRifWPascoa = MK(NUDmarcaRifW.Value)
        marcaRifPHPascoa = MK(NUDmarcaRifP.Value)

        surpresinhaPascoa = MK(NUDsurpresinha.Value)
        SpostaMarcaPascoa = MK(NUDspostaMarca.Value)
        LunghezzaRigaInAltoPascoa = MK(NUDlunghezzaRigaInAlto.Value)

        DistanzaDalBordoPascoa = MK(NUDdistanzaDalBordo.Value)

    End Sub

End Class
