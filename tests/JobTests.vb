' The jobs on the test ship (tests/ship): a box barge 100 m x 20 m, stations every 10 m, a hull
' layer of 1000 t and a deck layer of 500 t, and cargo rows of 2000 t (Lcg 45, KG 4, spread 30 to
' 60) and 1500 t (Lcg 65, KG 6, spread 50 to 80): 5000 t, KG 5.2, LCG 52.5.
Public Class JobTests

    ''' <summary>File > New, Cargo > Load and COMPUTE CARGO AND STABILITY.</summary>
    Friend Shared Function Computed() As String
        ' The ship folder is handed back so callers can read the files that the save menus write
        ' there.
        Dim folder = Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.LoadToolStripMenuItem.PerformClick()
                   CARGO.Computebtn.PerformClick()
               End Sub)
        Return folder
    End Function

    ''' <summary>COMPUTE STRESS on a wave 100 m long and 4 m high (or as given), with a 5 % relative tolerance.</summary>
    Friend Shared Function Stressed(method As String, twist As Boolean, Optional dynamics As Boolean = False, Optional height As String = "4", Optional length As String = "100") As List(Of String)
        ' Ui.Run hands back the texts of the message boxes raised during the action, as the save
        ' and error tests compare it with MsgBox texts. An empty list means the stress run raised
        ' none.
        Return Ui.Run(Sub()
                          ' Only "iteration" touches the radio button. Any other string leaves it
                          ' as it is on the Options default instance, so "differential" relies on
                          ' Iterationrb not having been checked earlier on that instance.
                          If method = "iteration" Then Options.Iterationrb.Checked = True
                          Options.Bendchk.Checked = twist
                          Options.Dynchk.Checked = dynamics
                          Options.Relchk.Checked = True
                          Options.Reltxt.Text = "5"
                          CARGO.Wlengthtxt.Text = length
                          CARGO.Wheighttxt.Text = height
                          CARGO.Fasetxt.Text = "0"
                          CARGO.Beartxt.Text = "30"
                          CARGO.Vbtxt.Text = "12"
                          CARGO.Stressbtn.PerformClick()
                      End Sub)
    End Function

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so Ui.Start runs ahead of every
    ''' test.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    <Fact>
    Public Sub FileNewReadsTheChosenFolder()
        Dim folder = Ui.LoadShip()
        Ui.Run(Sub()
                   Assert.Equal("LOADED", CARGO.Calstxt.Text)
                   Assert.EndsWith(folder, CARGO.Text)
                   ' The displacements are those of the 100 m x 20 m box at 1.025 t per cubic
                   ' metre: 100 x 20 x 1 x 1.025 = 2050 t at a draft of 1 m, and 8 times that,
                   ' 16400 t, at 8 m.
                   Assert.Equal({"1", "8", "0", "10", "2050", "16400", "2050", "16400"},
                                {CARGO.mindrafttxt.Text, CARGO.maxdrafttxt.Text, CARGO.Bonjmintxt.Text, CARGO.Bonjmaxtxt.Text,
                                 CARGO.Crossmintxt.Text, CARGO.Crossmaxtxt.Text, CARGO.Mdisplazmintxt.Text, CARGO.Mdisplazmaxtxt.Text})
                   Assert.Equal("2", CARGO.NumLayertxt.Text)
                   ' The grid indexer takes the column first and the row second, so (0, 1) is the
                   ' name in row 1.
                   Assert.Equal({"Hull", "Deck"}, {CARGO.dtgv1(0, 0).Value, CARGO.dtgv1(0, 1).Value})
                   ' Layer weights come back as Double, while the cargo rows loaded from file hold
                   ' strings, as the next test shows.
                   Assert.Equal({1000.0, 500.0}, {CARGO.dtgv1(1, 0).Value, CARGO.dtgv1(1, 1).Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub CargoLoadAppendsTheCargoRows()
        Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.LoadToolStripMenuItem.PerformClick()
                   ' The five rows are the two layers, the two cargo rows and the grid's empty new
                   ' row, so the cargo starts at row 2.
                   Assert.Equal(5, CARGO.dtgv1.RowCount)
                   ' Column 5, "0" here, is the per-load value that
                   ' TwistAddsEachLoadsHeelingMoment sets to 1 and 2.
                   Assert.Equal({"Hold1", "2000", "45", "30", "60", "0", "4"}, CARGO.dtgv1.Rows(2).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))
                   Assert.Equal("Hold2", CARGO.dtgv1(0, 3).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddInsertsAtTheCurrentRowAndDeleteRemovesIt()
        Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.dtgv1.CurrentCell = CARGO.dtgv1(0, 1)
                   CARGO.Addloadbtn.PerformClick()
                   Assert.Equal(4, CARGO.dtgv1.RowCount)
                   Assert.Null(CARGO.dtgv1(0, 1).Value)
                   Assert.Equal("Deck", CARGO.dtgv1(0, 2).Value)
                   CARGO.dtgv1.CurrentCell = CARGO.dtgv1(0, 0)
                   CARGO.DelLoadbtn.PerformClick()
                   Assert.Equal(3, CARGO.dtgv1.RowCount)
                   Assert.Null(CARGO.dtgv1(0, 0).Value)
                   ' After the insert the rows are Hull, empty, Deck and the new row. Deleting row
                   ' 0 leaves empty, Deck and the new row, so row 2 is now the grid's new row, and
                   ' deleting it changes nothing.
                   CARGO.dtgv1.CurrentCell = CARGO.dtgv1(0, 2)
                   CARGO.DelLoadbtn.PerformClick()
                   Assert.Equal(3, CARGO.dtgv1.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub ComputeGivesTheLoadingConditionAndStability()
        Computed()
        Ui.Run(Sub()
                   ' 1000 + 500 + 2000 + 1500 = 5000 t from the two layers and the two holds.
                   Assert.Equal(5000.0, Val(CARGO.disptxt.Text), 6)
                   Assert.Equal(5.2, Val(CARGO.KGtxt.Text), 6)
                   Assert.Equal(52.5, Val(CARGO.Lcgtxt.Text), 6)
                   ' Hydrostatics between the rows at drafts 2 and 3 (4100 t and 6150 t).
                   Assert.Equal(15.4473, Val(CARGO.KMtxt.Text), 3)
                   ' GM is KM less KG: 15.4473 - 5.2 = 10.2473.
                   Assert.Equal(10.2473, Val(CARGO.GMtxt.Text), 3)
                   Assert.Equal(2.4390, Val(CARGO.Cmtxt.Text), 3)
                   ' MTC = 5000 (KML 356.911 - 5.2) / (100 LWL), trim = 5000 (LCB 50 - 52.5) / MTC cm.
                   Assert.Equal(2.7944, Val(CARGO.Cprtxt.Text), 3)
                   Assert.Equal(2.0836, Val(CARGO.Cpptxt.Text), 3)
                   ' The trim is the difference of the two drafts above, 2.0836 - 2.7944 = -0.71,
                   ' shown with a sign and two integer digits.
                   Assert.Equal("-00.71", CARGO.TrimPPtxt.Text)
                   Assert.Equal(0.0, Val(CARGO.Heeltxt.Text), 6)
                   ' 11400 is the largest displacement in the hydrostatics less the loaded one:
                   ' 16400 - 5000.
                   Assert.Equal(11400.0, Val(CARGO.Avltxt.Text), 6)
                   ' GZ(30) = KN 8.9089 (interpolated) - 5.2 sin 30.
                   Dim gz As Double() = Ui.Field(Form1, "GZM")
                   ' GZM index 2 holds 10 degrees (see the heel test in RuleTests), so index k
                   ' holds 10 (k - 1) degrees and index 4 holds 30.
                   Assert.Equal(6.3089, gz(4), 3)
                   Assert.True(Waves.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' In these four cases the shear and bending peaks change with the method only. Twist changes
    ''' the balanced displacement on the wave, the forces chart's title and whether GZMtxt is
    ''' filled.
    ''' </summary>
    <Theory>
    <InlineData("differential", False, False, -2928.93, -76453.67, "On wave Displacement 5000.29", "ITERATIONS: 16", "Weights/Net Force")>
    <InlineData("iteration", False, False, -2906.86, -76441.43, "On wave Displacement 5000.30", "ITERATIONS: 7", "Weights/Net Force")>
    <InlineData("differential", True, True, -2928.93, -76453.67, "On wave Displacement 4999.51", "ITERATIONS: 16", "Torque/length")>
    <InlineData("iteration", True, False, -2906.86, -76441.43, "On wave Displacement 4999.48", "ITERATIONS: 9", "Torque/length")>
    Public Sub ComputeStressBalancesTheHullOnTheWave(method As String, twist As Boolean, dynamics As Boolean, shear As Double, bending As Double, onWave As String, iterations As String, forcesTitle As String)
        Computed()
        Assert.Empty(Stressed(method, twist, dynamics))
        Ui.Run(Sub()
                   Assert.Equal("COMPLETED", CARGO.Calstxt.Text)
                   Assert.Equal(shear, Val(CARGO.Sheartxt.Text), 2)
                   Assert.Equal("35", CARGO.ShearAt.Text)
                   Assert.Equal(bending, Val(CARGO.Bendtxt.Text), 2)
                   Assert.Equal("55", CARGO.Bendat.Text)
                   ' The bending curve is closed at zero at the last block (105 m).
                   Dim moments As Double() = Ui.Field(CARGO, "Flect")
                   Assert.Equal(0.0, moments(moments.Length - 2), 6)
                   ' The second phase, when there is one, leaves its balance on display.
                   Assert.Equal(onWave, CARGO.DespWtxt.Text)
                   Assert.Equal(iterations, CARGO.Itertxt.Text)
                   Assert.Equal(forcesTitle, CARGO.Chart3.Titles(0).Text)
                   Assert.Equal(twist, CARGO.GZMtxt.Text <> "")
               End Sub)
    End Sub

    <Fact>
    Public Sub FileSaveWritesStabilityStressAndCargo()
        Dim folder = Computed()
        Stressed("differential", False)
        ' Of the three saves the csv menu runs, only the stress save raises a message here. Its
        ' text carries the ".csv" that the menu wrote to extensionlbl before saving.
        Assert.Equal({"CARGO, STABILITY AND STRESS DATA SAVED" & vbNewLine & "as .csv files"},
                     Ui.Run(Sub() CARGO.CsvToolStripMenuItem.PerformClick()))
        Dim stability = IO.File.ReadAllLines(IO.Path.Combine(folder, "OUT_Stability.csv"))
        ' Decimals print with "." because CARGO_Load gave the UI thread's culture a "." decimal
        ' separator.
        Assert.Equal({"0;0;0", "10;1.81798069564416;0.158648744383437"}, stability.Take(2))
        Assert.Equal(5, stability.Length)
        Dim stress = IO.File.ReadAllLines(IO.Path.Combine(folder, "OUT_Stress.csv"))
        Assert.Equal("LCG;Desp;Net F;Shear;Bending;Torque;Torsion;Lat Force", stress(0))
        ' The twelve lines are the header and one line for each block from 1 to 11, as
        ' guardar_esfuerzos starts at index 1 and stops at UBound(BlockCG).
        Assert.Equal(12, stress.Length)
        ' With twist off, the torque, torsion and lateral force of the first block are written as
        ' 0.
        Assert.EndsWith(";0;0;0", stress(1))
        ' Only the cargo rows go to Cargo.csv; the hull and deck layers are not written back.
        Assert.Equal({"Hold1;2000;45;30;60;0;4", "Hold2;1500;65;50;80;0;6"}, IO.File.ReadAllLines(IO.Path.Combine(folder, "Cargo.csv")))
    End Sub

    <Fact>
    Public Sub CargoSaveWritesTheCargoGrid()
        Dim folder = Ui.LoadShip()
        Ui.Run(Sub()
                   CARGO.LoadToolStripMenuItem.PerformClick()
                   CARGO.dtgv1.CurrentCell = CARGO.dtgv1(0, 3)
                   CARGO.DelLoadbtn.PerformClick()
                   ' Column 5 of Hold1 is emptied, and the save writes it as nothing between two
                   ' separators.
                   CARGO.dtgv1(5, 2).Value = Nothing
                   CARGO.SaveToolStripMenuItem1.PerformClick()
               End Sub)
        ' Hold2 was deleted before saving, so one line is left.
        Assert.Equal({"Hold1;2000;45;30;60;;4"}, IO.File.ReadAllLines(IO.Path.Combine(folder, "Cargo.csv")))
    End Sub

    <Fact>
    Public Sub TabulatedOutputDataShowsTheGZAndStressTables()
        Computed()
        Stressed("differential", False)
        Ui.Run(Sub()
                   CARGO.TabulatedStabilityToolStripMenuItem.PerformClick()
                   Assert.True(TABLES.Visible)
                   Assert.Equal(5, TABLES.Dtgv1.RowCount)
                   Assert.Equal(30.0, TABLES.Dtgv1(0, 3).Value)
                   Assert.Equal(6.3089, TABLES.Dtgv1(1, 3).Value, 3)
                   ' One row for each block from 1 to 11, added by tabula_esfuerzos.
                   Assert.Equal(11, TABLES.dtgv2.RowCount)
                   Assert.Equal({"9.81", "40", "2.94", "40"}, {TABLES.Gzmaxlbl.Text, TABLES.Gzanglelbl.Text, TABLES.Dynmaxlbl.Text, TABLES.Dynanglelbl.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub MeshPropertiesShowsTheMeshSizes()
        Ui.LoadShip()
        ' The mesh panel is opened once from the menu and once from its button, and it is hidden
        ' after each, so the next pass starts from a hidden panel.
        For Each fromMenu In {True, False}
            Ui.Run(Sub()
                       If fromMenu Then CARGO.MeshPropertiesToolStripMenuItem.PerformClick() Else CARGO.Meshbtn.PerformClick()
                       Assert.True(CARGO.Panel6.Visible)
                       Assert.Equal({"100", "20", "10"}, {CARGO.Mlengthtxt.Text, CARGO.Mbeamtxt.Text, CARGO.Mheighttxt.Text})
                       CARGO.Hidebtn.PerformClick()
                       Assert.False(CARGO.Panel6.Visible)
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub ShipsParticularsHandsDesignTxtToNotepad()
        ' notepad.exe is here a link to touch, which creates the file it is handed. Mono drops the
        ' backslash of "folder\Design.txt" when it splits the arguments.
        Dim bin = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        ' A symbolic link named notepad.exe that runs touch is put in a fresh folder at the head
        ' of PATH, so the program's call to Notepad runs touch on the path it hands over.
        Process.Start("ln", "-s /usr/bin/touch " & IO.Path.Combine(bin, "notepad.exe")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim folder = Ui.LoadShip()
        Ui.Run(Sub() CARGO.Particularsbtn.PerformClick())
        Dim handed = folder & "Design.txt"
        ' A separate process writes the file, so the test polls for up to 50 x 100 ms = 5 s.
        For wait = 1 To 50
            If IO.File.Exists(handed) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(IO.File.Exists(handed))
    End Sub

    <Fact>
    Public Sub HelpAndAboutPdfsSitBesideTheProgram()
        ' Both PDFs must sit in the executable's own folder.
        Dim folder = IO.Path.GetDirectoryName(Application.ExecutablePath)
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "readme.pdf")))
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "About.pdf")))
    End Sub
End Class
