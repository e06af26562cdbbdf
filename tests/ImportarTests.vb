Public Class ImportarTests

    Private Shared Function BetLine(first As Integer, Optional delimiter As String = ";") As String
        Return String.Join(delimiter, Enumerable.Range(0, 50).Select(Function(i) Format((first + i * 2 - 1) Mod 100 + 1, "00")))
    End Function

    Private Shared Function WriteBets(ParamArray lines As String()) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "apostas-" & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    ''' <summary>
    ''' ImportarTxt as a person uses it: the file chosen in its open dialog, a delimiter, Importar.
    ''' </summary>
    Private Shared Sub Import(imp As ImportarTxt, path As String, answers As Answers, Optional header As Boolean = False)
        ' What ButtonAbrir does once its open dialog returns the file.
        imp.TextBoxPath.Text = path
        imp.Carica10records(path)
        imp.AssegnaListView()
        imp.CbCabecalho.Enabled = True
        imp.ButtonCarica.Enabled = True
        imp.RbPontoVirgula.Checked = True
        imp.CbCabecalho.Checked = header
        imp.CbEliminarLinhas.Checked = True
        Ui.Invoke(imp, "ButtonCarica_Click")
    End Sub

    <Fact>
    Sub CarregarJogoLoadsTheFirstThreeBetsAndMarksTheirNumbers()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim path = WriteBets(BetLine(1), BetLine(1), BetLine(2), BetLine(3), BetLine(4))
                   Using server As New StandIn()
                       Dim main As New Inicio
                       Dim imp As ImportarTxt = Nothing, asked As Boolean
                       Using answers = Ui.Answer(Function(f)
                                                     If TypeOf f Is Ativar Then
                                                         asked = True
                                                         Return DialogResult.Cancel
                                                     End If
                                                     If imp Is Nothing Then
                                                         imp = CType(f, ImportarTxt)
                                                         Import(imp, path, Nothing)
                                                         Assert.True(imp.ButtonOk.Enabled, imp.PanelPre.Controls(0).Text & "|" & imp.TextBoxPath.Text & "|" & UsuarioAtivo)
                                                         Return imp.ButtonOk.DialogResult
                                                     End If
                                                     Return DialogResult.None
                                                 End Function)
                           main.Show()
                           Assert.True(Ui.WaitFor(Function() asked))
                           main.MenuP_Abrir.PerformClick()
                       End Using
                       Assert.Equal(3, ListaColonne.Count)
                       Assert.Contains(IO.Path.GetFileName(path), main.Text)
                       Assert.Equal("3", main.LabelCarregadas.Text)
                       Assert.Equal(Format(9, "0.00"), main.LabelCusto.Text)
                       ' Bets 1, 1 and 2 hold the odd and the even numbers: all 100 used, none in all three.
                       Assert.Equal("100", main.LabelNumDezenas.Text)
                       Assert.Equal("0", main.LabelDezenasFixas.Text)
                       Assert.All(main.PanelDezenas.Controls.Cast(Of Label), Sub(l) Assert.Equal(Color.Tomato, l.BackColor))
                   End Using
               End Sub)
    End Sub
End Class
