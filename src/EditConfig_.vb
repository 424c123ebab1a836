''' <summary>
''' 带标题的滑条 + 数值框。CValue 是存储的原始整数（滑条的值），数值框显示 CValue / CNTScale，
''' 保留 CNumPoint 位小数。滑条和数值框互相跟随；值改变时（包括代码设置 CValue 时）触发 CValueChange。
''' </summary>
Public Class EditConfig_

    ''' <summary>CView 的显示方式。</summary>
    Public Enum CVType
        正常显示 = 0
    End Enum

    ''' <summary>
    ''' Raised in three cases. A CValue set by code always raises it, even when the value is
    ''' unchanged. A slider move by the user raises it. A number-box edit raises it only when the
    ''' slider's raw value actually moved.
    ''' </summary>
    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Divisor from raw value to shown number. It starts at 1, so the box shows the raw value until
    ''' CNTScale is set. Zero makes ShowNum's Decimal division throw.
    ''' </summary>
    Private mNTScale As Long = 1
    Private mNumRightMove As Long
    Private mRangeRightMove As Long
    Private mViewStyle As CVType = CVType.正常显示
    ' 正在同步滑条和数值框时为 True，防止两个 ValueChanged 互相触发
    Private mBusy As Boolean

    ''' <summary>原始值。超出 CTrackMin..CTrackMax 时抛出 ArgumentOutOfRangeException（与 TrackBar.Value 相同）。</summary>
    Public Property CValue() As Long
        Get
            Return TrackBar1.Value
        End Get
        Set(ByVal value As Long)
            ' With mBusy set, both ValueChanged handlers return early, so the event is raised
            ' once, below, and not again from the slider handler.
            mBusy = True
            Try
                TrackBar1.Value = CInt(value)
                ShowNum()
            Finally
                ' Cleared in Finally so that a rejected value still leaves both controls
                ' synchronising afterwards.
                mBusy = False
            End Try
            RaiseEvent CValueChange(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
        End Set
    End Property

    ''' <summary>显示在范围右边的附加文字（由窗体计算）。</summary>
    Public Property CView() As String
        Get
            Return LblView.Text
        End Get
        Set(ByVal value As String)
            LblView.Text = value
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return mViewStyle
        End Get
        Set(ByVal value As CVType)
            mViewStyle = value
        End Set
    End Property

    Public Property CTrackMin() As Integer
        Get
            Return TrackBar1.Minimum
        End Get
        Set(ByVal value As Integer)
            TrackBar1.Minimum = value
        End Set
    End Property

    Public Property CTrackMax() As Integer
        Get
            Return TrackBar1.Maximum
        End Get
        Set(ByVal value As Integer)
            TrackBar1.Maximum = value
        End Set
    End Property

    Public Property CNumMin() As Decimal
        Get
            Return NumericUpDown1.Minimum
        End Get
        Set(ByVal value As Decimal)
            NumericUpDown1.Minimum = value
        End Set
    End Property

    Public Property CNumMax() As Decimal
        Get
            Return NumericUpDown1.Maximum
        End Get
        Set(ByVal value As Decimal)
            NumericUpDown1.Maximum = value
        End Set
    End Property

    Public Property CNumIncrement() As Decimal
        Get
            Return NumericUpDown1.Increment
        End Get
        Set(ByVal value As Decimal)
            NumericUpDown1.Increment = value
        End Set
    End Property

    ''' <summary>数值框的小数位数。</summary>
    Public Property CNumPoint() As Integer
        Get
            Return NumericUpDown1.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            NumericUpDown1.DecimalPlaces = value
        End Set
    End Property

    ''' <summary>显示值 = CValue / CNTScale，例如 240 / 10 = 24.0。</summary>
    Public Property CNTScale() As Long
        Get
            Return mNTScale
        End Get
        Set(ByVal value As Long)
            mNTScale = value
            ' ShowNum writes the box while mBusy is False, so the number-box handler converts the
            ' shown value back. The event is raised only if clamping or rounding moves the slider.
            ShowNum()
        End Set
    End Property

    ''' <summary>数值框右移的像素数，滑条随之加长。</summary>
    Public Property CNumRightMove() As Long
        Get
            Return mNumRightMove
        End Get
        Set(ByVal value As Long)
            mNumRightMove = value
            NumericUpDown1.Left = NumBaseLeft + CInt(value)
            ' The slider's right end is kept 8 pixels left of the number box and the unit label 3
            ' pixels right of it. The box must be moved first, because both positions are computed
            ' from it.
            TrackBar1.Width = NumericUpDown1.Left - 8 - TrackBar1.Left
            LblUnit.Left = NumericUpDown1.Right + 3
        End Set
    End Property

    ''' <summary>范围文字右移的像素数。</summary>
    Public Property CRangeRightMove() As Long
        Get
            Return mRangeRightMove
        End Get
        Set(ByVal value As Long)
            mRangeRightMove = value
            LblRange.Left = RangeBaseLeft + CInt(value)
        End Set
    End Property

    ' 把滑条的值换算后放入数值框（限制在数值框范围内）
    Private Sub ShowNum()
        Dim v As Decimal = CDec(TrackBar1.Value) / mNTScale
        ' Setting NumericUpDown.Value outside Minimum..Maximum throws, so the quotient is clamped.
        ' For example, raw 500 at scale 10 with a maximum of 40 shows 40 while the slider stays at
        ' 500.
        v = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, v))
        NumericUpDown1.Value = v
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.ValueChanged
        ' A change made by CValue's setter or by the number-box handler arrives here with mBusy
        ' True and is ignored.
        If mBusy Then Return
        mBusy = True
        Try
            ShowNum()
        Finally
            mBusy = False
        End Try
        ' Raised after mBusy is cleared, so control changes made by a listener are synchronised
        ' normally.
        RaiseEvent CValueChange(Me, EventArgs.Empty)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        If mBusy Then Return
        ' Decimal Math.Round rounds midpoints to even. For example, 24.25 × 10 = 242.5 becomes
        ' 242, while 24.35 × 10 = 243.5 becomes 244.
        Dim v As Integer = CInt(Math.Round(NumericUpDown1.Value * mNTScale))
        ' The value is clamped to the slider's range so the assignment below cannot throw.
        v = Math.Max(TrackBar1.Minimum, Math.Min(TrackBar1.Maximum, v))
        ' This is compared before the write, because afterwards TrackBar1.Value already equals v.
        Dim changed As Boolean = (v <> TrackBar1.Value)
        mBusy = True
        Try
            TrackBar1.Value = v
            ShowNum()       ' 数值框回到滑条能表示的值
        Finally
            mBusy = False
        End Try
        ' An edit that rounds back to the same raw value, such as 24.01 at scale 10 giving 240,
        ' only snaps the box back and raises nothing.
        If changed Then RaiseEvent CValueChange(Me, EventArgs.Empty)
    End Sub

End Class
