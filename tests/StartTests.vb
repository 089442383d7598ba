''' <summary>
''' Checks how the program looks right after it starts. Ui.Start drops the forms' default instances
''' and shows a fresh CARGO, and Ui.Run runs each check on the UI thread. The first test reads the
''' window's label and its chart series names; the second clicks menus before any file is loaded.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithItsChartSeries()
        Ui.Start()
        Ui.Run(Sub()
                   Assert.True(CARGO.Visible)
                   Assert.Equal("LOAD FILES", CARGO.Calstxt.Text)
                   Assert.Equal({"GZ", "DN"}, CARGO.Chart1.Series.Select(Function(s) s.Name))
                   Assert.Equal({"BJ", "BJ2"}, CARGO.Chart2.Series.Select(Function(s) s.Name))
                   Assert.Equal({"PPr", "TOR", "FZnet"}, CARGO.Chart3.Series.Select(Function(s) s.Name))
                   Assert.Equal({"Cort", "Shear_torque"}, CARGO.Chart4.Series.Select(Function(s) s.Name))
                   Assert.Equal({"Flect", "Side_press"}, CARGO.Chart5.Series.Select(Function(s) s.Name))
               End Sub)
    End Sub

    <Fact>
    Public Sub MenusAnswerBeforeAComputation()
        Ui.Start()
        ' Ui.Run returns the text of each message box its timer closed, so this expects exactly
        ' one box.
        Assert.Equal({"No Stability Computed"}, Ui.Run(Sub() CARGO.WaveToolStripMenuItem.PerformClick()))
        Assert.Equal({"No calculation performed"}, Ui.Run(Sub() CARGO.TabulatedStabilityToolStripMenuItem.PerformClick()))
        Ui.Run(Sub()
                   CARGO.OptionsToolStripMenuItem.PerformClick()
                   Assert.True(Options.Visible)
               End Sub)
    End Sub
End Class
