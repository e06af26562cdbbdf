''' <summary>
''' Checks the Resultado window, which scores each bet in ListaColonne against the drawn numbers and
''' places it in one of seven grid columns, with a Total row and LabelMax. The first test reaches it
''' through the main window's Conferir menu and marks the draw by clicking labels. The others fill
''' Risultato directly and show the window themselves. Mirror scoring is compared with
''' CbApostaEspelho off and on, and a long check is interrupted by a stop question answered No and
''' by a close request.
''' </summary>
Public Class ConferirTests

    ''' <summary>
    ''' The rows of the result grid: the bet's number and the column of its mark, red for a mirror.
    ''' </summary>
    Private Shared Function GridRows(res As Resultado) As List(Of String)
        ' Blank rows and the Total row are skipped, so each entry is one bet: "2:7" means bet 2
        ' sits in column 7, and "1:7r" means bet 1's mark there is red.
        Return res.DGVresultado.Rows.Cast(Of DataGridViewRow).
            Where(Function(r) r.Cells(0).Value IsNot Nothing AndAlso CStr(r.Cells(0).Value) <> "Total").
            Select(Function(r)
                       ' First throws when none of cells 1 to 7 holds a value, and only the first
                       ' marked column of a row is reported.
                       Dim c = Enumerable.Range(1, 7).First(Function(i) r.Cells(i).Value IsNot Nothing)
                       Return CStr(r.Cells(0).Value) & ":" & c & If(r.Cells(c).Style.ForeColor = Color.Red, "r", "")
                   End Function).ToList()
    End Function

    Private Shared Function Totals(res As Resultado) As String
        ' First throws if no row's first cell reads Total. Cells 1 to 7 are joined in order, so
        ' "1,0,0,0,0,0,1" means one bet in column 1 and one in column 7.
        Dim total = res.DGVresultado.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "Total")
        Return String.Join(",", Enumerable.Range(1, 7).Select(Function(i) CStr(total.Cells(i).Value)))
    End Function

    <Fact>
    Sub ConferirScoresTheBetsAndFecharGivesBackTheMainWindow()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   ListaColonne.Add(Ui.Bet(Enumerable.Range(1, 50)))
                   Dim rows As List(Of String) = Nothing, best As String = Nothing
                   Using server As New StandIn(), answers = Ui.Answer(Function(f)
                                                                          ' Only the Resultado window is worked; any other
                                                                          ' form opened on the way gets Cancel.
                                                                          If Not TypeOf f Is Resultado Then Return DialogResult.Cancel
                                                                          Dim res = CType(f, Resultado)
                                                                          ' Clicking the first 20 labels of PanelResultado
                                                                          ' marks the draw; the expected column 1 and LabelMax
                                                                          ' of 20 mean the bet of 1 to 50 covers all of them.
                                                                          For Each label In res.PanelResultado.Controls.Cast(Of Label).Take(20)
                                                                              res.L_Click(label, EventArgs.Empty)
                                                                          Next
                                                                          Ui.Invoke(res, "ButtonConferirRisultato_Click")
                                                                          rows = GridRows(res)
                                                                          best = res.LabelMax.Text
                                                                          Ui.Invoke(res, "ButtonFechar_Click")
                                                                          Return DialogResult.None
                                                                      End Function)
                       Dim main As New Inicio
                       Ui.ShowMain(main)
                       main.MenuP_Conferir.PerformClick()
                   End Using
                   Assert.Equal({"1:1"}, rows)
                   Assert.Equal("20", best)
                   Assert.Empty(Application.OpenForms.OfType(Of Resultado))
               End Sub)
    End Sub

    <Fact>
    Sub MirrorBetsCountOnlyWhenChecked()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   For n = 1 To 20
                       Risultato(n - 1) = n
                   Next
                   ListaColonne.Add(Ui.Bet(Enumerable.Range(1, 50)))                                 ' 20 hits, mirror 0
                   ListaColonne.Add(Ui.Bet(Enumerable.Range(51, 50)))                                ' 0 hits, mirror 20
                   ListaColonne.Add(Ui.Bet(Enumerable.Range(1, 4).Concat(Enumerable.Range(21, 46)))) ' 4 hits, mirror 16
                   Dim res As New Resultado
                   res.Show()
                   Ui.Invoke(res, "ButtonConferirRisultato_Click")
                   ' Without the mirror, 20 hits land in column 1 and 0 hits in column 7, while
                   ' bet 3 with 4 hits is not listed at all.
                   Assert.Equal({"1:1", "2:7"}, GridRows(res))
                   Assert.Equal("1,0,0,0,0,0,1", Totals(res))

                   res.CbApostaEspelho.Checked = True
                   Ui.Invoke(res, "ButtonConferirRisultato_Click")
                   ' With the mirror, each bet also scores its mirror in red: bet 1's 0 goes to
                   ' column 7, bet 2's 20 to column 1 and bet 3's 16 to column 5. The totals then
                   ' read 2 in column 1, 1 in column 5 and 2 in column 7.
                   Assert.Equal({"1:1", "1:7r", "2:1r", "2:7", "3:5r"}, GridRows(res))
                   Assert.Equal("2,0,0,0,1,0,2", Totals(res))
                   Assert.Equal("20", res.LabelMax.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AStopAnsweredNoAndAClosedWindowLetTheCheckRunToTheEnd()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   For n = 1 To 20
                       Risultato(n - 1) = n
                   Next
                   ' 300 bets keep the check running long enough for the posted calls to run
                   ' inside it.
                   For i = 1 To 300
                       ListaColonne.Add(Ui.Bet(Enumerable.Range(1, 50)))
                   Next
                   Dim res As New Resultado
                   res.Show()
                   Using answers = Ui.Answer(Function(f) DialogResult.No)
                       ' BeginInvoke only posts to the window's message queue, so the second click
                       ' and the Close run while the check below lets messages through, not before
                       ' it starts.
                       res.BeginInvoke(Sub() Ui.Invoke(res, "ButtonConferirRisultato_Click"))
                       res.BeginInvoke(Sub() res.Close())
                       Ui.Invoke(res, "ButtonConferirRisultato_Click")
                       Assert.Equal({"Parar a verificação?"}, answers.Messages)
                   End Using
                   ' The Close left the window undisposed, all 300 rows were written and Fechar is
                   ' enabled at the end.
                   Assert.False(res.IsDisposed)
                   Assert.Equal(300, GridRows(res).Count)
                   Assert.True(res.ButtonFechar.Enabled)
               End Sub)
    End Sub
End Class
