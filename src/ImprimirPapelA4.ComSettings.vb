' Holds the layout settings for the Com slip sheet and draws that sheet. Each numeric handler
' copies its control's value into a matching field and refreshes PbVolanteCom, whose Paint handler
' calls DisegnaRiquadriVolantesCom, so each numeric change is redrawn at once.
' DisegnaRiquadriVolantesCom takes its argument late-bound, uses only its Graphics, and checks its
' runtime type to tell the on-screen preview from other targets. DimFoglioComum sizes the shadow
' panel and the picture box to the sheet.
Partial Public Class ImprimirPapelA4
    ''' <summary>
    ''' The trailing ! makes each of these fields a Single, so the value read late-bound from
    ''' sender.value is converted to Single on assignment.
    ''' </summary>
    Dim TestoCom!
    Dim LinhaRifTopCom!
    Dim ColunaRifSxCom!
    Dim MarcaRifHCom!
    Dim MarcaRifWCom!
    Dim marcaRifPHCom!
    Dim SpostaMarcaCom!
    Dim traRigheCom!
    Dim traColonneCom!
    Dim teimosinhaCom!
    Dim CabecalhoCom!
    Dim nomeJogoCom!
    Dim surpresinhaCom!
    Dim LunghezzaRigaInAltoCom!
    Dim DistanzaDalBordoCom!

    ''' <summary>
    ''' Every ValueChanged handler below follows this pattern: store the new value first, then
    ''' Refresh, so the Paint handler redraws the preview with it.
    ''' </summary>
    Private Sub NUDtraColonne_ValueChanged(sender As Object, e As EventArgs) Handles NUDtraColonne.ValueChanged
        traColonneCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDtraRighe_ValueChanged(sender As Object, e As EventArgs) Handles NUDtraRighe.ValueChanged
        traRigheCom = sender.value
        PbVolanteCom.Refresh()
    End Sub
    Private Sub NUDteimosinha_ValueChanged(sender As Object, e As EventArgs) Handles NUDteimosinha.ValueChanged
        teimosinhaCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDcabecalho_ValueChanged(sender As Object, e As EventArgs) Handles NUDcabecalho.ValueChanged
        CabecalhoCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDnomeJogo_ValueChanged(sender As Object, e As EventArgs) Handles NUDnomeJogo.ValueChanged
        nomeJogoCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDtesto_ValueChanged(sender As Object, e As EventArgs) Handles NUDtesto.ValueChanged
        TestoCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDmarcaDezenasW_ValueChanged(sender As Object, e As EventArgs) Handles NUDmarcaDezenasW.ValueChanged
        MarcaDezenasWCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDmarcaDezenasH_ValueChanged(sender As Object, e As EventArgs) Handles NUDmarcaDezenasH.ValueChanged
        MarcaDezenasHCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDmarcaRifAltoW_ValueChanged(sender As Object, e As EventArgs) Handles NUDmarcaRifAltoW.ValueChanged
        marcaRifAltoWCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDmarcaRifAltoH_ValueChanged(sender As Object, e As EventArgs) Handles NUDmarcaRifAltoH.ValueChanged
        marcaRifAltoHCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDrifTop_ValueChanged(sender As Object, e As EventArgs) Handles NUDrifTop.ValueChanged
        LinhaRifTopCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDrifSx_ValueChanged(sender As Object, e As EventArgs) Handles NUDrifSx.ValueChanged
        ColunaRifSxCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDmarcaRifH_ValueChanged(sender As Object, e As EventArgs) Handles NUDmarcaRifH.ValueChanged
        MarcaRifHCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDmarcaRifP_ValueChanged(sender As Object, e As EventArgs) Handles NUDmarcaRifP.ValueChanged
        marcaRifPHCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDsurpresinha_ValueChanged(sender As Object, e As EventArgs) Handles NUDsurpresinha.ValueChanged
        surpresinhaCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDspostaMarca_ValueChanged(sender As Object, e As EventArgs) Handles NUDspostaMarca.ValueChanged
        SpostaMarcaCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDmarcaRifW_ValueChanged(sender As Object, e As EventArgs) Handles NUDmarcaRifW.ValueChanged
        MarcaRifWCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDlunghezzaRigaInAlto_ValueChanged(sender As Object, e As EventArgs) Handles NUDlunghezzaRigaInAlto.ValueChanged
        LunghezzaRigaInAltoCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    Private Sub NUDdistanzaDalBordo_ValueChanged(sender As Object, e As EventArgs) Handles NUDdistanzaDalBordo.ValueChanged
        DistanzaDalBordoCom = sender.value
        PbVolanteCom.Refresh()
    End Sub

    ''' <summary>
    ''' Only enables or disables the option panel; unlike the numeric handlers, it does not refresh
    ''' the preview.
    ''' </summary>
    Private Sub CBattivaTeimosinhaCom_CheckedChanged(sender As Object, e As EventArgs) Handles CBattivaTeimosinhaCom.CheckedChanged
        PanelRBteimosinhaCom.Enabled = CBattivaTeimosinhaCom.Checked
    End Sub

    ''' <summary>
    ''' The panel and the picture box get the same MK-converted sheet width and height, so the
    ''' shadow panel stays the size of the drawing.
    ''' </summary>
    Sub DimFoglioComum()
        PanelOmbraVolanteComumA4.Width = MK(FoglioW)
        PanelOmbraVolanteComumA4.Height = MK(FoglioH)

        PbVolanteCom.Width = MK(FoglioW)
        PbVolanteCom.Height = MK(FoglioH)
    End Sub

    Private Sub PbVolanteComumA4_Paint(sender As Object, e As PaintEventArgs) Handles PbVolanteCom.Paint
        DisegnaRiquadriVolantesCom(e)
    End Sub

    ''' <summary>
    ''' The argument is Object, so any event args that expose Graphics can be passed; member access
    ''' is resolved at run time.
    ''' </summary>
    Sub DisegnaRiquadriVolantesCom(e As Object)

        ' The preview paints with K set to RapportoVideoStampa and every other target uses K = 1.
        ' Comparing the full type name lets this test work on the late-bound argument.
        If e.GetType.FullName = "System.Windows.Forms.PaintEventArgs" Then K = RapportoVideoStampa Else K = 1

        'Margine dei volanti dal bordo del foglio (colonna di partenza e riga)

        'i volanti normali vengono disegnati sotto

        Dim NumVolanti As Byte = NumVolCom()

        ' Grid origin for the first slip. NumVolanti is a Byte, so if NumVolCom() returns 0 the
        ' loop never runs and nothing is drawn.
        Dim ColonnaInizio As Integer = MK(20)
        Dim xX As Integer = ColonnaInizio
        Dim yY As Integer = MK(2)
        Dim VolanteW As Integer = MK(2)

        'disegno TUTTO   
        For kI As Byte = 1 To NumVolanti

            ' Runs once per slip, before VolanteWCom and VolanteHCom are read, so each rectangle
            ' uses the values it sets.
            AssegnaTuttiNUDCom()

            Dim rigRiq As New Rectangle(xX, yY, VolanteWCom, VolanteHCom)

            ' The border comes first, and the image, references and text are then drawn over it.
            e.Graphics.DrawRectangle(ColoreBordoRiquadroCom, rigRiq)

            ' The slip background image is always drawn in the preview, but on other targets only
            ' when CbVediVolante is checked. It is drawn before the marks and text so they stay on
            ' top of it.
            ' Each read of the resource gives a new bitmap, which is disposed once drawn.
            If e.GetType.FullName = "System.Windows.Forms.PaintEventArgs" Or CbVediVolante.Checked Then
                Using Img As Bitmap = My.Resources.VolanteLotomaniaA4Com
                    e.Graphics.DrawImage(Img, rigRiq)
                End Using
            End If

            ' References and then text are placed relative to this slip's top-left corner xX, yY.
            DisegnaRiferimentiCom(e, xX, yY)

            DisegnaTestCom(e, xX, yY)

            ' Moves one slip width to the right for the next slip in the row.
            xX += VolanteWCom

            ' Wraps after the 2nd and 4th slips. With width W and height H, slips 1 and 2 sit at
            ' x0 and x0+W, and slips 3 and 4 sit in the same columns one H lower. A 5th and 6th
            ' slip go on a third row, but no wrap follows the 6th, so a 7th would sit at x0+2W.
            If kI = 2 Or kI = 4 Then
                xX = ColonnaInizio
                yY += VolanteHCom
            End If

        Next


    End Sub

End Class
