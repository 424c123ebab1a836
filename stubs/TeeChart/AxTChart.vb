' Stand-in for the commercial ActiveX chart control, written from its callers (the curve editors
' in src/). A plain Windows Forms control that draws its series as points joined by lines on a
' bottom and a left axis, and converts between screen positions and values by those axes.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports TeeChart

Namespace AxTeeChart

    ''' <summary>
    ''' The mouse events here carry only x and y, whereas the chart's ActiveX mouse events also pass
    ''' the mouse button and the shift state.
    ''' </summary>
    Public Class ITChartEvents_OnMouseDownEvent
        Public x As Integer
        Public y As Integer

        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseMoveEvent
        Public x As Integer
        Public y As Integer

        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseUpEvent
        Public x As Integer
        Public y As Integer

        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class AxTChart
        Inherits Control
        Implements ISupportInitialize

        ' space around the plot rectangle for the header and the axis labels
        Private Const MarginLeft As Integer = 55
        Private Const MarginTop As Integer = 30
        Private Const MarginRight As Integer = 20
        Private Const MarginBottom As Integer = 25
        Private Const Divisions As Integer = 5
        Private Const PointRadius As Integer = 4

        Public Shadows Event OnMouseDown(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseDownEvent)
        Public Shadows Event OnMouseMove(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseMoveEvent)
        Public Shadows Event OnMouseUp(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseUpEvent)

        Private ReadOnly mSeries As TChartSeries
        Private ReadOnly mAxis As TChartAxes
        Private ReadOnly mHeader As TChartHeader
        Private ReadOnly mZoom As New TChartZoom
        Private ReadOnly mTools() As TChartTool
        Private mClipPoints As Boolean = True
        Private mOcxState As AxHost.State

        ' zoom rectangle being dragged
        Private mZooming As Boolean
        Private mZoomStart, mZoomEnd As Point

        Public Sub New()
            mSeries = New TChartSeries(Me)
            mAxis = New TChartAxes(Me)
            mHeader = New TChartHeader(Me)
            mTools = New TChartTool() {New TChartTool(Me), New TChartTool(Me)}
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        Public Function Series(ByVal SeriesIndex As Integer) As ISeries
            ' Only series 0 exists in this stub and any other index throws, whereas TeeChart keeps
            ' a list of series and returns the one at the given index.
            If SeriesIndex <> 0 Then Throw New ArgumentOutOfRangeException("SeriesIndex")
            Return mSeries
        End Function

        Public ReadOnly Property Axis() As TChartAxes
            Get
                Return mAxis
            End Get
        End Property

        Public ReadOnly Property Header() As TChartHeader
            Get
                Return mHeader
            End Get
        End Property

        Public ReadOnly Property Zoom() As TChartZoom
            Get
                Return mZoom
            End Get
        End Property

        Public Function Tools(ByVal Index As Integer) As TChartTool
            Return mTools(Index)
        End Function

        ''' <summary>True: the series is drawn only inside the plot rectangle.</summary>
        Public Property ClipPoints() As Boolean
            Get
                Return mClipPoints
            End Get
            Set(ByVal value As Boolean)
                mClipPoints = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Kept only; the stand-in does not read the original control's saved state.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState() As AxHost.State
            Get
                Return mOcxState
            End Get
            Set(ByVal value As AxHost.State)
                mOcxState = value
            End Set
        End Property

        Public Sub Repaint()
            Refresh()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, whereas AxHost, from which ActiveX
        ''' wrappers derive, uses them to delay creating the control until initialisation ends.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend ReadOnly Property PlotRect() As Rectangle
            Get
                Return New Rectangle(MarginLeft, MarginTop, _
                                     Math.Max(1, Width - MarginLeft - MarginRight), _
                                     Math.Max(1, Height - MarginTop - MarginBottom))
            End Get
        End Property

        Friend Function ValueToScreen(ByVal x As Double, ByVal y As Double) As PointF
            Return New PointF(mAxis.Bottom.ValueToScreen(x), mAxis.Left.ValueToScreen(y))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = PlotRect
            g.SmoothingMode = SmoothingMode.AntiAlias

            ' header, centred above the plot
            Dim title As String = String.Join(vbCrLf, mHeader.Lines.ToArray())
            Using f As New StringFormat()
                f.Alignment = StringAlignment.Center
                f.LineAlignment = StringAlignment.Center
                g.DrawString(title, Font, Brushes.Black, New RectangleF(0, 0, Width, MarginTop), f)
            End Using
            ' annotations (e.g. the Y unit) at the top left
            Dim ty As Single = 3
            For Each t As TChartTool In mTools
                If t.asAnnotation.Text <> "" Then
                    g.DrawString(t.asAnnotation.Text, Font, Brushes.Black, 3, ty)
                    ty += Font.Height
                End If
            Next

            ' grid and axis labels
            Using gridPen As New Pen(Color.LightGray)
                gridPen.DashStyle = DashStyle.Dot
                For i As Integer = 0 To Divisions
                    Dim vx As Double = mAxis.Bottom.Minimum + (mAxis.Bottom.Maximum - mAxis.Bottom.Minimum) * i / Divisions
                    Dim sx As Single = mAxis.Bottom.ValueToScreen(vx)
                    g.DrawLine(gridPen, sx, r.Top, sx, r.Bottom)
                    Dim lx As String = vx.ToString("0.##")
                    Dim wx As Single = g.MeasureString(lx, Font).Width
                    g.DrawString(lx, Font, Brushes.Black, sx - wx / 2, r.Bottom + 3)

                    Dim vy As Double = mAxis.Left.Minimum + (mAxis.Left.Maximum - mAxis.Left.Minimum) * i / Divisions
                    Dim sy As Single = mAxis.Left.ValueToScreen(vy)
                    g.DrawLine(gridPen, r.Left, sy, r.Right, sy)
                    Dim ly As String = vy.ToString("0.##")
                    Dim sz As SizeF = g.MeasureString(ly, Font)
                    g.DrawString(ly, Font, Brushes.Black, r.Left - sz.Width - 3, sy - sz.Height / 2)
                Next
            End Using
            g.DrawRectangle(Pens.Black, r)

            ' the series: lines between consecutive points, a dot and the value at each point
            If mClipPoints Then g.SetClip(r)
            Dim pts As New List(Of PointF)
            For i As Integer = 0 To mSeries.Count - 1
                pts.Add(ValueToScreen(mSeries.XValues.Values(i), mSeries.YValues.Values(i)))
            Next
            For i As Integer = 1 To pts.Count - 1
                Using p As New Pen(mSeries.Colors(i), 2)
                    g.DrawLine(p, pts(i - 1), pts(i))
                End Using
            Next
            For i As Integer = 0 To pts.Count - 1
                Using b As New SolidBrush(mSeries.Colors(i))
                    g.FillEllipse(b, pts(i).X - PointRadius, pts(i).Y - PointRadius, PointRadius * 2, PointRadius * 2)
                End Using
                Dim mark As String = mSeries.YValues.Values(i).ToString(mSeries.ValueFormat)
                Dim ms As SizeF = g.MeasureString(mark, Font)
                g.DrawString(mark, Font, Brushes.Black, pts(i).X - ms.Width / 2, pts(i).Y - PointRadius - ms.Height)
            Next
            g.ResetClip()

            If mZooming Then
                Using p As New Pen(Color.Black)
                    p.DashStyle = DashStyle.Dash
                    g.DrawRectangle(p, Math.Min(mZoomStart.X, mZoomEnd.X), Math.Min(mZoomStart.Y, mZoomEnd.Y), _
                                    Math.Abs(mZoomEnd.X - mZoomStart.X), Math.Abs(mZoomEnd.Y - mZoomStart.Y))
                End Using
            End If
        End Sub

        Private Sub Chart_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
            RaiseEvent OnMouseDown(Me, New ITChartEvents_OnMouseDownEvent(e.X, e.Y))
            ' the handler decides whether this press may start a zoom
            If mZoom.Enable AndAlso e.Button = MouseButtons.Left Then
                mZooming = True
                mZoomStart = e.Location
                mZoomEnd = e.Location
            End If
        End Sub

        Private Sub Chart_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseMove
            RaiseEvent OnMouseMove(Me, New ITChartEvents_OnMouseMoveEvent(e.X, e.Y))
            If mSeries.Cursor = TChartSeries.HandCursor AndAlso mSeries.Clicked(e.X, e.Y) >= 0 Then
                Cursor = Cursors.Hand
            Else
                Cursor = Cursors.Default
            End If
            If mZooming Then
                mZoomEnd = e.Location
                Invalidate()
            End If
        End Sub

        Private Sub Chart_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseUp
            RaiseEvent OnMouseUp(Me, New ITChartEvents_OnMouseUpEvent(e.X, e.Y))
            If Not mZooming Then Return
            mZooming = False
            If e.X > mZoomStart.X + 3 AndAlso e.Y > mZoomStart.Y + 3 Then
                ' dragged right and down: show that rectangle
                Dim x1 As Double = mAxis.Bottom.ScreenToValue(mZoomStart.X)
                Dim x2 As Double = mAxis.Bottom.ScreenToValue(e.X)
                Dim y1 As Double = mAxis.Left.ScreenToValue(e.Y)
                Dim y2 As Double = mAxis.Left.ScreenToValue(mZoomStart.Y)
                mAxis.Bottom.SetRange(x1, x2)
                mAxis.Left.SetRange(y1, y2)
            ElseIf e.X < mZoomStart.X - 3 Then
                ' dragged left: back to the range set by the program
                mAxis.Bottom.UndoZoom()
                mAxis.Left.UndoZoom()
            End If
            Invalidate()
        End Sub

    End Class

End Namespace
