' Stand-in for System.Windows.Forms.DataVisualization.Charting, which Mono does not implement.
' It holds only the members the program calls; the drawing is handed on to ZedGraph: each
' series' points are drawn as a curve in its colour, under the chart's titles, with the axis
' minimum and maximum the program sets.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Spline
        StepLine
        SplineArea
    End Enum

    Public Enum ChartImageAlignmentStyle
        Center
    End Enum

    Public Enum ChartDashStyle
        Solid
    End Enum

    Public Class Chart
        Inherits ZedGraph.ZedGraphControl
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartElementCollection(Of ChartArea)(Me)
        Public ReadOnly Property Series As New SeriesCollection(Me)
        Public ReadOnly Property Titles As New TitleCollection(Me)
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property BackSecondaryColor As Color
        Public Property BorderlineColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' The ZedGraph pane is rebuilt from the chart's elements before each paint.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim pane = GraphPane
            pane.Title.Text = String.Join(vbNewLine, Titles.Select(Function(t) t.Text))
            pane.Legend.IsVisible = False
            pane.XAxis.Title.IsVisible = False
            pane.YAxis.Title.IsVisible = False
            pane.CurveList.Clear()
            For Each s In Series
                Dim curve = pane.AddCurve(s.Name, s.Points.List, s.Color, ZedGraph.SymbolType.None)
                curve.Line.Width = s.BorderWidth
                curve.Line.IsSmooth = s.ChartType <> SeriesChartType.StepLine
                If s.ChartType = SeriesChartType.StepLine Then curve.Line.StepType = ZedGraph.StepType.ForwardStep
                If s.ChartType = SeriesChartType.SplineArea Then curve.Line.Fill = New ZedGraph.Fill(s.Color)
            Next
            If ChartAreas.Count > 0 Then
                ChartAreas(0).AxisX.ApplyTo(pane.XAxis.Scale)
                ChartAreas(0).AxisY.ApplyTo(pane.YAxis.Scale)
            End If
            AxisChange()
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public MustInherit Class ChartNamedElement
        Public Property Name As String
        Friend Owner As Chart

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ChartElementCollection(Of T As ChartNamedElement)
        Inherits ObjectModel.Collection(Of T)

        Private ReadOnly Owner As Chart

        Friend Sub New(owner As Chart)
            Me.Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                ' A name with no matching element makes First throw InvalidOperationException in
                ' this stub, whereas the library's indexer by name throws ArgumentException.
                Return Me.First(Function(e) e.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Owner = Owner
            MyBase.InsertItem(index, item)
            Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub

        ''' <summary>
        ''' This stub makes no check for an existing name, so a duplicate is added and lookups by
        ''' name return the first. The library throws ArgumentException on a duplicate series name.
        ''' </summary>
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function
    End Class

    Public Class TitleCollection
        Inherits ChartElementCollection(Of Title)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub

        Public Overloads Function Add(text As String) As Title
            Dim t As New Title With {.Text = text}
            Add(t)
            Return t
        End Function
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public ReadOnly Property AxisX As New Axis(Me)
        Public ReadOnly Property AxisY As New Axis(Me)
    End Class

    Public Class Axis
        Private ReadOnly Area As ChartArea
        Private min As Double = Double.NaN
        Private max As Double = Double.NaN

        Friend Sub New(area As ChartArea)
            Me.Area = area
        End Sub

        Public ReadOnly Property LabelStyle As New LabelStyle

        ' NaN leaves the bound to follow the data.
        Public Property Minimum As Double
            Get
                Return min
            End Get
            Set(value As Double)
                min = value
                Area.Changed()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return max
            End Get
            Set(value As Double)
                max = value
                Area.Changed()
            End Set
        End Property

        Friend Sub ApplyTo(scale As ZedGraph.Scale)
            scale.MinAuto = Double.IsNaN(min)
            If Not scale.MinAuto Then scale.Min = min
            scale.MaxAuto = Double.IsNaN(max)
            If Not scale.MaxAuto Then scale.Max = max
            If LabelStyle.Format IsNot Nothing Then scale.Format = LabelStyle.Format
            If LabelStyle.Font IsNot Nothing Then scale.FontSpec.Size = LabelStyle.Font.SizeInPoints
        End Sub
    End Class

    Public Class LabelStyle
        Public Property Format As String
        Public Property Font As Font
    End Class

    Public Class Title
        Inherits ChartNamedElement

        Public Property Text As String
        Public Property Font As Font
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public ReadOnly Property Points As New DataPointCollection(Me)
        ''' <summary>
        ''' A new series defaults to Spline here, the enum's first member, while in the library it
        ''' defaults to Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
    End Class

    Public Class DataPointCollection
        Private ReadOnly Owner As Series
        Friend ReadOnly List As New ZedGraph.PointPairList

        Friend Sub New(owner As Series)
            Me.Owner = owner
        End Sub

        Public Sub AddXY(x As Double, y As Double)
            List.Add(x, y)
            Owner.Changed()
        End Sub

        Public Sub Clear()
            List.Clear()
            Owner.Changed()
        End Sub
    End Class

    Public Class BorderSkin
        Public Property BackImageAlignment As ChartImageAlignmentStyle
        Public Property BackSecondaryColor As Color
        Public Property BorderDashStyle As ChartDashStyle
    End Class

End Namespace
