' Stand-in for System.Windows.Forms.DataVisualization.Charting (the Chart control). Mono ships that assembly
' with every member throwing NotImplementedException, so this is source compiled into the program that uses
' it: its types win over the framework's. It holds the chart areas, axes and series the code sets, and draws
' the points of each series plainly (a point or a column per value) between the axis bounds.

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        Column = 10
    End Enum

    Public Enum ChartColorPalette
        None = 0
        Bright = 1
    End Enum

    Public Class LabelStyle
        Public Property Format As String = ""
        Public Property Angle As Integer
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As Font = SystemFonts.DefaultFont
        ' NaN: the bound follows the data.
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public ReadOnly Property LabelStyle As New LabelStyle()
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of DataPoint)

        Public Function AddXY(ByVal xValue As Double, ByVal ParamArray yValue As Double()) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = yValue})
            Return Count - 1
        End Function

        ' A text X value (a category, such as TIPU P5_32A's range labels) becomes the point's axis label,
        ' and the point takes the next place on the axis.
        Public Function AddXY(ByVal xValue As Object, ByVal ParamArray yValue As Object()) As Integer
            Dim values = Array.ConvertAll(yValue, Function(v) CDbl(v))
            If TypeOf xValue Is String Then
                Add(New DataPoint With {.XValue = Count + 1, .YValues = values, .AxisLabel = CStr(xValue)})
            Else
                Add(New DataPoint With {.XValue = CDbl(xValue), .YValues = values})
            End If
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property CustomProperties As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Color As Color = Color.SteelBlue
        Public ReadOnly Property Points As New DataPointCollection()
    End Class

    Public Class ChartAreaCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of Legend)
    End Class

    Public Class SeriesCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of Series)

        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartAreaCollection()
        Public ReadOnly Property Legends As New LegendCollection()
        Public ReadOnly Property Series As New SeriesCollection()
        Public Property Palette As ChartColorPalette

        Public Sub New()
            DoubleBuffered = True
            ' The chart takes a see-through back colour (TIPU P5_32A sets one with alpha 100).
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim area = ChartAreas(0)
            Dim plot As New Rectangle(40, 10, Math.Max(1, Width - 50), Math.Max(1, Height - 40))
            If Not area.BackColor.IsEmpty AndAlso area.BackColor.A > 0 Then
                Using b As New SolidBrush(area.BackColor)
                    e.Graphics.FillRectangle(b, plot)
                End Using
            End If
            e.Graphics.DrawRectangle(Pens.Black, plot)
            Dim points = Series.SelectMany(Function(s) s.Points).ToList()
            If points.Count = 0 Then Return
            Dim minX = Bound(area.AxisX.Minimum, points.Min(Function(p) p.XValue))
            Dim maxX = Bound(area.AxisX.Maximum, points.Max(Function(p) p.XValue))
            Dim minY = Bound(area.AxisY.Minimum, Math.Min(0, points.Min(Function(p) p.YValues(0))))
            Dim maxY = Bound(area.AxisY.Maximum, points.Max(Function(p) p.YValues(0)))
            For Each s In Series
                Using b As New SolidBrush(s.Color)
                    For Each p In s.Points
                        Dim x = plot.Left + CSng(Scale(p.XValue, minX, maxX) * plot.Width)
                        Dim y = plot.Bottom - CSng(Scale(p.YValues(0), minY, maxY) * plot.Height)
                        If s.ChartType = SeriesChartType.Column Then
                            e.Graphics.FillRectangle(b, x - 3, y, 6, plot.Bottom - y)
                        Else
                            e.Graphics.FillRectangle(b, x - 2, y - 2, 4, 4)
                        End If
                    Next
                End Using
            Next
            e.Graphics.DrawString(area.AxisX.Title, area.AxisX.TitleFont, Brushes.Black, plot.Left, plot.Bottom + 8)
            e.Graphics.DrawString(area.AxisY.Title, area.AxisY.TitleFont, Brushes.Black, 2, 0)
        End Sub

        Private Shared Function Bound(ByVal axisValue As Double, ByVal dataValue As Double) As Double
            Return If(Double.IsNaN(axisValue), dataValue, axisValue)
        End Function

        ' The share of the axis range at which the value lies, 0 to 1 inside the bounds.
        Private Shared Function Scale(ByVal value As Double, ByVal min As Double, ByVal max As Double) As Double
            If max <= min Then Return 0.5
            Return (value - min) / (max - min)
        End Function
    End Class
End Namespace
