' Writes the computed stress results to a delimited text file, fills a table grid with part of
' them, and lets menu items save them. Each menu handler first sets extensionlbl.Text and then
' calls the save routines, which read that label to name their files. guardar_esfuerzos and
' tabula_esfuerzos walk the same shared arrays (BlockCG, FuerzNet, Cort, Flect and others) over
' indexes 1 to UBound(BlockCG).
Partial Public Class CARGO
    Inherits System.Windows.Forms.Form

    'VARIABLES GENERALES

    Sub guardar_esfuerzos()

        ' A value of "0" in Calculolbl stops the save before any file is opened, so an existing
        ' output file is left as it is.
        If Calculolbl.Text = "0" Then
            MsgBox("No calculation done" & vbNewLine & "NOTHING TO SAVE")
            Exit Sub
        End If

        Dim LCGst As String
        Dim volst As String
        Dim Netst As String
        Dim Cortst As String
        Dim Flectst As String
        Dim Torsst As String
        Dim TorsTst As String
        Dim Pressst As String
        Dim linea As String
        Dim n As Integer
        Dim SepM, Rutain As String
        Rutain = PATHxtxt.Text
        SepM = Options.Sep2txt.Text
        ' For example, folder C:\run and extension ".csv" give C:\run\OUT_Stress.csv; the
        ' StreamWriter replaces any file already there.
        Dim outarchivo As String = Rutain & "\OUT_Stress" & extensionlbl.Text
        Dim filestr As New System.IO.StreamWriter(outarchivo)
        ' Index 0 is never written. Every other array read below needs at least n+1 elements.
        n = UBound(BlockCG)
        ' The header order must match the field order in the data line built in the loop.
        linea = "LCG" & SepM & "Desp" & SepM & "Net F" & SepM & "Shear" & SepM & "Bending" & SepM & "Torque" & SepM & "Torsion" & SepM & "Lat Force"
        filestr.WriteLine(linea)
        For i = 1 To n
            LCGst = BlockCG(i).ToString
            volst = vols(i).ToString
            Netst = FuerzNet(i).ToString
            Cortst = Cort(i).ToString
            Flectst = Flect(i).ToString
            Torsst = tors(i)
            TorsTst = torsT(i)
            Pressst = PressForce(i)
            linea = LCGst & SepM & volst & SepM & Netst & SepM & Cortst & SepM & Flectst & SepM & Torsst & SepM & TorsTst & SepM & Pressst
            filestr.WriteLine(linea)
        Next
        filestr.Close()
        MsgBox("CARGO, STABILITY AND STRESS DATA SAVED" & vbNewLine & "as " & extensionlbl.Text & " files")
    End Sub

    Sub tabula_esfuerzos()
        Dim LCGst As String
        Dim Netst As String
        Dim Cortst As String
        Dim Flectst As String
        Dim n As Integer
        n = UBound(BlockCG)
        ' Only four of the columns go to the grid, and rows are added to any that are already
        ' there.
        For i = 1 To n
            LCGst = BlockCG(i).ToString
            Netst = FuerzNet(i).ToString
            Cortst = Cort(i).ToString
            Flectst = Flect(i).ToString
            TABLES.dtgv2.Rows.Add(LCGst, Netst, Cortst, Flectst)
        Next
    End Sub

    Private Sub CsvToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles CsvToolStripMenuItem.Click
        ' The extension is set before the saves because they build their file names from this
        ' label.
        extensionlbl.Text = ".csv"
        Form1.guardar_estabilidad()
        guardar_esfuerzos()
        guardar_carga()
    End Sub

    Private Sub TxtToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles TxtToolStripMenuItem.Click
        extensionlbl.Text = ".txt"
        Form1.guardar_estabilidad()
        guardar_esfuerzos()
        guardar_carga()
    End Sub

    Private Sub SaveToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        ' Only the cargo data is saved here, always as .csv.
        extensionlbl.Text = ".csv"
        guardar_carga()
    End Sub

    Private Sub FilesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FilesToolStripMenuItem.Click

    End Sub
End Class
