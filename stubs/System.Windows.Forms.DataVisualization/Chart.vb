' Stand-in for System.Windows.Forms.DataVisualization.Charting.Chart (the framework's chart control):
' draws the first chart area's axes with their titles and labels, each enabled series as a line and
' a legend of the series shown in it, on screen and into SaveImage.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Public Class Chart
    Inherits Control
    Implements ISupportInitialize

    Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple}

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.White
        ChartAreas.Owner = Me
        Legends.Owner = Me
        Series.Owner = Me
    End Sub

    Public ReadOnly Property ChartAreas As New ChartAreaCollection
    Public ReadOnly Property Legends As New ChartCollection(Of Legend)
    Public ReadOnly Property Series As New ChartCollection(Of Series)
    ''' <summary>
    ''' Titles holds plain strings here and Draw never draws them, while in the library a chart
    ''' title is a Title object drawn on the chart.
    ''' </summary>
    Public ReadOnly Property Titles As New ChartCollection(Of String)

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    ''' <summary>Writes the chart as it is drawn on screen, at the control's size.</summary>
    Public Sub SaveImage(imageStream As Stream, format As ChartImageFormat)
        Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
            Using g = Graphics.FromImage(bmp)
                Draw(g)
            End Using
            ' The format argument is ignored here and JPEG is always written, unlike the library,
            ' whose SaveImage writes the format it is given.
            bmp.Save(imageStream, ImageFormat.Jpeg)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Draw(e.Graphics)
    End Sub

    Private Sub Draw(g As Graphics)
        g.Clear(BackColor)
        If ChartAreas.Count = 0 Then Return
        g.SmoothingMode = SmoothingMode.AntiAlias
        ' Only the first chart area is drawn here, and every enabled series goes into it whatever
        ' its ChartArea names, while the library lays out each of its areas and draws a series in
        ' the area the series names.
        Dim area = ChartAreas(0)
        Dim shown = Series.Where(Function(s) s.Enabled).ToList()
        Dim points = shown.SelectMany(AddressOf Drawable).ToList()

        ' Ranges: the axis's own bounds, else the data's, the y maximum rounded up to a tick
        Dim xMin = If(Double.IsNaN(area.AxisX.Minimum), If(points.Any(), points.Min(Function(p) p.XValue), 0), area.AxisX.Minimum)
        Dim xMax = If(Double.IsNaN(area.AxisX.Maximum), If(points.Any(), points.Max(Function(p) p.XValue), 1), area.AxisX.Maximum)
        If xMax <= xMin Then xMax = xMin + 1
        Dim yMin = If(Double.IsNaN(area.AxisY.Minimum), If(points.Any(), points.Min(Function(p) p.YValues(0)), 0), area.AxisY.Minimum)
        Dim yMax = If(Double.IsNaN(area.AxisY.Maximum), If(points.Any(), points.Max(Function(p) p.YValues(0)), yMin + 1), area.AxisY.Maximum)
        If yMax <= yMin Then yMax = yMin + 1
        If Double.IsNaN(area.AxisY.Maximum) Then
            Dim stepY = TickStep(yMin, yMax)
            yMax = Math.Ceiling(yMax / stepY - 0.000000001) * stepY
        End If

        Dim xTicks = If(area.AxisX.IntervalType = DateTimeIntervalType.Months, MonthTicks(xMin, xMax), Ticks(xMin, xMax))
        Dim yTicks = Ticks(yMin, yMax)
        Dim xLabels = xTicks.Select(Function(v) LabelText(area.AxisX, v)).ToList()
        Dim yLabels = yTicks.Select(Function(v) LabelText(area.AxisY, v)).ToList()

        ' Margins for the titles, labels and legend
        Dim yLabelWidth = yLabels.Select(Function(t) g.MeasureString(t, area.AxisY.LabelStyle.Font).Width).DefaultIfEmpty(0).Max()
        Dim xLabelSizes = xLabels.Select(Function(t) g.MeasureString(t, area.AxisX.LabelStyle.Font)).ToList()
        Dim xLabelHeight = xLabelSizes.Select(Function(s) If(area.AxisX.LabelStyle.Angle <> 0, s.Width, s.Height)).DefaultIfEmpty(0).Max()
        Dim xTitleHeight = If(area.AxisX.Title = "", 0, g.MeasureString(area.AxisX.Title, area.AxisX.TitleFont).Height)
        Dim yTitleHeight = If(area.AxisY.Title = "", 0, g.MeasureString(area.AxisY.Title, area.AxisY.TitleFont).Height)
        Dim inLegend = If(Legends.Count > 0, shown.Where(Function(s) s.IsVisibleInLegend).ToList(), New List(Of Series))
        Dim legendWidth = inLegend.Select(Function(s) g.MeasureString(s.Name, Font).Width + 45).DefaultIfEmpty(0).Max()

        Dim left = 10 + yTitleHeight + yLabelWidth + 5
        Dim bottom = 10 + xTitleHeight + xLabelHeight + 5
        Dim plot As New RectangleF(left, 15, Width - left - 15 - legendWidth, Height - 15 - bottom)
        If plot.Width < 10 OrElse plot.Height < 10 Then Return
        Dim px = Function(x As Double) CSng(plot.Left + (x - xMin) / (xMax - xMin) * plot.Width)
        Dim py = Function(y As Double) CSng(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height)

        ' Grid, axes and labels
        Using grid As New Pen(Color.Gainsboro), axisPen As New Pen(Color.Black)
            For i = 0 To yTicks.Count - 1
                Dim y = py(yTicks(i))
                g.DrawLine(grid, plot.Left, y, plot.Right, y)
                Dim size = g.MeasureString(yLabels(i), area.AxisY.LabelStyle.Font)
                g.DrawString(yLabels(i), area.AxisY.LabelStyle.Font, Brushes.Black, plot.Left - 5 - size.Width, y - size.Height / 2)
            Next
            For i = 0 To xTicks.Count - 1
                Dim x = px(xTicks(i))
                g.DrawLine(grid, x, plot.Top, x, plot.Bottom)
                If area.AxisX.LabelStyle.Angle <> 0 Then
                    DrawTurned(g, xLabels(i), area.AxisX.LabelStyle.Font, x - xLabelSizes(i).Height / 2, plot.Bottom + 5 + xLabelSizes(i).Width, area.AxisX.LabelStyle.Angle)
                Else
                    g.DrawString(xLabels(i), area.AxisX.LabelStyle.Font, Brushes.Black, x - xLabelSizes(i).Width / 2, plot.Bottom + 5)
                End If
            Next
            g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
        End Using
        If xTitleHeight > 0 Then
            Dim size = g.MeasureString(area.AxisX.Title, area.AxisX.TitleFont)
            g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, Brushes.Black, plot.Left + (plot.Width - size.Width) / 2, Height - 5 - size.Height)
        End If
        If yTitleHeight > 0 Then
            Dim size = g.MeasureString(area.AxisY.Title, area.AxisY.TitleFont)
            DrawTurned(g, area.AxisY.Title, area.AxisY.TitleFont, 5, plot.Top + (plot.Height + size.Width) / 2, -90)
        End If

        ' Series as lines
        g.SetClip(plot)
        For Each s In shown
            Dim line = Drawable(s).Select(Function(p) New PointF(px(p.XValue), py(p.YValues(0)))).ToArray()
            If line.Length > 1 Then
                Using pen As New Pen(SeriesColor(s), s.BorderWidth)
                    g.DrawLines(pen, line)
                End Using
            End If
        Next
        g.ResetClip()

        ' Legend
        Dim top = plot.Top
        For Each s In inLegend
            Using pen As New Pen(SeriesColor(s), s.BorderWidth)
                g.DrawLine(pen, plot.Right + 10, top + 8, plot.Right + 35, top + 8)
            End Using
            g.DrawString(s.Name, Font, Brushes.Black, plot.Right + 40, top)
            top += g.MeasureString(s.Name, Font).Height + 4
        Next
    End Sub

    Private Function SeriesColor(s As Series) As Color
        Return If(s.Color.IsEmpty, Palette(Series.IndexOf(s) Mod Palette.Length), s.Color)
    End Function

    ''' <summary>The series' points that have a place on the chart: no NaN or infinity.</summary>
    Private Shared Function Drawable(s As Series) As IEnumerable(Of DataPoint)
        Return s.Points.Where(Function(p) IsFinite(p.XValue) AndAlso IsFinite(p.YValues(0)))
    End Function

    Private Shared Function IsFinite(v As Double) As Boolean
        Return Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v)
    End Function

    Private Shared Sub DrawTurned(g As Graphics, text As String, font As Font, x As Single, y As Single, angle As Integer)
        Dim state = g.Save()
        g.TranslateTransform(x, y)
        g.RotateTransform(angle)
        g.DrawString(text, font, Brushes.Black, 0, 0)
        g.Restore(state)
    End Sub

    Private Shared Function LabelText(axis As Axis, v As Double) As String
        If axis.IntervalType = DateTimeIntervalType.Months Then
            Return Date.FromOADate(v).ToString(If(axis.LabelStyle.Format = "", "d", axis.LabelStyle.Format))
        End If
        Return v.ToString(If(axis.LabelStyle.Format = "", "G6", axis.LabelStyle.Format))
    End Function

    ''' <summary>1, 2 or 5 times a power of ten, giving about five intervals.</summary>
    Private Shared Function TickStep(min As Double, max As Double) As Double
        Dim raw = (max - min) / 5
        Dim magnitude = 10 ^ Math.Floor(Math.Log10(raw))
        Dim f = raw / magnitude
        Return magnitude * If(f < 1.5, 1, If(f < 3.5, 2, If(f < 7.5, 5, 10)))
    End Function

    Private Shared Function Ticks(min As Double, max As Double) As List(Of Double)
        Dim stepSize = TickStep(min, max)
        Dim list As New List(Of Double)
        For i = CLng(Math.Ceiling(min / stepSize - 0.000000001)) To CLng(Math.Floor(max / stepSize + 0.000000001))
            list.Add(i * stepSize)
        Next
        Return list
    End Function

    Private Shared Function MonthTicks(min As Double, max As Double) As List(Of Double)
        Dim list As New List(Of Double)
        Dim d = Date.FromOADate(min)
        d = New Date(d.Year, d.Month, 1)
        If d.ToOADate() < min Then d = d.AddMonths(1)
        While d.ToOADate() <= max
            list.Add(d.ToOADate())
            d = d.AddMonths(1)
        End While
        Return list
    End Function
End Class
