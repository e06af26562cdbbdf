' Draws solid black reference marks onto the page being printed, with every coordinate offset by
' PosX and PosY so that the whole pattern can be placed anywhere on the sheet. Sizes and spacings
' come from layout fields shared by the partial class. The marks form a top row of four plus a
' left column of thirteen squares.
Imports System.Drawing.Printing
Partial Public Class ImprimirPapelA4
    ''' <summary>
    ''' Every mark is filled in Black, and the order of the calls does not change the result.
    ''' </summary>
    Sub DisegnaRiferimentiCom2(e As PrintPageEventArgs, PosX As Integer, PosY As Integer)
        ' The x position is PosX + primaColonnaCom + traColonneCom * n for n from 3 to 6. With
        ' PosX 0, primaColonnaCom 10 and traColonneCom 20, that gives 70, 90, 110 and 130. These
        ' marks are MarcaRifWCom wide and MarcaRifHCom high.
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaCom + (traColonneCom * 3), PosY + LinhaRifTopCom, MarcaRifWCom, MarcaRifHCom) '3
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaCom + (traColonneCom * 4), PosY + LinhaRifTopCom, MarcaRifWCom, MarcaRifHCom) '4 
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaCom + (traColonneCom * 5), PosY + LinhaRifTopCom, MarcaRifWCom, MarcaRifHCom) '5
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaColonnaCom + (traColonneCom * 6), PosY + LinhaRifTopCom, MarcaRifWCom, MarcaRifHCom) '6

        ' The left-column marks are squares of side MarcaRifHCom. This first one sits at the
        ' height of the top row.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + LinhaRifTopCom, MarcaRifHCom, MarcaRifHCom) '('0,0')
        ' Ten marks follow at primaRigaCom + traRigheCom * k, for k from 0 to 9.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom, MarcaRifHCom, MarcaRifHCom) '('0,1')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + traRigheCom, MarcaRifHCom, MarcaRifHCom) '('0,2')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 2), MarcaRifHCom, MarcaRifHCom) '('0,3')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 3), MarcaRifHCom, MarcaRifHCom) '('0,4')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 4), MarcaRifHCom, MarcaRifHCom) '('0,5')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 5), MarcaRifHCom, MarcaRifHCom) '('0,6')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 6), MarcaRifHCom, MarcaRifHCom) '('0,7')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 7), MarcaRifHCom, MarcaRifHCom) '('0,8')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 8), MarcaRifHCom, MarcaRifHCom) '('0,9') 
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaRigaCom + (traRigheCom * 9), MarcaRifHCom, MarcaRifHCom) '('0,10')

        ' These last two marks use their own y offsets instead of the traRigheCom step.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + surpresinhaCom, MarcaRifHCom, MarcaRifHCom) '('0,11')
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + teimosinhaCom, MarcaRifHCom, MarcaRifHCom) '('0,12')


    End Sub

End Class
