' Stand-in for System.Windows.Forms.DataVisualization.Charting.Chart, whose Mono copy throws
' NotImplementedException: a control that lays out its titles, chart areas, legends and annotations
' (Charting.vb), paints them or saves them as an image, and answers the mouse with cursors, range
' zoom, a scroll bar for the zoomed X axis, and hit tests.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.IO
Imports System.Linq

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65),
            Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105),
            Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75), Color.FromArgb(0, 92, 219)}
        Private Const BarH As Single = 14      ' scroll bar height; its left square resets one zoom step
        Private initializing As Boolean
        Private dragArea As ChartArea           ' area where the mouse is dragging a cursor selection
        Private scrollArea As ChartArea         ' area whose scroll bar thumb the mouse is dragging

        Public ReadOnly Property ChartAreas As NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As NamedCollection(Of Series)
        Public ReadOnly Property Legends As NamedCollection(Of Legend)
        Public ReadOnly Property Titles As TitleCollection
        Public ReadOnly Property Annotations As NamedCollection(Of Annotation)
        Public Property AntiAliasing As AntiAliasingStyles = AntiAliasingStyles.All
        Public Property BackImageWrapMode As ChartImageWrapMode
        Public Property BorderlineColor As Color = Color.White
        Public Property IsSoftShadows As Boolean = True
        ''' <summary>
        ''' SuppressExceptions is never read in this stub, so setting it changes nothing. In the
        ''' real Chart, setting it to true makes the control suppress non-critical exceptions
        ''' instead of throwing them.
        ''' </summary>
        Public Property SuppressExceptions As Boolean

        ''' <summary>Raised when the user moves a cursor with the mouse.</summary>
        Public Event CursorPositionChanged As EventHandler(Of CursorEventArgs)
        ''' <summary>Raised when the user zooms by selecting a range, resets a zoom or scrolls.</summary>
        Public Event AxisViewChanged As EventHandler(Of ViewEventArgs)

        Public Sub New()
            ChartAreas = New NamedCollection(Of ChartArea)(Me)
            Series = New NamedCollection(Of Series)(Me)
            Legends = New NamedCollection(Of Legend)(Me)
            Titles = New TitleCollection(Me)
            Annotations = New NamedCollection(Of Annotation)(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Invalidate()
        End Sub
        Public Sub UpdateCursor()
            Invalidate()
        End Sub

        Public Sub SaveImage(imageStream As Stream, format As ImageFormat)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Render(g, bmp.Width, bmp.Height)
                End Using
                bmp.Save(imageStream, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not initializing Then Render(e.Graphics, ClientSize.Width, ClientSize.Height)
            MyBase.OnPaint(e)
        End Sub
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Invalidate()
        End Sub

        '------------------------------------------------ layout
        Friend Sub Arrange()
            Arrange(ClientSize.Width, ClientSize.Height)
        End Sub
        ''' <summary>
        ''' Places titles, chart areas, plot areas and legends on a w × h drawing and works out the
        ''' automatic axis ranges. Areas and legends placed automatically leave room for the titles
        ''' at the top and for legends outside the areas at the right.
        ''' </summary>
        Private Sub Arrange(w As Integer, h As Integer)
            Dim top As Single = 0, legW As Single = 0
            For Each t In Titles
                If t.Text <> "" Then top += t.Font.GetHeight() + 6
            Next
            For Each lg In Legends
                lg.Items = Series.Where(Function(s) s.Enabled AndAlso s.IsVisibleInLegend AndAlso (s.Legend = lg.Name OrElse s.Legend = "")).ToList()
                Dim tw As Integer = 0
                For Each s In lg.Items
                    tw = Math.Max(tw, TextRenderer.MeasureText(LegendLabel(s), lg.Font).Width)
                Next
                lg.Rect.Size = New SizeF(tw + 40, lg.Items.Count * (lg.Font.GetHeight() + 3) + 8)
                If lg.Enabled AndAlso lg.Items.Count > 0 AndAlso Not lg.IsDockedInsideChartArea Then legW = Math.Max(legW, lg.Rect.Width + 4)
            Next
            Dim whole As New RectangleF(0, 0, w, h)
            For Each a In ChartAreas
                a.AreaRect = If(a.Position.Auto, New RectangleF(0, top, w - legW, h - top), a.Position.Rect(whole))
                Dim r As RectangleF = a.AreaRect
                a.PlotRect = If(a.InnerPlotPosition.Auto, RectangleF.FromLTRB(r.Left + 64, r.Top + 8, r.Right - 16, r.Bottom - 44), a.InnerPlotPosition.Rect(r))
                AutoRange(a, a.AxisX)
                AutoRange(a, a.AxisY)
            Next
            For Each lg In Legends
                Dim a As ChartArea = ChartAreas.FirstOrDefault(Function(c) c.Name = lg.DockedToChartArea)
                Dim inside As Boolean = a IsNot Nothing AndAlso lg.IsDockedInsideChartArea
                Dim r As RectangleF = If(a Is Nothing, whole, If(inside, a.PlotRect, a.AreaRect))
                Dim sz As SizeF = lg.Rect.Size
                Dim x As Single = If(inside, r.Right - sz.Width - 4, r.Right + 4)
                If x + sz.Width > w Then x = w - sz.Width - 2
                Dim y As Single = If(lg.Alignment = StringAlignment.Near, r.Top + 4, If(lg.Alignment = StringAlignment.Far, r.Bottom - sz.Height - 4, r.Top + (r.Height - sz.Height) / 2))
                lg.Rect.Location = New PointF(x, y)
            Next
        End Sub
        ''' <summary>The range of the area's data along an axis, widened to whole intervals (decades on a log axis).</summary>
        Private Sub AutoRange(a As ChartArea, ax As Axis)
            Dim lo As Double = Double.MaxValue, hi As Double = Double.MinValue
            For Each s In SeriesIn(a)
                For Each p In s.Points
                    Dim v As Double = ax.ToInternal(If(ax.IsX, p.XValue, p.YValues(0)))
                    If Not p.IsEmpty AndAlso Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v) Then lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                Next
            Next
            If lo > hi Then lo = 0 : hi = 1
            If lo = hi Then lo -= 1 : hi += 1
            Dim iv As Double = If(ax.IsLogarithmic, 1, Axis.Nice((hi - lo) / 5))
            ax.AutoMin = Math.Floor(lo / iv) * iv
            ax.AutoMax = Math.Ceiling(hi / iv) * iv
        End Sub
        Private Function SeriesIn(a As ChartArea) As List(Of Series)
            Return Series.Where(Function(s) s.Enabled AndAlso (s.ChartArea = a.Name OrElse (a Is ChartAreas(0) AndAlso Not ChartAreas.Any(Function(c) c.Name = s.ChartArea)))).ToList()
        End Function
        Private Function SeriesColor(s As Series) As Color
            Return If(s.Color.IsEmpty, Palette(Math.Max(0, Series.IndexOf(s)) Mod Palette.Length), s.Color)
        End Function
        Private Shared Function LegendLabel(s As Series) As String
            Return If(s.LegendText <> "", s.LegendText, s.Name)
        End Function
        ''' <summary>Pixel of each point of a series; NaN for empty points and values the axes cannot show.</summary>
        Private Shared Function Pixels(a As ChartArea, s As Series) As List(Of PointF)
            Dim r As New List(Of PointF)(s.Points.Count)
            For Each p In s.Points
                Dim x As Double = a.AxisX.ToInternal(p.XValue), y As Double = If(p.YValues.Length > 0, a.AxisY.ToInternal(p.YValues(0)), Double.NaN)
                If p.IsEmpty OrElse Double.IsNaN(x) OrElse Double.IsNaN(y) OrElse Double.IsInfinity(x) OrElse Double.IsInfinity(y) Then
                    r.Add(New PointF(Single.NaN, Single.NaN))
                Else
                    r.Add(New PointF(a.AxisX.ToPixel(x), a.AxisY.ToPixel(y)))
                End If
            Next
            Return r
        End Function
        Private Shared Function ScrollBarRect(ax As Axis) As RectangleF
            If Not ax.IsX OrElse Not ax.ScaleView.IsZoomed OrElse Not ax.ScrollBar.Enabled Then Return RectangleF.Empty
            Dim p As RectangleF = ax.Area.PlotRect
            Return New RectangleF(p.Left, If(ax.ScrollBar.IsPositionedInside, p.Bottom - BarH, p.Bottom + 1), p.Width, BarH)
        End Function
        Private Shared Function ThumbRect(ax As Axis, sb As RectangleF) As RectangleF
            Dim full As Double = ax.AxisMax - ax.AxisMin, track As Single = sb.Width - BarH
            Dim x0 As Double = Math.Max(0, Math.Min(1, (ax.ViewMin - ax.AxisMin) / full)), x1 As Double = Math.Max(0, Math.Min(1, (ax.ViewMax - ax.AxisMin) / full))
            Return New RectangleF(sb.X + BarH + x0 * track, sb.Y + 2, Math.Max(6, (x1 - x0) * track), BarH - 4)
        End Function

        '------------------------------------------------ painting
        Private Sub Render(g As Graphics, w As Integer, h As Integer)
            Arrange(w, h)
            g.Clear(BackColor)
            g.SmoothingMode = If((AntiAliasing And AntiAliasingStyles.Graphics) <> 0, SmoothingMode.AntiAlias, SmoothingMode.None)
            g.TextRenderingHint = If((AntiAliasing And AntiAliasingStyles.Text) <> 0, TextRenderingHint.AntiAlias, TextRenderingHint.SingleBitPerPixelGridFit)
            Dim top As Single = 0
            For Each t In Titles
                If t.Text <> "" Then
                    Dim th As Single = t.Font.GetHeight() + 6
                    DrawText(g, t.Text, t.Font, t.ForeColor, New RectangleF(0, top, w, th), StringAlignment.Center, StringAlignment.Center)
                    top += th
                End If
            Next
            For Each a In ChartAreas
                DrawArea(g, a)
            Next
            For Each lg In Legends
                If lg.Enabled AndAlso lg.Items.Count > 0 Then DrawLegend(g, lg)
            Next
            For Each an In Annotations
                an.Paint(g, New RectangleF(0, 0, w, h))
            Next
        End Sub

        Friend Shared Sub DrawText(g As Graphics, text As String, font As Font, color As Color, r As RectangleF, ha As StringAlignment, va As StringAlignment)
            Using sf As New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.NoClip), b As New SolidBrush(color)
                sf.Alignment = ha : sf.LineAlignment = va
                g.DrawString(text, font, b, r, sf)
            End Using
        End Sub
        Private Shared Function DashOf(ds As ChartDashStyle) As DashStyle
            Select Case ds
                Case ChartDashStyle.Dash : Return DashStyle.Dash
                Case ChartDashStyle.DashDot : Return DashStyle.DashDot
                Case ChartDashStyle.DashDotDot : Return DashStyle.DashDotDot
                Case ChartDashStyle.Dot : Return DashStyle.Dot
                Case Else : Return DashStyle.Solid
            End Select
        End Function

        Private Sub DrawArea(g As Graphics, a As ChartArea)
            Dim p As RectangleF = a.PlotRect
            If p.Width < 2 OrElse p.Height < 2 Then Return
            For Each ax In {a.AxisX, a.AxisY}
                If ax.MinorGrid.Enabled Then DrawGrid(g, ax, ax.MinorGrid, MinorTicks(ax))
                If ax.MajorGrid.Enabled Then DrawGrid(g, ax, ax.MajorGrid, ax.Ticks(ax.MajorGrid.Interval))
            Next
            Dim list As List(Of Series) = SeriesIn(a)
            g.SetClip(p)
            For Each s In list
                DrawSeries(g, a, s)
            Next
            For Each c In {a.CursorX, a.CursorY}
                Dim s0 As Double = c.SelectionStart, s1 As Double = c.SelectionEnd
                If Not Double.IsNaN(s0) AndAlso Not Double.IsNaN(s1) AndAlso s0 <> s1 Then
                    Dim q0 As Single = c.Axis.ToPixel(Math.Min(s0, s1)), q1 As Single = c.Axis.ToPixel(Math.Max(s0, s1))
                    Using b As New SolidBrush(Color.FromArgb(80, Color.Gray))
                        g.FillRectangle(b, If(c.Axis.IsX, RectangleF.FromLTRB(q0, p.Top, q1, p.Bottom), RectangleF.FromLTRB(p.Left, q1, p.Right, q0)))
                    End Using
                End If
                If Not Double.IsNaN(c.Position) Then
                    Dim q As Single = c.Axis.ToPixel(c.Position)
                    Using pen As New Pen(c.LineColor)
                        If c.Axis.IsX Then g.DrawLine(pen, q, p.Top, q, p.Bottom) Else g.DrawLine(pen, p.Left, q, p.Right, q)
                    End Using
                End If
            Next
            g.ResetClip()
            If a.BorderDashStyle <> ChartDashStyle.NotSet Then
                Using pen As New Pen(a.BorderColor) With {.DashStyle = DashOf(a.BorderDashStyle)}
                    g.DrawRectangle(pen, p.X, p.Y, p.Width, p.Height)
                End Using
            End If
            DrawAxis(g, a.AxisX, list)
            DrawAxis(g, a.AxisY, list)
        End Sub

        Private Shared Sub DrawGrid(g As Graphics, ax As Axis, gr As Grid, at As List(Of Double))
            Dim p As RectangleF = ax.Area.PlotRect
            Using pen As New Pen(gr.LineColor, gr.LineWidth) With {.DashStyle = DashOf(gr.LineDashStyle)}
                For Each v In at
                    Dim q As Single = ax.ToPixel(v)
                    If ax.IsX Then g.DrawLine(pen, q, p.Top, q, p.Bottom) Else g.DrawLine(pen, p.Left, q, p.Right, q)
                Next
            End Using
        End Sub
        ''' <summary>
        ''' Minor lines: on a logarithmic axis with interval 1 at 2 … 9 times each decade, otherwise
        ''' at the grid's own interval or a fifth of the major one.
        ''' </summary>
        Private Shared Function MinorTicks(ax As Axis) As List(Of Double)
            Dim iv As Double = ax.MinorGrid.Interval
            If ax.IsLogarithmic AndAlso iv = 1 Then
                Dim lst As New List(Of Double)
                If ax.ViewMax - ax.ViewMin > 50 Then Return lst
                For d As Double = Math.Floor(ax.ViewMin) To Math.Ceiling(ax.ViewMax)
                    For k = 2 To 9
                        Dim v As Double = d + Math.Log10(k)
                        If v >= ax.ViewMin AndAlso v <= ax.ViewMax Then lst.Add(v)
                    Next
                Next
                Return lst
            End If
            Return ax.Ticks(If(iv > 0, iv, ax.EffInterval() / 5))
        End Function

        ''' <summary>Lines join the valid points in order; an empty point breaks the line.</summary>
        Private Sub DrawSeries(g As Graphics, a As ChartArea, s As Series)
            Dim pts As List(Of PointF) = Pixels(a, s)
            If s.ChartType = SeriesChartType.Point OrElse s.ChartType = SeriesChartType.FastPoint Then
                Using b As New SolidBrush(SeriesColor(s))
                    For Each q In pts
                        If Not Single.IsNaN(q.X) Then g.FillRectangle(b, q.X - 2.5F, q.Y - 2.5F, 5, 5)
                    Next
                End Using
                Return
            End If
            If s.BorderWidth <= 0 Then Return
            pts.Add(New PointF(Single.NaN, Single.NaN))
            Using pen As New Pen(SeriesColor(s), s.BorderWidth) With {.DashStyle = DashOf(s.BorderDashStyle)}
                Dim run As New List(Of PointF)
                For Each q In pts
                    If Single.IsNaN(q.X) Then
                        If run.Count > 1 Then g.DrawLines(pen, run.ToArray())
                        run.Clear()
                    Else
                        If s.ChartType = SeriesChartType.StepLine AndAlso run.Count > 0 Then run.Add(New PointF(q.X, run(run.Count - 1).Y))
                        run.Add(q)
                    End If
                Next
            End Using
        End Sub

        ''' <summary>Axis line, tick marks, labels, title and (zoomed X axis) scroll bar.</summary>
        Private Sub DrawAxis(g As Graphics, ax As Axis, list As List(Of Series))
            If ax.Enabled = AxisEnabled.False Then Return
            Dim p As RectangleF = ax.Area.PlotRect, tm As TickMark = ax.MajorTickMark
            Dim inward As Single = 0, out As Single = 0
            If tm.Enabled AndAlso tm.TickMarkStyle <> TickMarkStyle.None Then
                inward = If(tm.TickMarkStyle = TickMarkStyle.OutsideArea, 0, 5)
                out = If(tm.TickMarkStyle = TickMarkStyle.InsideArea, 0, 5)
            End If
            Using pen As New Pen(Color.Black)
                If ax.IsX Then g.DrawLine(pen, p.Left, p.Bottom, p.Right, p.Bottom) Else g.DrawLine(pen, p.Left, p.Top, p.Left, p.Bottom)
                If inward + out > 0 Then
                    For Each v In ax.Ticks(tm.Interval)
                        Dim q As Single = ax.ToPixel(v)
                        If ax.IsX Then g.DrawLine(pen, q, p.Bottom - inward, q, p.Bottom + out) Else g.DrawLine(pen, p.Left + inward, q, p.Left - out, q)
                    Next
                End If
            End Using
            Dim sb As RectangleF = ScrollBarRect(ax)
            If Not sb.IsEmpty Then
                g.FillRectangle(Brushes.Gainsboro, sb)
                g.FillRectangle(Brushes.Silver, sb.X, sb.Y, BarH, BarH)
                g.DrawLine(Pens.Black, sb.X + 3, sb.Y + BarH / 2, sb.X + BarH - 3, sb.Y + BarH / 2)
                g.FillRectangle(Brushes.DarkGray, ThumbRect(ax, sb))
                If Not ax.ScrollBar.IsPositionedInside Then out += BarH + 1
            End If
            ' Labels: the custom labels, else (X axis) the points' axis labels, else the major values.
            Dim labels As New List(Of KeyValuePair(Of Double, String))
            For Each c In ax.CustomLabels
                labels.Add(New KeyValuePair(Of Double, String)((c.FromPosition + c.ToPosition) / 2, c.Text))
            Next
            If labels.Count = 0 AndAlso ax.IsX Then
                For Each s In list
                    For Each pt In s.Points
                        If pt.AxisLabel <> "" Then labels.Add(New KeyValuePair(Of Double, String)(ax.ToInternal(pt.XValue), pt.AxisLabel))
                    Next
                Next
            End If
            If labels.Count = 0 Then
                For Each v In ax.Ticks()
                    Dim shown As Double = ax.FromInternal(v)
                    labels.Add(New KeyValuePair(Of Double, String)(v, If(ax.LabelStyle.Format <> "", shown.ToString(ax.LabelStyle.Format), shown.ToString("G10"))))
                Next
            End If
            Dim font As Font = ax.LabelStyle.Font, lh As Single = font.GetHeight(), maxW As Single = 0
            Dim eps As Double = (ax.ViewMax - ax.ViewMin) * 0.000001
            For Each kv In labels
                If Not (kv.Key >= ax.ViewMin - eps AndAlso kv.Key <= ax.ViewMax + eps) Then Continue For
                Dim q As Single = ax.ToPixel(kv.Key)
                If ax.IsX Then
                    DrawText(g, kv.Value, font, Color.Black, New RectangleF(q - 100, p.Bottom + out + 2, 200, lh), StringAlignment.Center, StringAlignment.Near)
                Else
                    Dim sz As SizeF = g.MeasureString(kv.Value, font)   ' a label may have two lines (time plot's "NOT SYNCd")
                    maxW = Math.Max(maxW, sz.Width)
                    DrawText(g, kv.Value, font, Color.Black, New RectangleF(p.Left - out - 202, q - sz.Height / 2, 200, sz.Height), StringAlignment.Far, StringAlignment.Center)
                End If
            Next
            If ax.Title = "" Then Return
            Dim th As Single = ax.TitleFont.GetHeight()
            If ax.IsX Then
                DrawText(g, ax.Title, ax.TitleFont, Color.Black, New RectangleF(p.Left, p.Bottom + out + lh + 4, p.Width, th), StringAlignment.Center, StringAlignment.Near)
            ElseIf ax.TextOrientation = TextOrientation.Horizontal Then
                DrawText(g, ax.Title, ax.TitleFont, Color.Black, New RectangleF(ax.Area.AreaRect.Left, p.Top - th - 2, p.Width, th), StringAlignment.Near, StringAlignment.Near)
            Else
                Dim st As GraphicsState = g.Save()
                g.TranslateTransform(Math.Max(ax.Area.AreaRect.Left + th / 2, p.Left - out - maxW - 6 - th / 2), p.Top + p.Height / 2)
                g.RotateTransform(If(ax.TextOrientation = TextOrientation.Rotated90, 90, -90))
                DrawText(g, ax.Title, ax.TitleFont, Color.Black, New RectangleF(-p.Height / 2, -th / 2, p.Height, th), StringAlignment.Center, StringAlignment.Center)
                g.Restore(st)
            End If
        End Sub

        Private Sub DrawLegend(g As Graphics, lg As Legend)
            Dim r As RectangleF = lg.Rect, rh As Single = lg.Font.GetHeight() + 3, y As Single = r.Top + 4
            If Not lg.BorderColor.IsEmpty Then
                Using pen As New Pen(lg.BorderColor)
                    g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height)
                End Using
            End If
            For Each s In lg.Items
                Using pen As New Pen(SeriesColor(s), Math.Max(1, Math.Min(s.BorderWidth, 3))) With {.DashStyle = DashOf(s.BorderDashStyle)}
                    g.DrawLine(pen, r.Left + 6, y + rh / 2, r.Left + 30, y + rh / 2)
                End Using
                DrawText(g, LegendLabel(s), lg.Font, Color.Black, New RectangleF(r.Left + 34, y, r.Width - 36, rh), StringAlignment.Near, StringAlignment.Center)
                y += rh
            Next
        End Sub

        '------------------------------------------------ mouse
        ''' <summary>The value under the mouse along a cursor's axis, kept in view and rounded to the cursor interval.</summary>
        Private Shared Function CursorValue(c As Cursor, e As MouseEventArgs) As Double
            Dim ax As Axis = c.Axis
            Dim v As Double = ax.PixelPositionToValue(If(ax.IsX, e.X, e.Y))
            Return c.Snap(Math.Max(ax.ViewMin, Math.Min(ax.ViewMax, v)))
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                Arrange()
                For Each a In ChartAreas
                    Dim sb As RectangleF = ScrollBarRect(a.AxisX)
                    If sb.Contains(e.X, e.Y) Then
                        ' The left square of this stub's scroll bar only resets one zoom step, and
                        ' any other click on the bar moves the view straight to that spot. The
                        ' real scroll bar, in its default button style, also has small-scroll
                        ' arrow buttons.
                        If e.X < sb.X + BarH Then
                            a.AxisX.ScaleView.ZoomReset(1)
                            RaiseEvent AxisViewChanged(Me, New ViewEventArgs())
                        Else
                            scrollArea = a
                            ScrollTo(a, e.X)
                        End If
                        Exit For
                    End If
                    If a.PlotRect.Contains(e.X, e.Y) Then
                        For Each c In {a.CursorX, a.CursorY}
                            Dim v As Double = CursorValue(c, e)
                            If c.IsUserEnabled Then c.Position = v
                            If c.IsUserSelectionEnabled Then c.SelectionStart = v : c.SelectionEnd = v : dragArea = a
                        Next
                        Invalidate()
                        Exit For
                    End If
                Next
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If dragArea IsNot Nothing Then
                DragTo(e)
            ElseIf scrollArea IsNot Nothing Then
                Arrange()
                ScrollTo(scrollArea, e.X)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Private Sub DragTo(e As MouseEventArgs)
            For Each c In {dragArea.CursorX, dragArea.CursorY}
                If c.IsUserSelectionEnabled Then
                    Dim v As Double = CursorValue(c, e)
                    c.SelectionEnd = v
                    If c.IsUserEnabled Then c.Position = v
                End If
            Next
            Invalidate()
        End Sub

        ''' <summary>A selection over more than one value zooms its axis to it when the axis is zoomable.</summary>
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If dragArea IsNot Nothing Then
                ' The selection ends where the last mouse move left it; re-reading the pixel here
                ' would, after a double-click has reset the view, give a new value and zoom again.
                Dim a As ChartArea = dragArea, moved As Boolean = False, zoomed As Boolean = False
                dragArea = Nothing
                For Each c In {a.CursorX, a.CursorY}
                    moved = moved Or c.IsUserEnabled
                    Dim s0 As Double = c.SelectionStart, s1 As Double = c.SelectionEnd
                    If c.IsUserSelectionEnabled AndAlso Not Double.IsNaN(s0) AndAlso Not Double.IsNaN(s1) AndAlso s0 <> s1 AndAlso c.Axis.ScaleView.Zoomable Then
                        c.Axis.ScaleView.Zoom(Math.Min(s0, s1), Math.Max(s0, s1))
                        c.SelectionStart = Double.NaN : c.SelectionEnd = Double.NaN
                        zoomed = True
                    End If
                Next
                Invalidate()
                If moved Then RaiseEvent CursorPositionChanged(Me, New CursorEventArgs())
                If zoomed Then RaiseEvent AxisViewChanged(Me, New ViewEventArgs())
            ElseIf scrollArea IsNot Nothing Then
                scrollArea = Nothing
                RaiseEvent AxisViewChanged(Me, New ViewEventArgs())
            End If
            MyBase.OnMouseUp(e)
        End Sub

        ''' <summary>Centres the zoomed X view on the scroll bar spot at x, kept within the axis.</summary>
        Private Sub ScrollTo(a As ChartArea, x As Integer)
            Dim ax As Axis = a.AxisX, sv As AxisScaleView = ax.ScaleView, sb As RectangleF = ScrollBarRect(ax)
            If sb.IsEmpty Then Return
            Dim pos As Double = ax.AxisMin + (x - sb.X - BarH) / (sb.Width - BarH) * (ax.AxisMax - ax.AxisMin) - sv.Size / 2
            sv.Position = Math.Max(ax.AxisMin, Math.Min(ax.AxisMax - sv.Size, pos))
            Invalidate()
        End Sub

        ''' <summary>
        ''' The data point whose drawn line or mark passes within a few pixels of (x, y), the end of
        ''' the nearest segment closer to the spot; else the plotting area or nothing.
        ''' </summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            Arrange()
            Dim r As New HitTestResult, best As Single = Single.MaxValue
            Dim m As New PointF(x, y)
            For Each a In ChartAreas
                If Not a.PlotRect.Contains(x, y) Then Continue For
                ' This stub reports only DataPoint, PlottingArea or Nothing. A title, axis, legend
                ' or annotation under the spot gives PlottingArea or Nothing, whereas the real
                ' HitTest names those elements too.
                r.ChartElementType = ChartElementType.PlottingArea : r.ChartArea = a
                For Each s In SeriesIn(a)
                    Dim line As Boolean = s.ChartType <> SeriesChartType.Point AndAlso s.ChartType <> SeriesChartType.FastPoint
                    If line AndAlso s.BorderWidth <= 0 Then Continue For
                    Dim tol As Single = Math.Max(4.0F, s.BorderWidth / 2.0F + 3)
                    Dim pts As List(Of PointF) = Pixels(a, s), prev As Integer = -1
                    For i = 0 To pts.Count - 1
                        If Single.IsNaN(pts(i).X) Then prev = -1 : Continue For
                        Dim j As Integer = If(line AndAlso prev >= 0, prev, i)
                        Dim corner As PointF = If(s.ChartType = SeriesChartType.StepLine, New PointF(pts(i).X, pts(j).Y), pts(j))
                        Dim d As Single = Math.Min(SegDist(m, pts(j), corner), SegDist(m, corner, pts(i)))
                        If d <= tol AndAlso d < best Then
                            best = d
                            Dim k As Integer = If(SegDist(m, pts(j), pts(j)) < SegDist(m, pts(i), pts(i)), j, i)
                            r.ChartElementType = ChartElementType.DataPoint : r.Series = s : r.PointIndex = k : r.Object = s.Points(k)
                        End If
                        prev = i
                    Next
                Next
                Exit For
            Next
            Return r
        End Function
        Private Shared Function SegDist(m As PointF, a As PointF, b As PointF) As Single
            Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y, l2 As Double = dx * dx + dy * dy
            Dim t As Double = If(l2 > 0, Math.Max(0, Math.Min(1, ((m.X - a.X) * dx + (m.Y - a.Y) * dy) / l2)), 0)
            Dim ex As Double = a.X + t * dx - m.X, ey As Double = a.Y + t * dy - m.Y
            Return CSng(Math.Sqrt(ex * ex + ey * ey))
        End Function
    End Class
End Namespace
