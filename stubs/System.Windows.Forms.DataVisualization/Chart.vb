' Stand-in for System.Windows.Forms.DataVisualization, whose Mono build throws
' NotImplementedException on ChartAreas.Add, Series.Add and Titles.Add. It holds only what the
' program's files call and draws what it holds: the chart areas one under the other, each with its
' titles, axes, dashed grid, the points of its series (Column as bars, Area as a filled outline),
' the points' axis labels and, when IsValueShownAsLabel, their values.
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartColorPalette
        Bright
        Fire
        Pastel
    End Enum

    Public Enum ChartDashStyle
        Dash
    End Enum

    Public Enum SeriesChartType
        Area
        Column
    End Enum

    Public Enum ChartValueType
        [Single]
    End Enum

    Public Enum LabelOutsidePlotAreaStyle
        No
    End Enum

    Public Class Grid
        Public Property LineColor As Color = Color.Gray
        Public Property LineDashStyle As ChartDashStyle
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
        ''' <summary>Text around a number format in braces, as "{0.0} kWh".</summary>
        Public Property Format As String = String.Empty
    End Class

    Public Class Axis
        Public Property IsMarginVisible As Boolean = True
        Public Property LineWidth As Integer = 1
        Public ReadOnly MajorGrid As New Grid
        Public ReadOnly LabelStyle As New LabelStyle
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly AxisX As New Axis
        Public ReadOnly AxisY As New Axis
    End Class

    Public Class SmartLabelStyle
        Public Property AllowOutsidePlotArea As LabelOutsidePlotAreaStyle
        Public Property CalloutBackColor As Color
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValue As Double
        Public Property AxisLabel As String = String.Empty
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)
        Friend Chart As Chart

        Public Sub AddXY(ByVal xValue As Double, ByVal yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValue = yValue})
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub

        Public Shadows Sub Clear()
            MyBase.Clear()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Font As Font = Control.DefaultFont
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean
        Public Property LabelBackColor As Color = Color.Transparent
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public ReadOnly SmartLabelStyle As New SmartLabelStyle
        Public ReadOnly Points As New DataPointCollection
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String = String.Empty
        Public Property Font As Font = Control.DefaultFont
        Public Property DockedToChartArea As String
        Public Property IsDockedInsideChartArea As Boolean
    End Class

    Public Class SeriesCollection
        Inherits List(Of Series)
        Private ReadOnly Owner As Chart

        Public Sub New(ByVal owner As Chart)
            Me.Owner = owner
        End Sub

        Public Shadows Sub Add(ByVal item As Series)
            MyBase.Add(item)
            item.Points.Chart = Owner
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly ChartAreas As New List(Of ChartArea)
        Public ReadOnly Series As SeriesCollection
        Public ReadOnly Titles As New List(Of Title)
        Public Property Palette As ChartColorPalette

        Public Sub New()
            Series = New SeriesCollection(Me)
            BackColor = Color.White
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function SeriesColor(ByVal index As Integer) As Color
            Dim colours As Color()
            Select Case Palette
                Case ChartColorPalette.Fire
                    colours = {Color.Gold, Color.Red, Color.DarkOrange}
                Case ChartColorPalette.Pastel
                    colours = {Color.SkyBlue, Color.LimeGreen, Color.MediumOrchid}
                Case Else
                    colours = {Color.Green, Color.Blue, Color.Purple}
            End Select
            Return colours(index Mod colours.Length)
        End Function

        ''' <summary>Writes a value through a format such as "{0.0} kWh"; no format gives the plain value.</summary>
        Friend Shared Function FormatValue(ByVal value As Double, ByVal format As String) As String
            Dim open As Integer = format.IndexOf("{"c)
            Dim close As Integer = format.IndexOf("}"c)
            If open < 0 OrElse close < open Then Return value.ToString()
            Return format.Substring(0, open) & value.ToString(format.Substring(open + 1, close - open - 1)) & format.Substring(close + 1)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Exit Sub
            Dim g As Graphics = e.Graphics
            Dim bandHeight As Integer = ClientSize.Height \ ChartAreas.Count
            For a As Integer = 0 To ChartAreas.Count - 1
                Dim area As ChartArea = ChartAreas(a)
                Dim top As Integer = a * bandHeight
                For Each t As Title In Titles
                    If t.DockedToChartArea = area.Name OrElse (t.DockedToChartArea = String.Empty AndAlso a = 0) Then
                        Dim size As SizeF = g.MeasureString(t.Text, t.Font)
                        g.DrawString(t.Text, t.Font, Brushes.Black, (ClientSize.Width - size.Width) / 2, top + 2)
                        top += CInt(size.Height) + 4
                    End If
                Next
                DrawArea(g, area, New Rectangle(60, top + 10, ClientSize.Width - 75, (a + 1) * bandHeight - top - 70))
            Next
        End Sub

        Private Sub DrawArea(ByVal g As Graphics, ByVal area As ChartArea, ByVal plot As Rectangle)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Exit Sub
            Dim inArea As New List(Of Series)
            For Each s As Series In Series
                If s.ChartArea = area.Name OrElse ChartAreas.Count = 1 Then inArea.Add(s)
            Next
            Dim maxY As Double = 0
            Dim count As Integer = 0
            For Each s As Series In inArea
                count = Math.Max(count, s.Points.Count)
                For Each p As DataPoint In s.Points
                    maxY = Math.Max(maxY, p.YValue)
                Next
            Next
            If maxY <= 0 Then maxY = 1
            ' Horizontal grid and the Y axis labels, five steps.
            Using gridPen As New Pen(area.AxisY.MajorGrid.LineColor) With {.DashStyle = DashStyle.Dash}
                For i As Integer = 0 To 5
                    Dim y As Single = plot.Bottom - CSng(plot.Height * i / 5)
                    g.DrawLine(gridPen, plot.Left, y, plot.Right, y)
                    Dim text As String = FormatValue(Math.Round(maxY * i / 5, 2), area.AxisY.LabelStyle.Format)
                    Dim size As SizeF = g.MeasureString(text, Font)
                    g.DrawString(text, Font, Brushes.Black, plot.Left - size.Width - 2, y - size.Height / 2)
                Next
            End Using
            If count > 0 Then
                Dim slot As Single = CSng(plot.Width / count)
                For n As Integer = 0 To inArea.Count - 1
                    Dim s As Series = inArea(n)
                    Using brush As New SolidBrush(Color.FromArgb(200, SeriesColor(Series.IndexOf(s))))
                        Dim outline As New List(Of PointF) From {New PointF(plot.Left + slot / 2, plot.Bottom)}
                        For i As Integer = 0 To s.Points.Count - 1
                            Dim p As DataPoint = s.Points(i)
                            Dim x As Single = plot.Left + slot * i + slot / 2
                            Dim y As Single = plot.Bottom - CSng(plot.Height * Math.Max(p.YValue, 0) / maxY)
                            If s.ChartType = SeriesChartType.Column Then
                                g.FillRectangle(brush, x - slot * 0.4F, y, slot * 0.8F, plot.Bottom - y)
                            End If
                            outline.Add(New PointF(x, y))
                            If s.IsValueShownAsLabel Then
                                Dim text As String = p.YValue.ToString()
                                Dim size As SizeF = g.MeasureString(text, s.Font)
                                g.DrawString(text, s.Font, Brushes.Black, x - size.Width / 2, y - size.Height)
                            End If
                            If n = 0 Then DrawAxisLabel(g, area, If(p.AxisLabel = String.Empty, p.XValue.ToString(), p.AxisLabel), x, plot.Bottom + 2)
                        Next
                        If s.ChartType = SeriesChartType.Area AndAlso s.Points.Count > 0 Then
                            outline.Add(New PointF(outline(outline.Count - 1).X, plot.Bottom))
                            g.FillPolygon(brush, outline.ToArray())
                        End If
                    End Using
                Next
            End If
            Using xPen As New Pen(Color.Black, area.AxisX.LineWidth), yPen As New Pen(Color.Black, area.AxisY.LineWidth)
                g.DrawLine(xPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                g.DrawLine(yPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using
        End Sub

        Private Sub DrawAxisLabel(ByVal g As Graphics, ByVal area As ChartArea, ByVal text As String, ByVal x As Single, ByVal y As Single)
            Dim size As SizeF = g.MeasureString(text, Font)
            Dim state As GraphicsState = g.Save()
            g.TranslateTransform(x, y)
            g.RotateTransform(area.AxisX.LabelStyle.Angle)
            If area.AxisX.LabelStyle.Angle = 0 Then
                g.DrawString(text, Font, Brushes.Black, -size.Width / 2, 0)
            Else
                g.DrawString(text, Font, Brushes.Black, -size.Width, 0)
            End If
            g.Restore(state)
        End Sub
    End Class

End Namespace
