Public Class InicioTests

    <Fact>
    Sub MainFormLoadsWithTheNumberGrid()
        Ui.Run(Sub()
                   Ui.FreshRegistry()
                   Using server As New StandIn(), answers = Ui.Answer(Function(f) DialogResult.Cancel)
                       Dim main As New Inicio
                       main.Show()
                       Assert.Equal(100, main.PanelDezenas.Controls.Count)
                       Assert.Equal("01", main.PanelDezenas.Controls(0).Text.PadLeft(2, "0"c))
                       Assert.Equal("00", main.PanelDezenas.Controls(99).Text)
                       main.Close()
                   End Using
               End Sub)
    End Sub
End Class
