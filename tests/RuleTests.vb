' The rules and error paths the jobs rest on, on the test ship (see JobTests).
Public Class RuleTests

    Public Sub New()
        Ui.Start()
    End Sub

    <Fact>
    Public Sub EachLayerIsScaledToItsTotal()
        Ui.LoadShip()
        Ui.Run(Sub() Assert.Equal("1500", CARGO.MWeighttxt.Text))
    End Sub

    <Theory>
    <InlineData("iteration")>
    <InlineData("differential")>
    Public Sub TheBalanceKeepsTheChosenToleranceOrSetsFivePercent(method As String)
        JobTests.Computed()
        Dim balance = Function(absolute As Boolean) Ui.Run(Sub()
                                                               If method = "iteration" Then Options.Iterationrb.Checked = True
                                                               Options.CheckBox2.Checked = False
                                                               Options.CheckBox3.Checked = absolute
                                                               Options.Abstxt.Text = "50"
                                                               CARGO.Wlengthtxt.Text = "100"
                                                               CARGO.Wheighttxt.Text = "4"
                                                               CARGO.Stresstxt.PerformClick()
                                                           End Sub)
        Assert.Empty(balance(True))
        Ui.Run(Sub()
                   Assert.False(Options.CheckBox2.Checked)
                   Assert.InRange(Math.Abs(Val(CARGO.Errortxt.Text.Replace("Computation error", ""))), 0, 50)
               End Sub)
        Assert.Equal({"No ERROR configuration" & vbCrLf & " Set to relative 5%"}, balance(False))
        Ui.Run(Sub()
                   Assert.True(Options.CheckBox2.Checked)
                   Assert.Equal("5", Options.Reltxt.Text)
                   Assert.InRange(Math.Abs(Val(CARGO.Errortxt.Text.Replace("Computation error", ""))), 0, 250)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheIterationLimitStopsTheBalance()
        JobTests.Computed()
        Ui.Run(Sub() Options.Itlimittxt.Text = "3")
        Assert.Equal({"Max iterations limit= 3 reached"}, JobTests.Stressed("differential", False))
    End Sub

    <Fact>
    Public Sub ForcesAreInNewtonsWhenChosen()
        JobTests.Computed()
        Ui.Run(Sub()
                   CARGO.OptionsToolStripMenuItem.PerformClick()
                   Options.Newtonsrb.Checked = True
                   Options.Close()
               End Sub)
        JobTests.Stressed("differential", False)
        Ui.Run(Sub() Assert.Equal(-2928.93 * 9.81, Val(CARGO.Sheartxt.Text), 1))
    End Sub

    <Fact>
    Public Sub ALevelBoxInStillWaterFloatsEvenlyAlongItsLength()
        Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.LoadToolStripMenuItem.PerformClick()
                   For Each r In {2, 3}
                       CARGO.dtgv1.Rows(r).SetValues(CARGO.dtgv1(0, r).Value, If(r = 2, "2000", "1200"), "50", "40", "60", "0", "4")
                   Next
                   CARGO.Computebtn.PerformClick()
                   Assert.Equal("00.00", CARGO.TrimPPtxt.Text)
               End Sub)
        JobTests.Stressed("differential", False, height:="0")
        Ui.Run(Sub()
                   ' Blocks 1 to 10 lie between the stations at 0 and 100 m, their centres at 5 to 95 m.
                   Dim buoyancy As Double() = GetType(CARGO).GetField("vols", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(CARGO)
                   Dim inside = buoyancy.Skip(1).Take(10).ToList()
                   For Each b In inside
                       Assert.InRange(b, inside.Average() * 0.95, inside.Average() * 1.05)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DisplacementsOutsideTheHydrostaticsAreRefused()
        Ui.LoadShip()
        Assert.Equal({"NO SUCH DISPLACEMENT"}, Ui.Run(Sub() CARGO.Computebtn.PerformClick()))
        Assert.Equal({"OVERLOAD"}, Ui.Run(Sub()
                                              CARGO.dtgv1.Rows.Add("Ballast", "15000", "50", "", "", "0", "2")
                                              CARGO.Computebtn.PerformClick()
                                          End Sub))
    End Sub

    <Fact>
    Public Sub EachStepAsksForTheOneBefore()
        Assert.Equal({"Load Data files"}, Ui.Run(Sub() CARGO.Computebtn.PerformClick()))
        Assert.Equal({"Load Ship first"}, Ui.Run(Sub() CARGO.Stresstxt.PerformClick()))
        JobTests.Computed()
        Dim nothingToSave = "No calculation done" & vbCrLf & "NOTHING TO SAVE"
        Assert.Equal({nothingToSave, nothingToSave}, Ui.Run(Sub() CARGO.CsvToolStripMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub MissingOrEmptyFilesAreReported()
        Dim folder = Ui.ShipFolder()
        IO.File.Delete(IO.Path.Combine(folder, "Hydrost.csv"))
        Assert.Equal({"Hydrost file not found"}, Ui.Run(Sub()
                                                            Form1.fbd.SelectedPath = folder
                                                            CARGO.SaveToolStripMenuItem.PerformClick()
                                                        End Sub))
        IO.File.WriteAllText(IO.Path.Combine(folder, "Cargo.csv"), "")
        Assert.Equal({"Cargo file EMPTY"}, Ui.Run(Sub() CARGO.LoadToolStripMenuItem.PerformClick()))
        IO.File.Delete(IO.Path.Combine(folder, "Cargo.csv"))
        Assert.Equal({"Cargo file not found"}, Ui.Run(Sub() CARGO.LoadToolStripMenuItem.PerformClick()))
    End Sub
End Class
