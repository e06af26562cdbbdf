' Draws black reference marks onto a print surface at a position offset by PosX and PosY, with all
' sizes and spacings taken from the class's layout fields. The top line holds four marks in
' columns 1, 2, 5 and 6. The left column holds marks at the top line, at ten evenly spaced rows,
' and at two other vertical positions. Because e is typed Object, e.Graphics is resolved by late
' binding at run time, so an argument without a Graphics member fails only when the first mark is
' drawn.
Partial Class ImprimirPapelA4
    ''' <summary>
    ''' Fills 17 solid rectangles and changes no state, so overlapping marks and call order do not
    ''' matter. For example, with PosX 0, primaColonnaPascoa 100, traColonnePascoa 50 and
    ''' SpostaMarcaPascoa 5, the top marks start at x 145, 195, 345 and 395. With primaRigaPascoa
    ''' 200 and traRighePascoa 40, the row marks fall at y 200, 240 and so on up to 560.
    ''' </summary>
    Public Sub DisegnaRiferimentiPascoa(e As Object, PosX As Integer, PosY As Integer)

        'RETTANGOLI DI RIFERIMENTO IN ALTO
        '0 - Sinistro
        '1 - Destro
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaPascoa + (traColonnePascoa * 1) - SpostaMarcaPascoa, PosY + LinhaRifTopPascoa, marcaRifAltoWPascoa, marcaRifAltoHPascoa)
        '2 - Sinistro
        '8 - Destro
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaPascoa + (traColonnePascoa * 2) - SpostaMarcaPascoa, PosY + LinhaRifTopPascoa, marcaRifAltoWPascoa, marcaRifAltoHPascoa)
        '3 - Sinistro
        '6 - Destro
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaPascoa + (traColonnePascoa * 5) - SpostaMarcaPascoa, PosY + LinhaRifTopPascoa, marcaRifAltoWPascoa, marcaRifAltoHPascoa)
        '4 - Sinistro
        '5 - Destro
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaPascoa + (traColonnePascoa * 6) - SpostaMarcaPascoa, PosY + LinhaRifTopPascoa, marcaRifAltoWPascoa, marcaRifAltoHPascoa)

        'MARCHIO NERO IN ALTO COL RIFERIMENTO DI RIGA
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + LinhaRifTopPascoa, MarcaRifWPascoa, MarcaRifHPascoa)
        'MARCHIO NERO - RIFERIMENTO PRIMA RIGA
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa, MarcaRifWPascoa, MarcaRifHPascoa)
        '1 - 2
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + traRighePascoa, MarcaRifWPascoa, MarcaRifHPascoa)
        '2 - 3
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 2), MarcaRifWPascoa, MarcaRifHPascoa)
        '3 - 4
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 3), MarcaRifWPascoa, MarcaRifHPascoa)
        '4 - 5
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 4), MarcaRifWPascoa, MarcaRifHPascoa)
        '5 - 6
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 5), MarcaRifWPascoa, MarcaRifHPascoa)
        '6 - 7
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 6), MarcaRifWPascoa, MarcaRifHPascoa)
        '7 - 8
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 7), MarcaRifWPascoa, MarcaRifHPascoa)
        '8 - 9
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 8), MarcaRifWPascoa, MarcaRifHPascoa)
        '9 - 10
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + primaRigaPascoa + (traRighePascoa * 9), MarcaRifWPascoa, MarcaRifHPascoa)
        'ULTIMA RIGA
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + surpresinhaPascoa, MarcaRifWPascoa, MarcaRifHPascoa)

        'PRIMA RIGA
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxPascoa, PosY + teimosinhaPascoa, MarcaRifWPascoa, MarcaRifHPascoa)

    End Sub

End Class
