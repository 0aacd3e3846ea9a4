' Stand-in for the chart control of System.Windows.Forms.DataVisualization, which Mono ships as
' a shell that throws. A plain control with only the members the program calls: it keeps each
' series' points and draws them as lines (markers alone for the Point chart type).
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point
        Line
        Spline
    End Enum

    Public Enum MarkerStyle
        None
        Circle
        Diamond
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum TextOrientation
        Auto
        Rotated270
    End Enum

    Public Class NamedCollection(Of T As NamedElement)
        Inherits List(Of T)
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                ' A name that matches no element gives Nothing in this stub, unlike the library's
                ' named collections, which throw an ArgumentException.
                Return Find(Function(x) x.Name = name)
            End Get
        End Property
    End Class

    Public Class NamedElement
        Public Property Name As String
    End Class

    Public Class Title
        Inherits NamedElement
        Public Property Text As String = ""
    End Class

    Public Class Legend
        Inherits NamedElement
        Public Property Alignment As StringAlignment
        Public Property IsDockedInsideChartArea As Boolean
        Public Property Docking As Docking
    End Class

    Public Class Grid
        Public Property Interval As Double
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property MaximumAutoSize As Single
        Public Property LineWidth As Integer
        Public Property LineColor As Color
        Public Property IsLabelAutoFit As Boolean
        Public Property TitleAlignment As StringAlignment
        Public Property TextOrientation As TextOrientation
        Public Property IsMarginVisible As Boolean
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
    End Class

    Public Class ChartArea
        Inherits NamedElement
        Public Property IsSameFontSizeForAllAxes As Boolean
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)
        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal yValues As IEnumerable)
            Clear()
            Dim ys As New List(Of Double)
            For Each y In yValues
                ys.Add(CDbl(y))
            Next
            Dim i As Integer = 0
            For Each x In xValue
                Add(New DataPoint With {.XValue = CDbl(x), .YValues = {ys(i)}})
                i += 1
            Next
        End Sub
    End Class

    Public Class Series
        Inherits NamedElement
        Private ReadOnly custom As New Dictionary(Of String, String)
        Public Property ChartArea As String
        Public Property Legend As String
        Public ReadOnly Property Points As New DataPointCollection
        Public Property IsValueShownAsLabel As Boolean
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerColor As Color = Color.Black
        Public Property MarkerSize As Integer = 5
        Public Property IsVisibleInLegend As Boolean = True
        Public Property LegendText As String = ""
        ''' <summary>
        ''' A new series is drawn as a line in this stub, while the library's default chart type is
        ''' Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Default Public Property Item(ByVal name As String) As String
            Get
                Return If(custom.ContainsKey(name), custom(name), "")
            End Get
            Set(ByVal value As String)
                custom(name) = value
            End Set
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Series As New NamedCollection(Of Series)
        Public ReadOnly Property Titles As New NamedCollection(Of Title)

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Painting here ignores legend docking, axis line and grid settings, 3D style and label
        ''' flags; the library's chart honours them.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim plot As New Rectangle(60, 30, Width - 80, Height - 90)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            If Titles.Count > 0 Then g.DrawString(Titles(0).Text, Font, Brushes.Black, plot.Left, 5)
            Dim minX, maxX, maxY As Double
            minX = Double.MaxValue : maxX = Double.MinValue : maxY = 0
            For Each s In Series
                For Each p In s.Points
                    minX = Math.Min(minX, p.XValue) : maxX = Math.Max(maxX, p.XValue) : maxY = Math.Max(maxY, p.YValues(0))
                Next
            Next
            g.DrawRectangle(Pens.Gray, plot)
            If ChartAreas.Count > 0 Then
                g.DrawString(ChartAreas(0).AxisX.Title, Font, Brushes.Black, plot.Left, plot.Bottom + 5)
                g.DrawString(ChartAreas(0).AxisY.Title, Font, Brushes.Black, 2, 12)
            End If
            If maxX <= minX OrElse maxY <= 0 Then Return
            g.DrawString(maxY.ToString("0"), Font, Brushes.Black, 2, plot.Top)
            Dim legendX As Integer = plot.Left
            For Each s In Series
                Dim pts As New List(Of PointF)
                For Each p In s.Points
                    pts.Add(New PointF(CSng(plot.Left + (p.XValue - minX) / (maxX - minX) * plot.Width), CSng(plot.Bottom - p.YValues(0) / maxY * plot.Height)))
                Next
                Using pen As New Pen(s.MarkerColor, 2)
                    If s.ChartType <> SeriesChartType.Point AndAlso pts.Count > 1 Then g.DrawLines(pen, pts.ToArray())
                    For Each pt In pts
                        ' Markers are filled as circles for every series, even when MarkerStyle is
                        ' None; the library draws no markers for None.
                        g.FillEllipse(New SolidBrush(s.MarkerColor), pt.X - s.MarkerSize, pt.Y - s.MarkerSize, s.MarkerSize * 2, s.MarkerSize * 2)
                    Next
                End Using
                If s.IsVisibleInLegend AndAlso s.Points.Count > 0 Then
                    g.DrawString(s.LegendText, Font, New SolidBrush(s.MarkerColor), legendX, Height - 20)
                    legendX += 150
                End If
            Next
        End Sub
    End Class

End Namespace
