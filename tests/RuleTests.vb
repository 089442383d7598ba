' The rules and error paths the jobs rest on, on the test ship (see JobTests).
Public Class RuleTests

    Public Sub New()
        Ui.Start()
    End Sub

    <Fact>
    Public Sub EachLayerIsScaledToItsTotal()
        Ui.LoadShip()
        ' 1500 is the total of the two layers: 1000 t for the hull and 500 t for the deck.
        Ui.Run(Sub() Assert.Equal("1500", CARGO.MWeighttxt.Text))
    End Sub

    <Theory>
    <InlineData("iteration")>
    <InlineData("differential")>
    Public Sub TheBalanceKeepsTheChosenToleranceOrSetsFivePercent(method As String)
        JobTests.Computed()
        ' The lambda runs the stress balance with the relative tolerance off and the absolute one
        ' either on at 50 or off, so both branches run on the same loaded ship.
        Dim balance = Function(absolute As Boolean) Ui.Run(Sub()
                                                               If method = "iteration" Then Options.Iterationrb.Checked = True
                                                               Options.Relchk.Checked = False
                                                               Options.Abschk.Checked = absolute
                                                               Options.Abstxt.Text = "50"
                                                               CARGO.Wlengthtxt.Text = "100"
                                                               CARGO.Wheighttxt.Text = "4"
                                                               CARGO.Stressbtn.PerformClick()
                                                           End Sub)
        Assert.Empty(balance(True))
        Ui.Run(Sub()
                   Assert.False(Options.Relchk.Checked)
                   ' The reported error, with its label text removed, must be within the absolute
                   ' tolerance of 50.
                   Assert.InRange(Math.Abs(Val(CARGO.Errortxt.Text.Replace("Computation error", ""))), 0, 50)
               End Sub)
        ' With neither tolerance chosen, a message reports the fall back to a relative 5 %, and
        ' the run still goes on.
        Assert.Equal({"No ERROR configuration" & vbCrLf & " Set to relative 5%"}, balance(False))
        Ui.Run(Sub()
                   Assert.True(Options.Relchk.Checked)
                   Assert.Equal("5", Options.Reltxt.Text)
                   ' 250 is 5 % of the 5000 t displacement.
                   Assert.InRange(Math.Abs(Val(CARGO.Errortxt.Text.Replace("Computation error", ""))), 0, 250)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheIterationLimitStopsTheBalance()
        JobTests.Computed()
        ' Three iterations are too few for the differential balance, which needs 16 in JobTests,
        ' so the run stops with the limit message.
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
        JobTests.Stressed("differential", True)
        Ui.Run(Sub()
                   ' The tonnes run's shear times 9.81 gives newtons, so the peak must be -2928.93
                   ' x 9.81 to one decimal.
                   Assert.Equal(-2928.93 * 9.81, Val(CARGO.Sheartxt.Text), 1)
                   ' The second phase's net forces, buoyancy less weights, balance in newtons too.
                   Dim net2 As Double() = Ui.Field(CARGO, "FuerzNet2")
                   ' Summed over all blocks, the second phase's net forces cancel out.
                   Assert.Equal(0.0, net2.Sum(), 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub TwistAddsEachLoadsHeelingMoment()
        Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.LoadToolStripMenuItem.PerformClick()
                   ' Column 5 is set to 1 for Hold1 (row 2) and to 2 for Hold2 (row 3).
                   CARGO.dtgv1(5, 2).Value = "1"
                   CARGO.dtgv1(5, 3).Value = "2"
                   CARGO.Computebtn.PerformClick()
               End Sub)
        JobTests.Stressed("differential", True)
        Ui.Run(Sub()
                   Dim tors As Double() = Ui.Field(CARGO, "tors"), net As Double() = Ui.Field(CARGO, "FuerzNet"), net2 As Double() = Ui.Field(CARGO, "FuerzNet2")
                   ' Taking half of Ymaxtxt times the change in net force between the phases off
                   ' tors leaves each block's load part. Worked out, that is 2000 t x 1 = 2000 in
                   ' block 5 and 1500 t x 2 = 3000 in block 7.
                   Dim load = Function(b As Integer) tors(b) - Val(CARGO.Ymaxtxt.Text) / 2 * (net(b) - net2(b))
                   ' Hold1 (2000 t, TtG 1) lies in block 5 (40 to 50 m), Hold2 (1500 t, TtG 2) in block 7.
                   Assert.Equal({2000.0, 0.0, 3000.0}, {load(5), load(6), load(7)}.Select(Function(x) Math.Round(x, 6)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheFixedStepBalanceShrinksItsAngleStepAtEachOvershoot()
        Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.LoadToolStripMenuItem.PerformClick()
                   ' Hold1 is moved to Lcg 60, spread 50 to 70, and the limit is raised to 100, so
                   ' the fixed-step balance on a 50 m long, 2 m high wave must finish without a
                   ' message.
                   CARGO.dtgv1.Rows(2).SetValues("Hold1", "2000", "60", "50", "70", "0", "4")
                   CARGO.Computebtn.PerformClick()
                   Options.Itlimittxt.Text = "100"
               End Sub)
        Assert.Empty(JobTests.Stressed("iteration", False, height:="2", length:="50"))
        Ui.Run(Sub() Assert.Equal("COMPLETED", CARGO.Calstxt.Text))
    End Sub

    <Fact>
    Public Sub HeelOnWavesBalancesTheHeelingMomentWithTheLoadedDisplacement()
        JobTests.Computed()
        Ui.Run(Sub()
                   ' Half the righting moment of 5000 t at 10 degrees, where GZ rises straight from 0.
                   Dim gz As Double() = Ui.Field(Form1, "GZM")
                   ' GZ is a straight line from 0 up to 10 degrees, so half the 5000 t righting
                   ' moment at 10 degrees is matched at half the angle, 5 degrees.
                   CARGO.GZMtxt.Text = (5000 * gz(2) / 2).ToString()
                   Form1.escora_olas()
                   Assert.Equal(5.0, Val(CARGO.DYNtxt.Text), 6)
               End Sub)
    End Sub

    <Fact>
    Public Sub WaveMotionTakesTheFlattestPointOfTheWave()
        JobTests.Computed()
        ' A 150 m wave is used with dynamics on.
        JobTests.Stressed("differential", False, dynamics:=True, length:="150")
        ' The crest, at midship, is the flattest point, and the wave is even about it.
        Ui.Run(Sub() Assert.Equal(0.0, CDbl(Ui.Field(CARGO, "az")), 6))
    End Sub

    <Fact>
    Public Sub ALevelBoxInStillWaterFloatsEvenlyAlongItsLength()
        Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.LoadToolStripMenuItem.PerformClick()
                   For Each r In {2, 3}
                       ' Both cargo rows are centred at Lcg 50, spread 40 to 60, with 2000 t and
                       ' 1200 t, and the trim is expected to read "00.00".
                       CARGO.dtgv1.Rows(r).SetValues(CARGO.dtgv1(0, r).Value, If(r = 2, "2000", "1200"), "50", "40", "60", "0", "4")
                   Next
                   CARGO.Computebtn.PerformClick()
                   Assert.Equal("00.00", CARGO.TrimPPtxt.Text)
               End Sub)
        ' A wave 0 m high is still water.
        JobTests.Stressed("differential", False, height:="0")
        Ui.Run(Sub()
                   ' Blocks 1 to 10 lie between the stations at 0 and 100 m, their centres at 5 to 95 m.
                   Dim buoyancy As Double() = Ui.Field(CARGO, "vols")
                   Dim inside = buoyancy.Skip(1).Take(10).ToList()
                   For Each b In inside
                       ' Each of the ten blocks must lie within 5 % of their mean buoyancy.
                       Assert.InRange(b, inside.Average() * 0.95, inside.Average() * 1.05)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DisplacementsOutsideTheHydrostaticsAreRefused()
        Ui.LoadShip()
        ' With only the layers loaded, 1500 t is below the smallest tabulated displacement, 2050
        ' t.
        Assert.Equal({"NO SUCH DISPLACEMENT"}, Ui.Run(Sub() CARGO.Computebtn.PerformClick()))
        Assert.Equal({"OVERLOAD"}, Ui.Run(Sub()
                                              ' 1500 + 15000 = 16500 t, which is over the largest
                                              ' tabulated displacement, 16400 t.
                                              CARGO.dtgv1.Rows.Add("Ballast", "15000", "50", "", "", "0", "2")
                                              CARGO.Computebtn.PerformClick()
                                          End Sub))
    End Sub

    <Fact>
    Public Sub EachStepAsksForTheOneBefore()
        ' With no ship loaded, each step refuses with a message that names the step before it.
        Assert.Equal({"Load Data files"}, Ui.Run(Sub() CARGO.Computebtn.PerformClick()))
        Assert.Equal({"Load Ship first"}, Ui.Run(Sub() CARGO.Stressbtn.PerformClick()))
        JobTests.Computed()
        Dim nothingToSave = "No calculation done" & vbCrLf & "NOTHING TO SAVE"
        ' After computing but with no stress run, two of the saves refuse with the same text.
        ' guardar_esfuerzos gives one of them, as Calculolbl still reads "0".
        Assert.Equal({nothingToSave, nothingToSave}, Ui.Run(Sub() CARGO.CsvToolStripMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub MissingOrEmptyFilesAreReported()
        ' The ship folder is taken without loading it, so its files can be removed or rewritten
        ' first.
        Dim folder = Ui.ShipFolder()
        IO.File.Delete(IO.Path.Combine(folder, "Hydrost.csv"))
        Assert.Equal({"Hydrost file not found"}, Ui.Run(Sub()
                                                            ' The folder is set on Form1's folder browser before
                                                            ' File > New reads it.
                                                            Form1.fbd.SelectedPath = folder
                                                            CARGO.NewToolStripMenuItem.PerformClick()
                                                        End Sub))
        ' A file with nothing in it and a file holding a lone line feed both count as empty.
        For Each empty In {"", vbLf}
            IO.File.WriteAllText(IO.Path.Combine(folder, "Cargo.csv"), empty)
            Assert.Equal({"Cargo file EMPTY"}, Ui.Run(Sub() CARGO.LoadToolStripMenuItem.PerformClick()))
        Next
        IO.File.WriteAllText(IO.Path.Combine(folder, "Cargo.csv"), "Hold3;100;50")
        ' A row with three fields loads without a message and leaves the other four cells empty.
        Assert.Empty(Ui.Run(Sub() CARGO.LoadToolStripMenuItem.PerformClick()))
        Ui.Run(Sub() Assert.Equal({"Hold3", "100", "50", Nothing, Nothing, Nothing, Nothing}, CARGO.dtgv1.Rows(2).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        IO.File.Delete(IO.Path.Combine(folder, "Cargo.csv"))
        ' Once Cargo.csv is deleted, Cargo > Load reports it missing.
        Assert.Equal({"Cargo file not found"}, Ui.Run(Sub() CARGO.LoadToolStripMenuItem.PerformClick()))
    End Sub
End Class
