' Stand-in for System.Windows.Forms.DataVisualization.Charting (the chart control): Mono's copy throws
' NotImplementedException in Chart.BeginInit, so no form holding a chart could be built. Only the types and
' members the profile screens and the report use; the charts are drawn with Windows Forms / GDI+ (column
' series, axis labels from DataPoint.AxisLabel, point and series colours, AxisX.Interval and
' LabelStyle.Angle, a legend docked right). The 3D settings are kept but the charts are drawn flat.
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
    End Enum

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property IsClustered As Boolean
        Public Property Rotation As Integer
        Public Property Inclination As Integer
    End Class

    Public Class LabelStyle
        ' Degrees, -90..90; negative turns the text so it reads upwards.
        Public Property Angle As Integer
    End Class

    Public Class Axis
        ' 0 picks a step so the labels do not overlap; otherwise every Interval-th category is labelled.
        Public Property Interval As Double
        Public Property LabelStyle As New LabelStyle
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property Area3DStyle As New ChartArea3DStyle
        Public Property AxisX As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Enabled As Boolean = True
    End Class

    Public Class DataPoint
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
        Public Property Color As Color = Color.Empty
    End Class

    Public Class DataPointCollection
        Friend ReadOnly List As New List(Of DataPoint)

        Public Function Add(ParamArray y As Double()) As DataPoint
            Dim p As New DataPoint
            If y IsNot Nothing AndAlso y.Length > 0 Then p.YValues = CType(y.Clone(), Double())
            List.Add(p)
            Return p
        End Function

        Public Sub Clear()
            List.Clear()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As DataPoint
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property Color As Color = Color.Empty
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Enabled As Boolean = True
        Public ReadOnly Property Points As New DataPointCollection

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>Chart.ChartAreas / Legends / Series: a list whose changes repaint the chart. An entry that is
    ''' not Enabled, or set to Nothing, is left out of the picture.</summary>
    Public Class ChartElementCollection(Of T As Class)
        Friend ReadOnly List As New List(Of T)
        Private ReadOnly mOwner As Chart

        Friend Sub New(owner As Chart)
            mOwner = owner
        End Sub

        Public Sub Add(item As T)
            List.Add(item)
            mOwner.Invalidate()
        End Sub

        Default Public Property Item(index As Integer) As T
            Get
                Return List(index)
            End Get
            Set(value As T)
                List(index) = value
                mOwner.Invalidate()
            End Set
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' Colours for series that set none.
        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod}
        Private Const Pad As Integer = 6, Tick As Integer = 4
        Private ReadOnly mFont As New Font("Microsoft Sans Serif", 8.0!)
        Private mInitializing As Boolean

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As ChartElementCollection(Of Charting.Series)

        Public Sub New()
            ChartAreas = New ChartElementCollection(Of ChartArea)(Me)
            Legends = New ChartElementCollection(Of Legend)(Me)
            Series = New ChartElementCollection(Of Charting.Series)(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInitializing = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not mInitializing Then DrawChart(e.Graphics, ClientRectangle)
        End Sub

        Private Shared Function SeriesColor(s As Charting.Series, index As Integer) As Color
            If s.Color <> Color.Empty Then Return s.Color
            Return Palette(index Mod Palette.Length)
        End Function

        ' Step of about five parts over range, rounded to 1, 2 or 5 times a power of ten.
        Private Shared Function NiceStep(range As Double) As Double
            Dim raw As Double = range / 5
            Dim mag As Double = 10 ^ Math.Floor(Math.Log10(raw))
            Dim f As Double = raw / mag
            If f <= 1 Then
                f = 1
            ElseIf f <= 2 Then
                f = 2
            ElseIf f <= 5 Then
                f = 5
            Else
                f = 10
            End If
            Return f * mag
        End Function

        Private Sub DrawChart(g As Graphics, bounds As Rectangle)
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, bounds)
            End Using
            If ChartAreas.List.Count = 0 OrElse ChartAreas.List(0) Is Nothing Then Exit Sub
            Dim area As ChartArea = ChartAreas.List(0)
            g.SmoothingMode = Drawing2D.SmoothingMode.None
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit

            ' The series of this area (an empty ChartArea name means the first area), with their colours.
            Dim drawn As New List(Of Charting.Series), colours As New List(Of Color)
            For Each s As Charting.Series In Series.List
                If s IsNot Nothing AndAlso s.Enabled AndAlso (s.ChartArea = "" OrElse s.ChartArea = area.Name) Then
                    colours.Add(SeriesColor(s, Series.List.IndexOf(s)))
                    drawn.Add(s)
                End If
            Next

            Dim plotArea As Rectangle = Rectangle.Inflate(bounds, -Pad, -Pad)

            ' Legend, docked right: the series naming it (or naming none), each by LegendText or Name.
            If Legends.List.Count > 0 AndAlso Legends.List(0) IsNot Nothing AndAlso Legends.List(0).Enabled Then
                Dim leg As Legend = Legends.List(0)
                Dim entries As New List(Of Integer)
                For k As Integer = 0 To drawn.Count - 1
                    If drawn(k).Legend = "" OrElse drawn(k).Legend = leg.Name Then entries.Add(k)
                Next
                If entries.Count > 0 Then
                    Dim rowH As Integer = mFont.Height + 4, textW As Single = 0
                    For Each k As Integer In entries
                        textW = Math.Max(textW, g.MeasureString(LegendName(drawn(k)), mFont).Width)
                    Next
                    Dim legW As Integer = 4 + 20 + 4 + CInt(Math.Ceiling(textW)) + 4
                    Dim legRect As New Rectangle(plotArea.Right - legW, plotArea.Top, legW, entries.Count * rowH + 4)
                    Dim y As Integer = legRect.Top + 2
                    For Each k As Integer In entries
                        Using b As New SolidBrush(colours(k))
                            g.FillRectangle(b, legRect.Left + 4, y + (rowH - 10) \ 2, 20, 10)
                        End Using
                        g.DrawString(LegendName(drawn(k)), mFont, Brushes.Black, legRect.Left + 28, y + (rowH - mFont.Height) \ 2)
                        y += rowH
                    Next
                    plotArea.Width -= legW + Pad
                End If
            End If

            ' Categories 1..n along X, n being the longest series; the Y scale from 0 (or a lower value) to
            ' a rounded maximum.
            Dim n As Integer = 0, lo As Double = 0, hi As Double = 0
            For Each s As Charting.Series In drawn
                n = Math.Max(n, s.Points.List.Count)
                For Each p As DataPoint In s.Points.List
                    lo = Math.Min(lo, p.YValues(0)) : hi = Math.Max(hi, p.YValues(0))
                Next
            Next
            If hi <= lo Then hi = lo + 1
            Dim yStep As Double = NiceStep(hi - lo)
            lo = Math.Floor(lo / yStep) * yStep
            hi = Math.Ceiling(hi / yStep) * yStep
            Dim yTicks As Integer = CInt(Math.Round((hi - lo) / yStep))

            Dim yLabelW As Single = 0
            For t As Integer = 0 To yTicks
                yLabelW = Math.Max(yLabelW, g.MeasureString(YText(lo + t * yStep), mFont).Width)
            Next

            ' X labels: the point's AxisLabel (any series), else the category number; every step-th shown.
            Dim labels(n) As String
            Dim maxW As Single = 0, maxH As Single = 0
            For i As Integer = 1 To n
                labels(i) = CStr(i)
                For Each s As Charting.Series In drawn
                    If i <= s.Points.List.Count AndAlso s.Points.List(i - 1).AxisLabel <> "" Then labels(i) = s.Points.List(i - 1).AxisLabel : Exit For
                Next
                Dim sz As SizeF = g.MeasureString(labels(i), mFont)
                maxW = Math.Max(maxW, sz.Width) : maxH = Math.Max(maxH, sz.Height)
            Next
            Dim angle As Double = area.AxisX.LabelStyle.Angle * Math.PI / 180
            Dim labelAcross As Single = CSng(Math.Abs(maxW * Math.Cos(angle)) + Math.Abs(maxH * Math.Sin(angle)))
            Dim labelDown As Single = CSng(Math.Abs(maxW * Math.Sin(angle)) + Math.Abs(maxH * Math.Cos(angle)))

            Dim plot As Rectangle = Rectangle.FromLTRB(plotArea.Left + CInt(yLabelW) + Tick + 2, plotArea.Top + mFont.Height \ 2, _
                                                      plotArea.Right - Pad, plotArea.Bottom - CInt(labelDown) - Tick - 2)
            If plot.Width < 10 OrElse plot.Height < 10 Then Exit Sub

            Dim yPix = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)
            Dim slot As Single = plot.Width / CSng(n + 1)
            Dim labelStep As Integer
            If area.AxisX.Interval > 0 Then
                labelStep = Math.Max(1, CInt(area.AxisX.Interval))
            Else
                labelStep = Math.Max(1, CInt(Math.Ceiling((labelAcross + 2) / slot)))
            End If

            ' Grid and Y labels.
            Using gridPen As New Pen(Color.Gainsboro)
                For t As Integer = 0 To yTicks
                    Dim v As Double = lo + t * yStep, y As Single = yPix(v)
                    If t > 0 Then g.DrawLine(gridPen, plot.Left, y, plot.Right, y)
                    g.DrawLine(Pens.Black, plot.Left - Tick, y, plot.Left, y)
                    Dim sz As SizeF = g.MeasureString(YText(v), mFont)
                    g.DrawString(YText(v), mFont, Brushes.Black, plot.Left - Tick - 1 - sz.Width, y - sz.Height / 2)
                Next
            End Using

            ' Columns: the series of a category side by side in 0.8 of its slot, each point in its own colour
            ' or its series' colour.
            If drawn.Count > 0 AndAlso n > 0 Then
                Dim colW As Single = slot * 0.8! / drawn.Count
                Dim baseY As Single = yPix(Math.Max(lo, 0))
                For k As Integer = 0 To drawn.Count - 1
                    For i As Integer = 1 To drawn(k).Points.List.Count
                        Dim p As DataPoint = drawn(k).Points.List(i - 1)
                        Dim x As Single = plot.Left + i * slot - slot * 0.4! + k * colW
                        Dim y As Single = yPix(p.YValues(0))
                        Using b As New SolidBrush(If(p.Color <> Color.Empty, p.Color, colours(k)))
                            g.FillRectangle(b, x, Math.Min(y, baseY), Math.Max(colW - 1, 1), Math.Abs(baseY - y))
                        End Using
                    Next
                Next
            End If

            ' Axes, X ticks and the X labels, turned by LabelStyle.Angle (a negative angle reads upwards and
            ' ends at the tick, a positive one starts there).
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            Using fmt As New StringFormat
                fmt.LineAlignment = StringAlignment.Center
                If area.AxisX.LabelStyle.Angle < 0 Then
                    fmt.Alignment = StringAlignment.Far
                ElseIf area.AxisX.LabelStyle.Angle > 0 Then
                    fmt.Alignment = StringAlignment.Near
                Else
                    fmt.Alignment = StringAlignment.Center
                    fmt.LineAlignment = StringAlignment.Near
                End If
                For i As Integer = 1 To n Step labelStep
                    Dim x As Single = plot.Left + i * slot
                    g.DrawLine(Pens.Black, x, plot.Bottom, x, plot.Bottom + Tick)
                    Dim state = g.Save()
                    g.TranslateTransform(x, plot.Bottom + Tick + 2)
                    g.RotateTransform(area.AxisX.LabelStyle.Angle)
                    g.DrawString(labels(i), mFont, Brushes.Black, 0, 0, fmt)
                    g.Restore(state)
                Next
            End Using
        End Sub

        Private Shared Function LegendName(s As Charting.Series) As String
            Return If(s.LegendText <> "", s.LegendText, s.Name)
        End Function

        Private Shared Function YText(v As Double) As String
            Return Math.Round(v, 10).ToString("G")
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mFont.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
