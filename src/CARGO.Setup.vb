' Prepares the CARGO form when it loads. The load handler sets a dot as the decimal separator for
' this thread, resets two counters and sizes the dtgv2 columns. It then adds the one row that
' later code reads back and sets up the series, colours and axis labels of Chart1 to Chart5.
' format_graficos is called once from the load handler. It sets label formats, fonts and fixed
' axis minima on a named chart area of Chart1.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports System.Globalization
Imports System.Math
Imports System.Threading

Partial Public Class CARGO
    Inherits System.Windows.Forms.Form

    Private Sub CARGO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The es-ES culture stays in use, but its decimal separator becomes a dot, so 3.25 prints
        ' as "3.25" rather than "3,25" on this thread.
        Dim myCulture As New System.Globalization.CultureInfo("es-ES")

        myCulture.NumberFormat.CurrencyDecimalSeparator = "."
        myCulture.NumberFormat.NumberDecimalSeparator = "."

        ' Only the current thread changes, and this is set before any grid or chart gets values,
        ' so everything shown afterwards uses the dot.
        Thread.CurrentThread.CurrentCulture = myCulture

        Panel6.Hide()
        ' cargado and az go back to 0 on every load of the form.
        cargado = 0
        az = 0

        ' This is the last column index, so the loop below visits indexes 0 to ColumnCount - 1.
        Dim columnas As Integer = dtgv2.ColumnCount - 1

        ' The line breaks put one letter per line, so the captions read top to bottom on tall,
        ' narrow buttons.
        Addloadbtn.Text = "A" & vbNewLine & "D" & vbNewLine & "D"
        DelLoadbtn.Text = "D" & vbNewLine & "E" & vbNewLine & "L" & vbNewLine & "E" & vbNewLine & "T" & vbNewLine & "E"


        For i = 0 To columnas
            ' Every column is 68 pixels wide. If the grid has no columns, the
            ' loop above runs zero times.
            dtgv2.Columns(i).Width = 68
        Next
        ' Row 0 holds the interpolated hydrostatics that find_hydrost writes and the
        ' computations read back; a value set in the new-row placeholder would be lost.
        dtgv2.Rows.Add()

        ' ChartArea1 is given a Y minimum of -0.5 and an X minimum of 0.
        format_graficos("ChartArea1", -0.5, 0)
        estilo_graficos("GZ", Color.Blue)
        estilo_graficos("DN", Color.Red)

        ' With "##.##", labels show at most two decimals and drop a leading zero, so 1.5 shows as
        ' "1.5" and 0.25 as ".25".
        Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "##.##"
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "##.##"

        Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)
        Chart1.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)

        dtgv1.RowsDefaultCellStyle.BackColor = Color.White
        dtgv1.AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue

        ' Chart2 gets two spline series of width 2, told apart only by colour, blue and
        ' yellow-green.
        Chart2.Series.Add("BJ")
        Chart2.Series("BJ").BorderWidth = 2
        Chart2.Series("BJ").ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Chart2.Series("BJ").Color = Color.Blue
        Chart2.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)
        Chart2.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)
        Chart2.Series.Add("BJ2")
        Chart2.Series("BJ2").BorderWidth = 2
        Chart2.Series("BJ2").ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Chart2.Series("BJ2").Color = Color.YellowGreen

        ' In Chart3, PPr is drawn as a step line and TOR and FZnet as filled spline areas.
        Chart3.Series.Add("PPr")

        Chart3.Series.Add("TOR")

        Chart3.Series("PPr").BorderWidth = 3
        Chart3.Series("PPr").Color = Color.Blue

        Chart3.Series("PPr").ChartType = DataVisualization.Charting.SeriesChartType.StepLine

        Chart3.Series("TOR").ChartType = DataVisualization.Charting.SeriesChartType.SplineArea
        Chart3.Series("TOR").BorderWidth = 3
        Chart3.Series("TOR").Color = Color.Green

        Chart3.Series.Add("FZnet")
        Chart3.Series("FZnet").Color = Color.Red

        Chart3.Series("FZnet").ChartType = DataVisualization.Charting.SeriesChartType.SplineArea

        Chart3.ChartAreas(0).AxisX.LabelStyle.Format = "##.##"

        Chart3.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)
        Chart3.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)

        ' Chart4 gets two red spline series of width 2, Cort and Shear_torque.
        Chart4.Series.Add("Cort")
        Chart4.Series.Add("Shear_torque")
        Chart4.Series("Cort").BorderWidth = 2
        Chart4.Series("Cort").ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Chart4.Series("Cort").Color = Color.Red

        Chart4.ChartAreas(0).AxisX.LabelStyle.Format = "##.##"
        Chart4.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)
        Chart4.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)

        Chart4.Series("Shear_torque").BorderWidth = 2
        Chart4.Series("Shear_torque").ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Chart4.Series("Shear_torque").Color = Color.Red

        ' Chart5 gets two blue spline series of width 2, Flect and Side_press.
        Chart5.Series.Add("Flect")
        Chart5.Series("Flect").BorderWidth = 2
        Chart5.Series("Flect").ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Chart5.Series("Flect").Color = Color.Blue

        Chart5.Series.Add("Side_press")
        Chart5.Series("Side_press").BorderWidth = 2
        Chart5.Series("Side_press").ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Chart5.Series("Side_press").Color = Color.Blue

        Chart5.ChartAreas(0).AxisX.LabelStyle.Format = "##.##"

        Chart5.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)
        Chart5.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' The parameters have no declared type, so they are Object, and each one is converted when it
    ''' is assigned to a chart property.
    ''' </summary>
    Sub format_graficos(ByVal nombre, ByVal Ymin, ByVal Xmin)

        Chart1.ChartAreas(nombre).AxisX.LabelStyle.Format = "##.##"
        Chart1.ChartAreas(nombre).AxisX.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)
        Chart1.ChartAreas(nombre).AxisY.LabelStyle.Font = New Font("Arial", 6, FontStyle.Regular)

        ' Once a minimum is fixed, that axis no longer picks its lower bound automatically, but
        ' its maximum still adjusts.
        Chart1.ChartAreas(nombre).AxisY.Minimum = Ymin
        Chart1.ChartAreas(nombre).AxisX.Minimum = Xmin

    End Sub

End Class
