' Draws a fixed set of solid black reference marks for the Com layout onto a print surface. One
' method does the work. The PosX/PosY arguments shift every mark by the same amount, so the whole
' pattern moves as one block. All positions and sizes come from class-level fields.
Partial Public Class ImprimirPapelA4
    ''' <summary>
    ''' e is late-bound, so any object exposing a Graphics member works, and one without it fails
    ''' only at run time.
    ''' </summary>
    Public Sub DisegnaRiferimentiCom(ByVal e As Object, ByVal PosX As Integer, ByVal PosY As Integer)

        ' Top marks sit over column slots 2 to 5, pulled left by SpostaMarcaCom. For example, with
        ' primaColonnaCom=100, traColonneCom=40, SpostaMarcaCom=5 and PosX=10, slot 2 lands at
        ' x=185.
        e.Graphics.FillRectangle(Brushes.Black, primaColonnaCom + (traColonneCom * 2) - SpostaMarcaCom + PosX, LinhaRifTopCom + PosY, marcaRifAltoWCom, marcaRifAltoHCom)
        e.Graphics.FillRectangle(Brushes.Black, primaColonnaCom + (traColonneCom * 3) - SpostaMarcaCom + PosX, LinhaRifTopCom + PosY, marcaRifAltoWCom, marcaRifAltoHCom)
        e.Graphics.FillRectangle(Brushes.Black, primaColonnaCom + (traColonneCom * 4) - SpostaMarcaCom + PosX, LinhaRifTopCom + PosY, marcaRifAltoWCom, marcaRifAltoHCom)
        e.Graphics.FillRectangle(Brushes.Black, primaColonnaCom + (traColonneCom * 5) - SpostaMarcaCom + PosX, LinhaRifTopCom + PosY, marcaRifAltoWCom, marcaRifAltoHCom)

        ' The left column starts with a mark level with the top row.
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, LinhaRifTopCom + PosY, MarcaRifWCom, MarcaRifHCom)

        ' Ten row marks follow, at row steps 0 to 9 from primaRigaCom.
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + traRigheCom + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 2) + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 3) + PosY, MarcaRifWCom, MarcaRifHCom)

        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 4) + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 5) + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 6) + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 7) + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 8) + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, primaRigaCom + (traRigheCom * 9) + PosY, MarcaRifWCom, MarcaRifHCom)

        ' Two extra marks use their own fixed heights rather than the row step.
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, surpresinhaCom + PosY, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, ColunaRifSxCom + PosX, teimosinhaCom + PosY, MarcaRifWCom, MarcaRifHCom)

    End Sub

End Class
