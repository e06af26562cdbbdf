''' <summary>
''' Lets the user mark a Lotomania result on a 10×10 grid of clickable labels, then checks the
''' stored combinations in ListaColonne against it. The shared Risultato array holds the selection:
''' index n-1 holds n when number n is marked and 0 otherwise. The label colours, the selected count
''' and the check button's enabled state are all derived from that array. Load must build the labels
''' before colouring them, because colouring finds each label by its position in the panel. The
''' check runs on the UI thread and pumps messages so the same button can ask it to stop, and the
''' closing handler keeps the form open meanwhile.
''' </summary>
Public Class Resultado
    ''' <summary>
    ''' Set by a click on the check button while a check is already running; the loop only reads it
    ''' right after pumping messages.
    ''' </summary>
    Private Interrompi As Boolean
    ''' <summary>
    ''' True only while the check loop runs; it turns button clicks into stop requests and cancels
    ''' closing.
    ''' </summary>
    Private InElaborazione As Boolean = False

    Private Sub Resultado_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' While the check runs the window stays open, as Fechar is disabled then.
        If InElaborazione Then e.Cancel = True Else Me.Dispose()
    End Sub
    Private Sub Resultado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "P.Lotomania - (Conferir resultado: " & NomeJogo & ")"
        DisegnaDezenasResultado()
        ' Must follow DisegnaDezenasResultado, since the labels it colours are looked up by panel
        ' index.
        AssegnaImageResultado()
        AssegnaControlliSeColonneIsNothing()
        InElaborazione = False
        Interrompi = False
    End Sub
    ''' <summary>
    ''' Enables checking only with exactly 20 numbers marked and at least one combination loaded, so
    ''' 19 marks or an empty ListaColonne leave the button disabled.
    ''' </summary>
    Sub AssegnaControlliSeColonneIsNothing()
        Dim contaSelezionate As Byte = 0
        For AC As Byte = 0 To Risultato.Length - 1
            If Risultato(AC) > 0 Then
                contaSelezionate += 1
            End If
        Next
        LabelResSelecionadas.Text = contaSelezionate
        If contaSelezionate = 20 And ListaColonne.Count <> 0 Then
            ButtonConferirRisultato.Enabled = True
        Else
            ButtonConferirRisultato.Enabled = False
        End If
    End Sub
    Sub DisegnaDezenasResultado()
        Dim posLeft As Integer = 0
        Dim posTop As Integer = 0
        Dim numDezena As Byte = 1

        ' Outer loop is the row and inner loop the column, so number n sits at left ((n-1) Mod
        ' 10)*30 and top ((n-1)\10)*25; for example, 23 lands at (60, 50).
        For R_C As Byte = 1 To 10
            For R_L As Byte = 1 To 10
                Dim L As New Label
                With L
                    .Name = "LabelRes" & Format(numDezena)
                    .Text = Scrive00(numDezena)
                    .ForeColor = Color.Black
                    .BorderStyle = BorderStyle.FixedSingle
                    .Font = New Font(New FontFamily("Arial"), 8, FontStyle.Regular, GraphicsUnit.Point)
                    .Cursor = Cursors.Hand
                    .TextAlign = ContentAlignment.MiddleCenter
                    .Size = New Size(25, 20)
                    .Location = New Point(posLeft, posTop)
                    AddHandler L.Click, AddressOf L_Click
                    PanelResultado.Controls.Add(L)
                    posLeft += 30
                    numDezena += 1
                End With
            Next R_L
            posLeft = 0
            posTop += 25
        Next R_C
    End Sub

    ''' <summary>
    ''' The number comes from the label text, where "00" stands for 100. Each click toggles that
    ''' number's slot in Risultato and its colour, then re-evaluates the button.
    ''' </summary>
    Public Sub L_Click(sender As Object, e As EventArgs)
        Dim AC As Byte
        If sender.text = "00" Then
            AC = 100
        Else
            AC = Val(sender.text)
        End If
        If Risultato(AC - 1) = 0 Then
            sender.BackColor = Color.Tomato
            Risultato(AC - 1) = AC
        Else
            sender.BackColor = Color.Bisque
            Risultato(AC - 1) = 0
        End If
        AssegnaControlliSeColonneIsNothing()
    End Sub
    Sub AssegnaImageResultado()
        For img As Byte = 0 To Risultato.Length - 1
            ' Assumes the panel holds only the 100 grid labels in creation order, so control img
            ' is number img+1.
            Dim Iml As Label = PanelResultado.Controls(img)
            If Risultato(img) > 0 Then
                Iml.BackColor = Color.Tomato
            Else
                Iml.BackColor = Color.Bisque
            End If

        Next img
    End Sub
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
    Private Sub ButtonConferirRisultato_Click(sender As Object, e As EventArgs) Handles ButtonConferirRisultato.Click
        ' A click during a running check re-enters this handler through DoEvents and lands in the
        ' Else branch, which only sets Interrompi.
        If InElaborazione = False Then
            Interrompi = False
            InElaborazione = True
            Dim I As Long = 0
            Try
                DGVresultado.Rows.Clear()
                Dim TotaleClassifiche(6) As Integer
                Dim PontoMax As Integer = 0

                With PbResultado
                    .Minimum = 0
                    .Visible = True
                    .Maximum = ListaColonne.Count - 1
                End With
                ButtonConferirRisultato.Text = "Parar.."
                ButtonFechar.Enabled = False
                PanelResultado.Enabled = False
                CbApostaEspelho.Enabled = False

                For I = 0 To ListaColonne.Count - 1
                    PbResultado.Value = I
                    ' Every 100 combinations the UI is pumped so a Parar click can set Interrompi,
                    ' and the user confirms before stopping. A No lets the check go on until the
                    ' next Parar.
                    If I Mod 100 = 0 Then
                        ' Answering No clears the request, so the check continues until the next
                        ' Parar click.
                        Application.DoEvents()
                        If Interrompi Then
                            If MsgBox("Parar a verificação?", vbQuestion + vbYesNo) = vbYes Then
                                Exit For
                            End If
                            Interrompi = False
                        End If
                    End If
                    Dim PuntiAzzeccati As Byte = 0, PuntiAzzeccatiEspelho As Byte = 0
                    ' Counts how many of the combination's numbers appear among the marked values
                    ' in Risultato.
                    For N As Byte = 0 To ListaColonne(I).Colonna.Length - 1
                        For R As Byte = 0 To Risultato.Length - 1
                            If ListaColonne(I).Colonna(N) = Risultato(R) Then PuntiAzzeccati += 1
                        Next R
                    Next N

                    ' The mirror score is taken as 20 minus the direct hits; for example, 3 direct
                    ' hits give 17 mirror hits.
                    PuntiAzzeccatiEspelho = 20 - PuntiAzzeccati
                    PontoMax = Math.Max(PontoMax, PuntiAzzeccati)
                    If CbApostaEspelho.Checked = True Then PontoMax = Math.Max(PontoMax, PuntiAzzeccatiEspelho)
                    If PuntiAzzeccati >= 15 Then
                        Dim DGVrow As New DataGridViewRow
                        DGVrow.CreateCells(DGVresultado)
                        DGVrow.Cells(0).value = I + 1

                        ' Result columns map hits to cells as 21 - hits and to totals as 20 -
                        ' hits. So 20 hits go to cell 1 and total 0, and 15 hits go to cell 6 and
                        ' total 5. Black marks a direct prize and red a mirror one.
                        DGVrow.Cells(21 - PuntiAzzeccati).Style.ForeColor = Color.Black
                        DGVrow.Cells(21 - PuntiAzzeccati).Value = 1
                        TotaleClassifiche(20 - PuntiAzzeccati) += 1
                        DGVresultado.Rows.Add(DGVrow)
                    Else
                        ' Only reached with fewer than 15 direct hits, which makes the mirror
                        ' score at least 6.
                        If CbApostaEspelho.Checked = True And PuntiAzzeccatiEspelho >= 15 Then
                            Dim DGVrow As New DataGridViewRow
                            DGVrow.CreateCells(DGVresultado)
                            DGVrow.Cells(0).value = I + 1
                            DGVrow.Cells(21 - PuntiAzzeccatiEspelho).Style.ForeColor = Color.Red
                            DGVrow.Cells(21 - PuntiAzzeccatiEspelho).Value = 1
                            TotaleClassifiche(20 - PuntiAzzeccatiEspelho) += 1
                            DGVresultado.Rows.Add(DGVrow)
                        End If
                    End If
                    ' Zero hits use cell 7 and total 6. These checks are independent of the ones
                    ' above, so with the mirror on, a 20-hit combination gets two rows: black in
                    ' cell 1 and red in cell 7.
                    If PuntiAzzeccati = 0 Then
                        Dim DGVrow As New DataGridViewRow
                        DGVrow.CreateCells(DGVresultado)
                        DGVrow.Cells(0).value = I + 1
                        DGVrow.Cells(7).Style.ForeColor = Color.Black
                        DGVrow.Cells(7).Value = 1
                        TotaleClassifiche(6) += 1
                        DGVresultado.Rows.Add(DGVrow)
                    Else
                        If CbApostaEspelho.Checked = True And PuntiAzzeccatiEspelho = 0 Then
                            Dim DGVrow As New DataGridViewRow
                            DGVrow.CreateCells(DGVresultado)
                            DGVrow.Cells(0).value = I + 1
                            DGVrow.Cells(7).Style.ForeColor = Color.Red
                            DGVrow.Cells(7).Value = 1
                            TotaleClassifiche(6) += 1
                            DGVresultado.Rows.Add(DGVrow)
                        End If
                    End If
                Next I

                ' Also added after a stop, so the totals cover only the combinations checked so
                ' far.
                Dim DGVrowX As New DataGridViewRow

                DGVrowX.CreateCells(DGVresultado)
                DGVrowX.DefaultCellStyle.BackColor = Color.PaleGreen
                DGVrowX.Cells(0).value = "Total"
                ' Total index H goes to cell H+1, matching the per-row mapping.
                For H As Byte = 0 To TotaleClassifiche.Length - 1
                    DGVrowX.Cells(H + 1).Value = TotaleClassifiche(H)
                Next H
                DGVresultado.Rows.Add(DGVrowX)
                LabelMax.Text = PontoMax
                DGVresultado.FirstDisplayedScrollingRowIndex = DGVresultado.RowCount - 1
            Catch exc As Exception
                MsgBox(exc.Message, vbCritical)
            End Try
            ' Runs after either a normal finish or a caught error, so the controls are always
            ' restored and closing is allowed again.
            PbResultado.Visible = False
            ButtonConferirRisultato.Text = "Verificar"
            ButtonFechar.Enabled = True
            PanelResultado.Enabled = True
            CbApostaEspelho.Enabled = True
            InElaborazione = False
        Else
            Interrompi = True
        End If
    End Sub


End Class
