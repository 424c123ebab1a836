' Stand-in for the commercial ActiveX chart control, written from its callers (the curve editors
' in src/). Only the members those forms use are provided: one line series of X/Y points, two
' axes, a header, a zoom switch and annotation tools.
Imports System.Drawing
Imports System.Windows.Forms

Namespace TeeChart

    ''' <summary>A series of points: X values in ValueLists(0), Y values in PointValue / ValueLists(1).</summary>
    Public Interface ISeries
        Sub Clear()
        Function AddXY(ByVal AX As Double, ByVal AY As Double, ByVal AXLabel As String, ByVal Value As Integer) As Integer
        ''' <summary>Index of the point at screen position (X, Y), or -1.</summary>
        Function Clicked(ByVal X As Integer, ByVal Y As Integer) As Integer
        Property PointValue(ByVal Index As Integer) As Double
        ReadOnly Property ValueLists() As TChartValueLists
        ''' <summary>Number format of the value marks drawn at the points.</summary>
        Property ValueFormat() As String
        Function XScreenToValue(ByVal ScreenPos As Integer) As Double
        Function YScreenToValue(ByVal ScreenPos As Integer) As Double
        ''' <summary>Cursor id shown over the points; 2020 is the hand cursor.</summary>
        Property Cursor() As Integer
    End Interface

    Public Class TChartValueList
        Private ReadOnly mOwner As Control
        Friend ReadOnly Values As New List(Of Double)

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        Public Property Value(ByVal Index As Integer) As Double
            Get
                Return Values(Index)
            End Get
            Set(ByVal v As Double)
                Values(Index) = v
                mOwner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>Item 0 is the X list, item 1 the Y list.</summary>
    Public Class TChartValueLists
        Private ReadOnly mLists() As TChartValueList

        Friend Sub New(ByVal x As TChartValueList, ByVal y As TChartValueList)
            mLists = New TChartValueList() {x, y}
        End Sub

        Default Public ReadOnly Property Items(ByVal Index As Integer) As TChartValueList
            Get
                Return mLists(Index)
            End Get
        End Property
    End Class

    Friend Class TChartSeries
        Implements ISeries

        Friend Const HandCursor As Integer = 2020
        Private Const HitRadius As Integer = 5

        Private ReadOnly mChart As AxTeeChart.AxTChart
        Friend ReadOnly XValues As TChartValueList
        Friend ReadOnly YValues As TChartValueList
        Friend ReadOnly Colors As New List(Of Color)
        Private ReadOnly mLists As TChartValueLists
        Private mValueFormat As String = "#,##0.###"
        Private mCursor As Integer

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            mChart = chart
            XValues = New TChartValueList(chart)
            YValues = New TChartValueList(chart)
            mLists = New TChartValueLists(XValues, YValues)
        End Sub

        Friend ReadOnly Property Count() As Integer
            Get
                Return XValues.Values.Count
            End Get
        End Property

        Public Sub Clear() Implements ISeries.Clear
            XValues.Values.Clear()
            YValues.Values.Clear()
            Colors.Clear()
            mChart.Invalidate()
        End Sub

        ''' <summary>Value is an OLE colour (255 = red).</summary>
        Public Function AddXY(ByVal AX As Double, ByVal AY As Double, ByVal AXLabel As String, ByVal Value As Integer) As Integer Implements ISeries.AddXY
            ' AXLabel is ignored in this stub, unlike TeeChart, where AddXY keeps it as the label
            ' of the new point; only the X and Y values and the colour are stored here.
            XValues.Values.Add(AX)
            YValues.Values.Add(AY)
            Colors.Add(ColorTranslator.FromOle(Value))
            mChart.Invalidate()
            Return Count - 1
        End Function

        Public Function Clicked(ByVal X As Integer, ByVal Y As Integer) As Integer Implements ISeries.Clicked
            For i As Integer = 0 To Count - 1
                Dim p As PointF = mChart.ValueToScreen(XValues.Values(i), YValues.Values(i))
                If Math.Abs(p.X - X) <= HitRadius AndAlso Math.Abs(p.Y - Y) <= HitRadius Then Return i
            Next
            Return -1
        End Function

        Public Property PointValue(ByVal Index As Integer) As Double Implements ISeries.PointValue
            Get
                Return YValues.Value(Index)
            End Get
            Set(ByVal v As Double)
                YValues.Value(Index) = v
            End Set
        End Property

        Public ReadOnly Property ValueLists() As TChartValueLists Implements ISeries.ValueLists
            Get
                Return mLists
            End Get
        End Property

        Public Property ValueFormat() As String Implements ISeries.ValueFormat
            Get
                Return mValueFormat
            End Get
            Set(ByVal v As String)
                mValueFormat = v
                mChart.Invalidate()
            End Set
        End Property

        Public Function XScreenToValue(ByVal ScreenPos As Integer) As Double Implements ISeries.XScreenToValue
            Return mChart.Axis.Bottom.ScreenToValue(ScreenPos)
        End Function

        Public Function YScreenToValue(ByVal ScreenPos As Integer) As Double Implements ISeries.YScreenToValue
            Return mChart.Axis.Left.ScreenToValue(ScreenPos)
        End Function

        Public Property Cursor() As Integer Implements ISeries.Cursor
            Get
                Return mCursor
            End Get
            Set(ByVal v As Integer)
                mCursor = v
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One axis. Screen positions are taken along the chart's plot rectangle: left to right for the
    ''' bottom axis, bottom to top for the left axis.
    ''' </summary>
    Public Class TChartAxis
        Private ReadOnly mChart As AxTeeChart.AxTChart
        Private ReadOnly mVertical As Boolean
        Private mMin As Double = 0
        Private mMax As Double = 100
        ' range set by code; zooming out returns to it
        Private mHomeMin As Double = 0
        Private mHomeMax As Double = 100

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart, ByVal vertical As Boolean)
            mChart = chart
            mVertical = vertical
        End Sub

        Public ReadOnly Property Minimum() As Double
            Get
                Return mMin
            End Get
        End Property

        Public ReadOnly Property Maximum() As Double
            Get
                Return mMax
            End Get
        End Property

        Public Sub SetMinMax(ByVal AMin As Double, ByVal AMax As Double)
            mHomeMin = AMin
            mHomeMax = AMax
            SetRange(AMin, AMax)
        End Sub

        Friend Sub SetRange(ByVal AMin As Double, ByVal AMax As Double)
            mMin = AMin
            mMax = AMax
            mChart.Invalidate()
        End Sub

        Friend Sub UndoZoom()
            SetRange(mHomeMin, mHomeMax)
        End Sub

        Private ReadOnly Property Span() As Double
            Get
                If mMax = mMin Then Return 1
                Return mMax - mMin
            End Get
        End Property

        Friend Function ValueToScreen(ByVal v As Double) As Single
            Dim r As Rectangle = mChart.PlotRect
            If mVertical Then
                Return CSng(r.Bottom - (v - mMin) / Span * r.Height)
            Else
                Return CSng(r.Left + (v - mMin) / Span * r.Width)
            End If
        End Function

        Friend Function ScreenToValue(ByVal pos As Integer) As Double
            Dim r As Rectangle = mChart.PlotRect
            If mVertical Then
                Return mMin + (r.Bottom - pos) * Span / r.Height
            Else
                Return mMin + (pos - r.Left) * Span / r.Width
            End If
        End Function
    End Class

    Public Class TChartAxes
        Private ReadOnly mBottom As TChartAxis
        Private ReadOnly mLeft As TChartAxis

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            mBottom = New TChartAxis(chart, False)
            mLeft = New TChartAxis(chart, True)
        End Sub

        Public ReadOnly Property Bottom() As TChartAxis
            Get
                Return mBottom
            End Get
        End Property

        Public ReadOnly Property Left() As TChartAxis
            Get
                Return mLeft
            End Get
        End Property
    End Class

    ''' <summary>Title lines drawn centred above the plot.</summary>
    Public Class TChartHeader
        Private ReadOnly mOwner As Control
        Friend ReadOnly Lines As New List(Of String)

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        Public Property Text(ByVal Index As Integer) As String
            Get
                If Index < Lines.Count Then Return Lines(Index)
                Return ""
            End Get
            Set(ByVal v As String)
                While Lines.Count <= Index
                    Lines.Add("")
                End While
                Lines(Index) = v
                mOwner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>When enabled, dragging right/down with the left button zooms to the rectangle, dragging left undoes it.</summary>
    Public Class TChartZoom
        Private mEnable As Boolean = True

        Public Property Enable() As Boolean
            Get
                Return mEnable
            End Get
            Set(ByVal v As Boolean)
                mEnable = v
            End Set
        End Property
    End Class

    ''' <summary>A text drawn at the top left of the chart.</summary>
    Public Class TChartAnnotation
        Private ReadOnly mOwner As Control
        Private mText As String = ""

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        Public Property Text() As String
            Get
                Return mText
            End Get
            Set(ByVal v As String)
                mText = v
                mOwner.Invalidate()
            End Set
        End Property
    End Class

    Public Class TChartTool
        Private ReadOnly mAnnotation As TChartAnnotation

        Friend Sub New(ByVal owner As Control)
            mAnnotation = New TChartAnnotation(owner)
        End Sub

        Public ReadOnly Property asAnnotation() As TChartAnnotation
            Get
                Return mAnnotation
            End Get
        End Property
    End Class

End Namespace
