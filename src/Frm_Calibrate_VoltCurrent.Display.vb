Partial Public Class Frm_Calibrate_VoltCurrent

    ' Live readings and stored coefficients used by ButtonNum_Click / Button32_Click (slots 4..20).
    Private RValue As ReadValue = New ReadValue With {.Sensor = New UShort(20) {}}
    Private RXishu As ReadXishu = New ReadXishu With {.Sensor = New UShort(20) {}}

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TmrDisplay.Enabled = True
    End Sub

    ''' <summary>
    ''' The page opens at its top; showing it scrolls to its focused button at the bottom (Mono).
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        AutoScrollPosition = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Slot k goes with calibration register 6400 + k, polled into JZSJData(k) (&amp;H121000). Its
    ''' live reading is RealTimeData(k + 2): sensors 1-8 (6..13) for Buttons 1-8 and the three
    ''' voltages (14..16, x0.1 V) for Buttons 9-11. Slots 15-20 are the high-voltage bands
    ''' 6427-6432 (JZSJData 27..32). RPU560A uses its two voltages and 12334/12335 for slots 12/13,
    ''' as Frm_Calibrate_560B does. The readings for slots 15/16 are not known, so they stay 0.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        Dim k As Integer
        For k = 4 To 14
            RValue.Sensor(k) = Define.RealTimeData(k + 2)
            RXishu.Sensor(k) = Define.JZSJData(k)
        Next
        For k = 15 To 20
            RXishu.Sensor(k) = Define.JZSJData(k + 12)
        Next
        If Define.ControlType = 560 Then
            RValue.Sensor(12) = Define.RealTimeData(176)
            RValue.Sensor(13) = Define.RealTimeData(177)
            RXishu.Sensor(12) = Define.JZSJData(97)
            RXishu.Sensor(13) = Define.JZSJData(98)
        End If
    End Sub

    ''' <summary>
    ''' Queues one point for channel 0..15 of the module picked by RadioButton1..6 (Buttons 16..31).
    ''' </summary>
    Private Sub ButtonNum_adjust(ByVal value As Decimal, ByVal channel As Integer)
        ' The source names no register for these channels. They are taken as the blocks this page
        ' polls for radio 1/2, 3/4, 5/6: data 0x0200/0x0700/0x0800 (RealTimeData 112/212/284),
        ' coefficients 0x2600/0x4500/0x4F00 (JZSJData 33/178/210); the second radio of a pair uses
        ' the next 16 coefficients.
        Dim DataIndex As Integer
        Dim XishuIndex As Integer
        Dim Addr As Integer
        If RadioButton1.Checked Or RadioButton2.Checked Then
            DataIndex = 112
            XishuIndex = 33
            Addr = 9728
        ElseIf RadioButton3.Checked Or RadioButton4.Checked Then
            DataIndex = 212
            XishuIndex = 178
            Addr = 17664
        Else
            DataIndex = 284
            XishuIndex = 210
            Addr = 20224
        End If
        If RadioButton2.Checked Or RadioButton4.Checked Or RadioButton6.Checked Then
            XishuIndex = XishuIndex + 16
            Addr = Addr + 16
        End If

        ' Same ratio as Buttons 1..4: entry x10 times the stored coefficient over the live reading.
        Define.JZDataBuf(0) = (value * 10 * Define.JZSJData(XishuIndex + channel)) / Define.RealTimeData(DataIndex + channel)
        Define.ComCmd.WriteJZData = Addr + channel
    End Sub

End Class
