''' <summary>
''' Drives ImportarTxt through its steps. A bets file is written to the temp folder, Open fills the
''' preview, and Import sets a semicolon delimiter and the header choice, then runs
''' ButtonCarica_Click. Loaded bets are then read from ListaColonne and the report from Tb1 in
''' PanelPre. One test reaches the window through the main menu and checks what the main window
''' shows after OK.
''' </summary>
Public Class ImportarTests

    Private Shared Function BetLine(first As Integer) As String
        ' Gives 50 two-digit numbers stepping by 2 from first and wrapping after 100: BetLine(1)
        ' is 01;03;...;99, BetLine(2) is 02;04;...;100, and BetLine(3) holds the same odd numbers
        ' as BetLine(1), starting at 03.
        Return String.Join(";", Enumerable.Range(0, 50).Select(Function(i) Format((first + i * 2 - 1) Mod 100 + 1, "00")))
    End Function

    Private Shared Function WriteBets(ParamArray lines As String()) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "apostas-" & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    ''' <summary>
    ''' What ButtonAbrir does once its open dialog returns the file.
    ''' </summary>
    Private Shared Sub Open(imp As ImportarTxt, path As String)
        imp.TextBoxPath.Text = path
        imp.CaricaRigheAnteprima(path)
        imp.AssegnaListView()
        imp.CbCabecalho.Enabled = True
        imp.ButtonCarica.Enabled = True
    End Sub

    ''' <summary>
    ''' ImportarTxt as a person uses it: the file chosen in its open dialog, a delimiter, Importar.
    ''' </summary>
    Private Shared Sub Import(imp As ImportarTxt, path As String, Optional header As Boolean = False)
        Open(imp, path)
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
                       Dim imp As ImportarTxt = Nothing
                       Using answers = Ui.Answer(Function(f)
                                                     ' The activation dialog is cancelled. The first
                                                     ' other form is taken as the ImportarTxt, imported
                                                     ' and confirmed with ButtonOk's own DialogResult,
                                                     ' and any later form gets None.
                                                     If TypeOf f Is Ativar Then Return DialogResult.Cancel
                                                     If imp Is Nothing Then
                                                         imp = CType(f, ImportarTxt)
                                                         Import(imp, path)
                                                         Assert.True(imp.ButtonOk.Enabled)
                                                         Return imp.ButtonOk.DialogResult
                                                     End If
                                                     Return DialogResult.None
                                                 End Function)
                           Ui.ShowMain(main)
                           main.MenuP_Abrir.PerformClick()
                       End Using
                       Assert.Equal(3, ListaColonne.Count)
                       Assert.Contains(IO.Path.GetFileName(path), main.Text)
                       Assert.Equal("3", main.LabelCarregadas.Text)
                       ' The expected text is built with Format rather than written out, so its
                       ' decimal separator follows the current culture.
                       Assert.Equal(Format(9, "0.00"), main.LabelCusto.Text)
                       ' Bets 1, 1 and 2 hold the odd and the even numbers: all 100 used, none in all three.
                       Assert.Equal("100", main.LabelNumDezenas.Text)
                       Assert.Equal("0", main.LabelDezenasFixas.Text)
                       Assert.All(main.PanelDezenas.Controls.Cast(Of Label), Sub(l) Assert.Equal(Color.Tomato, l.BackColor))
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Imports one file in a new ImportarTxt and gives back its report.
    ''' </summary>
    Private Shared Function ImportReport(path As String, Optional header As Boolean = False) As String
        Dim imp As New ImportarTxt
        imp.Show()
        Import(imp, path, header)
        Return imp.PanelPre.Controls("Tb1").Text
    End Function

    <Fact>
    Sub BadLinesAreReportedAndLeftOut()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   ' Substring(5) keeps ";05;...", so this line reads 01;01;05;...: 01 twice and
                   ' 03 missing.
                   Dim duplicate = "01;01" & BetLine(1).Substring(5)
                   Dim report = ImportReport(WriteBets(BetLine(1), duplicate, "101" & BetLine(1).Substring(2)))
                   Assert.Equal(1, ListaColonne.Count)
                   Assert.Contains("Linha 2 - Número duplicado: 01", report)
                   Assert.Contains("Linha 3 - Valor não reconhecido: 101", report)

                   ' Three lines: xx in place of 01; BetLine(1) without its first value, only 49
                   ' numbers; and 00 in place of 01, which is accepted.
                   report = ImportReport(WriteBets("xx" & BetLine(1).Substring(2), BetLine(1).Substring(3), "00" & BetLine(1).Substring(2)))
                   Assert.Contains("Linha 1 - Valor não reconhecido: xx", report)
                   Assert.Contains("Linha 2 - 49 números no total.", report)
                   Assert.Equal(1, ListaColonne.Count)
                   ' The bet loaded is the 00 line, with 100 as its first number, so 00 stands for
                   ' 100. The count stays 1, so this import did not add to the bet from the
                   ' earlier one.
                   Assert.Equal(100, ListaColonne(0).Colonna(0))
                   Assert.Contains("Combinações não reconhecidas: 2", report)
               End Sub)
    End Sub

    <Fact>
    Sub AHeaderLineIsSkippedAndConsecutiveDelimitersCountAsOne()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim header = String.Join(";", Enumerable.Range(1, 50).Select(Function(i) "n" & i))
                   ' The header line n1;...;n50 is skipped, and the doubled semicolons of the next
                   ' line still give its 50 odd numbers.
                   ImportReport(WriteBets(header, BetLine(1).Replace(";", ";;"), BetLine(2)), header:=True)
                   Assert.Equal(2, ListaColonne.Count)
                   Assert.Equal(Enumerable.Range(0, 50).Select(Function(i) CByte(i * 2 + 1)), ListaColonne(0).Colonna)
               End Sub)
    End Sub

    <Fact>
    Sub ThePreviewTakesALongerLineAndAFileGoneMissing()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim path = WriteBets(BetLine(1), BetLine(2) & ";07", BetLine(3))
                   Dim imp As New ImportarTxt
                   imp.Show()
                   Open(imp, path)
                   imp.RbPontoVirgula.Checked = True
                   ' The preview keeps 50 columns although one line has a 51st value, and column
                   ' LP0 lists the first value of each line.
                   Assert.Equal(50, imp.PanelPre.Controls.Count)
                   Assert.Equal({"01", "02", "03"}, imp.PanelPre.Controls("LP0").Text.Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries))

                   ' With the file gone, ticking CbCabecalho ends in exactly one message, answered
                   ' OK.
                   IO.File.Delete(path)
                   Using answers = Ui.Answer(Function(f) DialogResult.OK)
                       imp.CbCabecalho.Checked = True
                       Assert.Single(answers.Messages)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ClosingDuringAnImportAndThenEncerrarStopIt()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Dim imp As New ImportarTxt
                   imp.Show()
                   ' These posts run only once the import below lets the message loop turn: first
                   ' the Close, then a second click on ButtonCarica while the first import is
                   ' still going.
                   imp.BeginInvoke(Sub() imp.Close())
                   imp.BeginInvoke(Sub() Ui.Invoke(imp, "ButtonCarica_Click"))
                   Import(imp, WriteBets(BetLine(1), BetLine(2), BetLine(3)))
                   ' No bet is kept, the close request left the window undisposed, and the button
                   ' reads Importar.
                   Assert.Empty(ListaColonne)
                   Assert.False(imp.IsDisposed)
                   Assert.Equal("Importar", imp.ButtonCarica.Text)
               End Sub)
    End Sub
End Class
