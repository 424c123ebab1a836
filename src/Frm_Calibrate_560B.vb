Imports EVRILIN.Common

Public Class Frm_Calibrate_560B

#Region "定义结构体"
    ''' <summary>
    ''' Live readings taken from RealTimeData on each timer tick.
    ''' </summary>
    Public Structure ReadValue
        ''' <summary>
        ''' Each tick writes into this array by index, so it must be sized before the first tick;
        ''' LoadData gives it fourteen slots.
        ''' </summary>
        Dim Sensor() As UShort
        Dim Sensor_exp() As UInt16
    End Structure

    ''' <summary>
    ''' Stored calibration coefficients taken from JZSJData1/JZSJData on each timer tick.
    ''' </summary>
    Public Structure ReadXishu
        ''' <summary>
        ''' Holds the coefficients in the order the write handlers use them rather than in source
        ''' order; slots 8 to 11 are not filled anywhere here and stay 0.
        ''' </summary>
        Dim Sensor() As UShort
    End Structure

    ''' <summary>
    ''' Shared by the timer and the click handlers. A click computes from whatever the latest tick
    ''' stored, so its readings can be up to one tick old.
    ''' </summary>
    Private RValue As ReadValue
    Private RXishu As ReadXishu
#End Region

    Private flag1 As Byte = 0

    Private ConfigBasiAddr As Integer
    Private Sensor_Mux As Integer
    Private DataBasiAddr As Integer
    Private JZDataBasiAddr As Integer '校准数据
    Private JZBasiAddr As Integer '校准支架

#Region "窗体事件设计"
    Private Sub Frm_Calibrate_MultiSet_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is turned off first, so no further tick reads the shared arrays or updates the
        ' form's controls once it is closing.
        Me.TmrDisplay.Enabled = False

        WorkNum = 2 '退出校准模式
    End Sub

    ''' <summary>
    ''' Load only prepares the arrays and controls; all later display work comes from the timer.
    ''' </summary>
    Private Sub Frm_Calibrate_MultiSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

#End Region

#Region "显示,采集状态"
    Private Sub LoadData()
        ' The timer is enabled before the arrays are sized. This works because a Windows Forms
        ' timer raises Tick on the UI thread, so no tick can run until this method and the Load
        ' handler have returned.
        Me.TmrDisplay.Enabled = True
        ' The bound 13 gives slots 0..13.
        ReDim RValue.Sensor(13)
        ReDim RXishu.Sensor(13)

        GroupBox7.Visible = True
        GroupBox1.Visible = True

        ' Hiding these controls removes the third span-gas row from view. The tick still enables
        ' Button11, but a hidden button cannot be clicked, so users reach only the Button9 and
        ' Button10 cases of ButtonNum_Click.
        Label21.Visible = False '十二烯校准不参加
        Label22.Visible = False
        NumericUpDown11.Visible = False
        Button11.Visible = False
    End Sub
    ''' <summary>
    ''' Copies fresh readings and stored coefficients into RValue and RXishu, enables or disables
    ''' the write buttons from the link flags, and redraws the labels. The click handlers compute
    ''' from these copies, not from the source arrays.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick

        ' On a link or data error every write button is disabled and the labels keep their last
        ' values until the link recovers. The timer runs every 500 ms.
        If ComData_Err Or Com_Err Then
            Me.Button44.Enabled = False
            Me.Button45.Enabled = False
            Me.Button33.Enabled = False
            Me.Button27.Enabled = False

            Me.Button9.Enabled = False
            Me.Button10.Enabled = False
            Me.Button11.Enabled = False
            Me.Button35.Enabled = False
            Me.Button34.Enabled = False
            Me.Button51.Enabled = False
            Me.Button12.Enabled = False
            Me.Button2.Enabled = False
            Me.Button1.Enabled = False
            Exit Sub
        End If

        ' Re-enabling the buttons on every healthy tick undoes the block above, with no separate
        ' recovery step.
        Me.Button44.Enabled = True
        Me.Button45.Enabled = True
        Me.Button33.Enabled = True
        Me.Button27.Enabled = True

        Me.Button9.Enabled = True
        Me.Button10.Enabled = True
        Me.Button11.Enabled = True
        Me.Button35.Enabled = True
        Me.Button34.Enabled = True
        Me.Button51.Enabled = True
        Me.Button12.Enabled = True
        Me.Button2.Enabled = True
        Me.Button1.Enabled = True

        ' Only slots 0, 1, 12 and 13 of the live readings are ever filled; the other slots stay 0.
        RValue.Sensor(0) = RealTimeData(189)
        RValue.Sensor(1) = RealTimeData(190)
        RValue.Sensor(12) = RealTimeData(176)
        RValue.Sensor(13) = RealTimeData(177)

        ' Even source words go to slots 0..2 and odd ones to slots 3..5. This matches the write
        ' codes below, where sulphur dioxide uses &H3080/&H3082/&H3084 with slots 0/1/2 and nitric
        ' oxide uses &H3081/&H3083/&H3085 with slots 3/4/5.
        RXishu.Sensor(0) = JZSJData1(0)
        RXishu.Sensor(1) = JZSJData1(2)
        RXishu.Sensor(2) = JZSJData1(4)
        RXishu.Sensor(3) = JZSJData1(1)
        RXishu.Sensor(4) = JZSJData1(3)
        RXishu.Sensor(5) = JZSJData1(5)
        ' Slots 6 and 7 feed no calculation here; they are only shown in Label2 and Label1.
        RXishu.Sensor(6) = JZSJData1(6)
        RXishu.Sensor(7) = JZSJData1(7)
        ' Slots 12 and 13 hold the span factors that Button9, Button10 and Button34 rescale,
        ' paired with the live readings in the same slots.
        RXishu.Sensor(12) = JZSJData(97)
        RXishu.Sensor(13) = JZSJData(98)

        Label18.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(12)) '标气
        Label20.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(13))

        Label2.Text = Common.Get_Sensor_DisData(6, RXishu.Sensor(6)) '吸光度
        Label1.Text = Common.Get_Sensor_DisData(6, RXishu.Sensor(7))

        '二氧化硫
        If JZSJData(101) = 1 Then
            ' Word 101 selects the range scheme. Only value 1 turns on a red marker, which shows
            ' the range code held in word 102: 1 marks RadioButton4, 5 marks RadioButton5, and any
            ' other value marks RadioButton3. Modes 2 and 0 and the old format leave all three
            ' markers black.
            If JZSJData(102) = 1 Then
                ' Format 7 is shown here only for range code 1 or 5 in mode 1, or code 1 in the
                ' old format. Each of these is a case where Button44 uses its ×100 low-range
                ' formula.
                Me.Label65.Text = Common.Get_Sensor_DisData(7, RValue.Sensor(0))

                Me.RadioButton3.ForeColor = Color.Black
                Me.RadioButton4.ForeColor = Color.Red
                Me.RadioButton5.ForeColor = Color.Black
            ElseIf JZSJData(102) = 5 Then
                Me.Label65.Text = Common.Get_Sensor_DisData(7, RValue.Sensor(0))

                Me.RadioButton3.ForeColor = Color.Black
                Me.RadioButton4.ForeColor = Color.Black
                Me.RadioButton5.ForeColor = Color.Red
            Else
                ' Any range code other than 1 or 5 counts as the high range, both here and in
                ' Button44.
                Me.Label65.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(0))

                Me.RadioButton3.ForeColor = Color.Red
                Me.RadioButton4.ForeColor = Color.Black
                Me.RadioButton5.ForeColor = Color.Black
            End If
        ElseIf JZSJData(101) = 2 Then
            Me.Label65.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(0))

            Me.RadioButton3.ForeColor = Color.Black
            Me.RadioButton4.ForeColor = Color.Black
            Me.RadioButton5.ForeColor = Color.Black
        ElseIf JZSJData(101) = 0 Then
            Me.Label65.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(0))

            Me.RadioButton3.ForeColor = Color.Black
            Me.RadioButton4.ForeColor = Color.Black
            Me.RadioButton5.ForeColor = Color.Black
        Else '老的校准数据存储格式
            ' Values of word 101 other than 0, 1 or 2 fall here. Range code 1 still switches the
            ' display format, but no radio button is highlighted.
            If JZSJData(102) = 1 Then
                Me.Label65.Text = Common.Get_Sensor_DisData(7, RValue.Sensor(0))

                Me.RadioButton3.ForeColor = Color.Black
                Me.RadioButton4.ForeColor = Color.Black
                Me.RadioButton5.ForeColor = Color.Black
            Else
                Me.Label65.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(0))

                Me.RadioButton3.ForeColor = Color.Black
                Me.RadioButton4.ForeColor = Color.Black
                Me.RadioButton5.ForeColor = Color.Black
            End If
        End If

        '一氧化氮
        If JZSJData(136) = 1 Then
            ' Mirrors the sulphur-dioxide block, with word 136 as the mode and word 137 as the
            ' range code. It drives Label68 and RadioButtons 7 to 9 from live slot 1.
            If JZSJData(137) = 1 Then
                Me.Label68.Text = Common.Get_Sensor_DisData(7, RValue.Sensor(1))

                Me.RadioButton7.ForeColor = Color.Black
                Me.RadioButton8.ForeColor = Color.Red
                Me.RadioButton9.ForeColor = Color.Black
            ElseIf JZSJData(137) = 5 Then
                Me.Label68.Text = Common.Get_Sensor_DisData(7, RValue.Sensor(1))

                Me.RadioButton7.ForeColor = Color.Black
                Me.RadioButton8.ForeColor = Color.Black
                Me.RadioButton9.ForeColor = Color.Red
            Else
                Me.Label68.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(1))

                Me.RadioButton7.ForeColor = Color.Red
                Me.RadioButton8.ForeColor = Color.Black
                Me.RadioButton9.ForeColor = Color.Black
            End If
        ElseIf JZSJData(136) = 2 Then
            Me.Label68.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(1))

            Me.RadioButton7.ForeColor = Color.Black
            Me.RadioButton8.ForeColor = Color.Black
            Me.RadioButton9.ForeColor = Color.Black
        ElseIf JZSJData(136) = 0 Then
            Me.Label68.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(1))

            Me.RadioButton7.ForeColor = Color.Black
            Me.RadioButton8.ForeColor = Color.Black
            Me.RadioButton9.ForeColor = Color.Black
        Else
            If JZSJData(137) = 1 Then
                Me.Label68.Text = Common.Get_Sensor_DisData(7, RValue.Sensor(1))

                Me.RadioButton7.ForeColor = Color.Black
                Me.RadioButton8.ForeColor = Color.Black
                Me.RadioButton9.ForeColor = Color.Black
            Else
                Me.Label68.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(1))

                Me.RadioButton7.ForeColor = Color.Black
                Me.RadioButton8.ForeColor = Color.Black
                Me.RadioButton9.ForeColor = Color.Black
            End If
        End If
    End Sub

#End Region

#Region "单点校准标定"

    ''' <summary>
    ''' One handler serves three buttons and picks the case by control name, so a button renamed in
    ''' the designer no longer matches any case.
    ''' </summary>
    Private Sub ButtonNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click, Button10.Click, Button11.Click
        ' A nonzero code means a write is still queued. Returning here keeps the shared
        ' JZDataBuf/JZAddrBuf from being rebuilt underneath it. Every write handler below starts
        ' with the same guard.
        If ComCmd.WriteJZData Then Return

        ' Every handler resizes the shared buffers to the number of words it sends. The
        ' single-word writes here send one word at the address held in WriteJZData.
        ReDim JZDataBuf(0)
        ReDim JZAddrBuf(0)

        Dim Btn As System.Windows.Forms.Button = CType(sender, Button)
        Try
            Select Case Btn.Name
                Case "Button9" '用六点标气做零点
                    ' Span factor: entered value × 10 × stored factor / live reading. Example:
                    ' 27.6 entered, factor 1000, reading 276 gives 1000. A reading of 0 makes the
                    ' Decimal division throw and reach the Catch.
                    JZDataBuf(0) = (NumericUpDown9.Value * 10) * RXishu.Sensor(12) / RValue.Sensor(12) '氮氧化物
                    ' These controller types take three span words starting at &H190C; all others
                    ' take two starting at &H302E.
                    If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                        ' The first of three consecutive words, &H190C to &H190E, one per span
                        ' gas. Button10 and Button11 write the next two, and Button34 writes all
                        ' three at once.
                        ComCmd.WriteJZData = &H190C
                    Else
                        ' In the other layout only two span words exist, &H302E and &H302F.
                        ComCmd.WriteJZData = &H302E
                    End If
                Case "Button10" '用六点标气做零点
                    ' Same formula as Button9, using slot 13 and NumericUpDown10. Example of a
                    ' refusal: 20.0 entered, factor 1000 and reading 276 give 200000 / 276, about
                    ' 725, which is below 800.
                    JZDataBuf(0) = (NumericUpDown10.Value * 10) * RXishu.Sensor(13) / RValue.Sensor(13) '氮氧化物
                    If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                        ComCmd.WriteJZData = &H190D
                    Else
                        ComCmd.WriteJZData = &H302F
                    End If
                Case "Button11" '用六点标气做零点
                    JZDataBuf(0) = (NumericUpDown11.Value * 10) * RXishu.Sensor(14) / RValue.Sensor(14) '氮氧化物
                    ComCmd.WriteJZData = &H190E
            End Select

            ' The write code is already set above, so a refused value must put it back to 0.
            ' Otherwise the guard at the top would ignore every later click.
            If JZDataBuf(0) < 800 Or JZDataBuf(0) > 1400 Then
                ComCmd.WriteJZData = 0
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            Else
                ' WorkNum is changed last, after the code and buffer are in place. A refused value
                ' leaves WorkNum untouched.
                WorkNum = 8
            End If
        Catch ex As Exception
            ' For Button9 and Button10 a throw comes from the division, before WriteJZData is set.
            ' The code is therefore still 0 here, and later clicks are not blocked.
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Writes every span factor in one block, with the same formula and the same 800..1400 band as
    ''' the single writes. Either every word passes and the block is queued, or nothing is sent.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        If ComCmd.WriteJZData Then Return

        Try
            If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                ' Three words from &H190C cover the same addresses that Button9, Button10 and
                ' Button11 write one at a time.
                ReDim JZDataBuf(2)
                ReDim JZAddrBuf(0)

                JZDataBuf(0) = (NumericUpDown9.Value * 10) * RXishu.Sensor(12) / RValue.Sensor(12)
                JZDataBuf(1) = (NumericUpDown10.Value * 10) * RXishu.Sensor(13) / RValue.Sensor(13)
                JZDataBuf(2) = (NumericUpDown11.Value * 10) * RXishu.Sensor(14) / RValue.Sensor(14)

                ' The code is set before the range check, so any refused value clears it again
                ' before leaving.
                ComCmd.WriteJZData = &H190C
                For i As Byte = 0 To 2
                    If JZDataBuf(i) < 800 Or JZDataBuf(i) > 1400 Then
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    End If
                Next
            Else
                ' Two words from &H302E cover the addresses that Button9 and Button10 write singly
                ' in this layout.
                ReDim JZDataBuf(1)
                ReDim JZAddrBuf(0)

                ' A zero reading throws here, before WriteJZData is set, so the Catch below has no
                ' code to clear.
                JZDataBuf(0) = (NumericUpDown9.Value * 10) * RXishu.Sensor(12) / RValue.Sensor(12)
                JZDataBuf(1) = (NumericUpDown10.Value * 10) * RXishu.Sensor(13) / RValue.Sensor(13)

                ComCmd.WriteJZData = &H302E
                For i As Byte = 0 To 1
                    If JZDataBuf(i) < 800 Or JZDataBuf(i) > 1400 Then
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    End If
                Next
            End If
            ' Reached only when every word passed the check, because each refusal clears the code
            ' and exits the Sub.
            WorkNum = 8
        Catch ex As Exception
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Sets every span factor to 1000 without a range check or a Try, since nothing is divided. The
    ''' word count follows the same controller-type split as Button34.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        If ComCmd.WriteJZData Then Return

        If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
            ReDim JZDataBuf(2)
            ReDim JZAddrBuf(0)

            ' 1000 sits inside the 800..1400 band that computed span factors must fall in.
            JZDataBuf(0) = 1000
            JZDataBuf(1) = 1000
            JZDataBuf(2) = 1000

            ComCmd.WriteJZData = &H190C
        Else
            ReDim JZDataBuf(1)
            ReDim JZAddrBuf(0)

            JZDataBuf(0) = 1000
            JZDataBuf(1) = 1000

            ComCmd.WriteJZData = &H302E
        End If
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Queues one word of 1 at &amp;H1980 through the same buffer, code and WorkNum path as the
    ''' other writes, with no value check. This button is not among those the timer disables on a
    ''' link error.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(0)
        ReDim JZAddrBuf(0)
        JZDataBuf(0) = 1
        ComCmd.WriteJZData = &H1980
        WorkNum = 8
    End Sub

#End Region

#Region "二氧化硫校准"
    ''' <summary>
    ''' Recomputes the sulphur-dioxide coefficient for the range the device reports in words 101 and
    ''' 102. Each branch reads the coefficient stored at the address it writes back to: slot 1 for
    ''' &amp;H3082, slot 2 for &amp;H3084 and slot 0 for &amp;H3080. Each calibration therefore
    ''' scales the value already stored.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(0)
        ReDim JZAddrBuf(0)

        Try
            If JZSJData(101) = 1 Then '量道1带切换
                If JZSJData(102) = 1 Then '量道2自动
                    ' Low-range span: value × 100 × coefficient / reading. Example: 12.00 entered,
                    ' coefficient 1000, reading 1200 gives 1000, inside the accepted 700..1300.
                    ' Abs(reading − 1) + 1 equals the reading for readings of 1 or more and 2 for
                    ' a reading of 0, so this divisor is never zero.
                    JZDataBuf(0) = NumericUpDown13.Value * 100 * RXishu.Sensor(1) / (Math.Abs(RValue.Sensor(0) - 1) + 1)
                    ' A refusal exits before WriteJZData is set, so no code is left behind.
                    ' Example: 15.00 entered, coefficient 1000 and reading 1200 give 1250, which
                    ' passes; 16.00 gives about 1333, which is refused.
                    If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    Else
                        ComCmd.WriteJZData = &H3082
                    End If
                ElseIf JZSJData(102) = 5 Then '量道2低
                    ' Range code 5 uses slot 2, the coefficient stored at &H3084, with the same
                    ' formula and the same 700..1300 band.
                    JZDataBuf(0) = NumericUpDown13.Value * 100 * RXishu.Sensor(2) / (Math.Abs(RValue.Sensor(0) - 1) + 1)
                    If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    Else
                        ComCmd.WriteJZData = &H3084
                    End If
                Else '量道2高
                    ' High-range span: the entered value × 10 is scaled by (coefficient + 3000) /
                    ' reading, then 3000 is taken off. Example: 300.0 entered, coefficient 0,
                    ' reading 3000 gives 3000 × 3000 / 3000 − 3000 = 0. A reading of 0 makes the
                    ' Decimal division throw, which lands in the Catch.
                    JZDataBuf(0) = Cuint16(Int(((NumericUpDown13.Value * 10) * (Cint16(RXishu.Sensor(0)) + 3000) / RValue.Sensor(0)) - 3000))
                    ' Keeps only results of at most 200 or at least 65336 (65536 − 200), that is,
                    ' within 200 of zero when the 16-bit word is read as signed. Anything between
                    ' is refused.
                    If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                        ' This is the only refusal message that adds the stored coefficient and
                        ' the computed value, so the operator can see what was rejected.
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入) & "，系数：" & RXishu.Sensor(0) & "，校准值：" & JZDataBuf(0), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    End If
                    ' Example that passes: 300.0 entered, coefficient 0 and reading 2900 give
                    ' 9000000 / 2900 − 3000, about 103.4, which Int cuts to 103, inside the 200
                    ' limit.
                    ComCmd.WriteJZData = &H3080
                End If
            ElseIf JZSJData(101) = 2 Then '量道2固定高挡位
                ' Mode 2 always uses the high-range formula and address, whatever word 102 holds.
                JZDataBuf(0) = Cuint16(Int(((NumericUpDown13.Value * 10) * (Cint16(RXishu.Sensor(0)) + 3000) / RValue.Sensor(0)) - 3000))
                If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = &H3080
            ElseIf JZSJData(102) = 1 Then '固定低挡位
                JZDataBuf(0) = NumericUpDown13.Value * 100 * RXishu.Sensor(1) / (Math.Abs(RValue.Sensor(0) - 1) + 1)
                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = &H3082
            Else '校准数据在第0道
                ' Every remaining combination writes the high-range coefficient at &H3080.
                JZDataBuf(0) = Cuint16(Int(((NumericUpDown13.Value * 10) * (Cint16(RXishu.Sensor(0)) + 3000) / RValue.Sensor(0)) - 3000))
                If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = &H3080
            End If

            ' Reached only by branches that set a code, since every refusal above exits earlier.
            WorkNum = 8
        Catch ex As Exception
            ' Clears any code set before the failure so the guard at the top does not block later
            ' clicks.
            ComCmd.WriteJZData = 0
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same structure as Button44 for nitric oxide, driven by words 136 and 137 and live slot 1. It
    ''' writes to the odd addresses &amp;H3081, &amp;H3083 and &amp;H3085, using the coefficients in
    ''' slots 3, 4 and 5.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(0)
        ReDim JZAddrBuf(0)

        Dim Btn As System.Windows.Forms.Button = CType(sender, Button)
        Try
            If JZSJData(136) = 1 Then '量道1带切换
                If JZSJData(137) = 1 Then '量道2自动
                    ' Example: 12.00 entered, coefficient 1000 and reading 1250 give 1200000 /
                    ' 1250 = 960. That lies inside 700..1300, so &H3083 is queued.
                    JZDataBuf(0) = (NumericUpDown14.Value * 100) * RXishu.Sensor(4) / (Math.Abs(RValue.Sensor(1) - 1) + 1)

                    If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    Else
                        ComCmd.WriteJZData = &H3083
                    End If
                ElseIf JZSJData(137) = 5 Then '量道2低
                    JZDataBuf(0) = (NumericUpDown14.Value * 100) * RXishu.Sensor(5) / (Math.Abs(RValue.Sensor(1) - 1) + 1)

                    If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    Else
                        ComCmd.WriteJZData = &H3085
                    End If
                Else '量道2高
                    ' High-range offset for nitric oxide is additive, not a ratio: entered × 10 −
                    ' reading + stored coefficient. Example: 300.0 entered, reading 2950,
                    ' coefficient 10 gives 60.
                    JZDataBuf(0) = Cuint16(Cint16(NumericUpDown14.Value * 10) - Cint16(RValue.Sensor(1)) + Cint16(RXishu.Sensor(3)))
                    ' This branch has no division. The result is kept only if it falls in the same
                    ' near-zero band as the sulphur-dioxide high range.
                    If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                        MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        Exit Sub
                    End If
                    ComCmd.WriteJZData = &H3081
                End If
            ElseIf JZSJData(136) = 2 Then  '量道2固定高挡位
                ' Mode 2 fixes the high range, so word 137 is not consulted.
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown14.Value * 10) - Cint16(RValue.Sensor(1)) + Cint16(RXishu.Sensor(3)))
                If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = &H3081
            ElseIf JZSJData(137) = 1 Then '固定低挡位
                ' Reached when word 136 is neither 1 nor 2 and word 137 is 1. The low-range
                ' coefficient from slot 4 is used and the result goes back to &H3083.
                JZDataBuf(0) = (NumericUpDown14.Value * 100) * RXishu.Sensor(4) / (Math.Abs(RValue.Sensor(1) - 1) + 1)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                Else
                    ComCmd.WriteJZData = &H3083
                End If
            Else '校准数据在第0道
                ' Every remaining combination updates the high-range value at &H3081.
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown14.Value * 10) - Cint16(RValue.Sensor(1)) + Cint16(RXishu.Sensor(3)))
                If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = &H3081

            End If
            WorkNum = 8
        Catch ex As Exception
            ComCmd.WriteJZData = 0
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Sends two consecutive words from &amp;H3032: a fixed leading 1, then the range code chosen
    ''' with the radio buttons. Nothing is computed, so there is no range check.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(1)
        ReDim JZAddrBuf(0)

        Try
            JZDataBuf(0) = 1
            ' Range codes sent: RadioButton4 → 1, RadioButton5 → 5, RadioButton3 → 2. The display
            ' reads codes 1 and 5 in the same way.
            If RadioButton4.Checked Then
                JZDataBuf(1) = 1
            ElseIf RadioButton5.Checked Then
                JZDataBuf(1) = 5
            Else
                JZDataBuf(1) = 2
            End If
            ComCmd.WriteJZData = &H3032
            WorkNum = 8
        Catch ex As Exception
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub
#End Region

#Region "一氧化氮校准"
    ''' <summary>
    ''' Nitric-oxide counterpart of Button51. It sends its two words from &amp;H3055, with the range
    ''' code taken from RadioButtons 7 to 9.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(1)
        ReDim JZAddrBuf(0)

        Try
            JZDataBuf(0) = 1
            ' Same code scheme as the sulphur-dioxide range: RadioButton8 → 1, RadioButton9 → 5,
            ' otherwise 2.
            If RadioButton8.Checked Then
                JZDataBuf(1) = 1
            ElseIf RadioButton9.Checked Then
                JZDataBuf(1) = 5
            Else
                JZDataBuf(1) = 2
            End If
            ComCmd.WriteJZData = &H3055
            WorkNum = 8
        Catch ex As Exception
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Resets all eight words from &amp;H3080 to &amp;H3087 in one write. There is no check or Try
    ''' because every value is fixed.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(7)
        ReDim JZAddrBuf(0)
        ' These eight words go out from &H3080 upward in the same order as the single writes
        ' elsewhere: two high-range offsets of 0, four low-range factors of 1010, then the two
        ' values written singly at &H3086 and &H3087.
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 1010
        JZDataBuf(3) = 1010
        JZDataBuf(4) = 1010
        JZDataBuf(5) = 1010
        JZDataBuf(6) = 0
        JZDataBuf(7) = 0
        ComCmd.WriteJZData = &H3080
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so any range change resets the value
    ''' here and drops whatever was typed before the switch.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Me.NumericUpDown13.Value = 300
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Increment = 0.1D
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' Low ranges use two decimals because their span formula multiplies by 100, which keeps
        ' every hundredth. High ranges multiply by 10 and use one decimal.
        Me.NumericUpDown13.Value = 12
        Me.NumericUpDown13.DecimalPlaces = 2
        Me.NumericUpDown13.Increment = 0.01D
    End Sub

    ''' <summary>
    ''' Range code 5 gets the same two-decimal setup as range code 1, starting from 5.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Me.NumericUpDown13.Value = 5
        Me.NumericUpDown13.DecimalPlaces = 2
        Me.NumericUpDown13.Increment = 0.01D
    End Sub

    ''' <summary>
    ''' The nitric-oxide handlers repeat the sulphur-dioxide settings on NumericUpDown14: one
    ''' decimal for RadioButton7, the high range, and two for RadioButton8 and RadioButton9.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        Me.NumericUpDown14.Value = 300
        Me.NumericUpDown14.DecimalPlaces = 1
        Me.NumericUpDown14.Increment = 0.1D
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        Me.NumericUpDown14.Value = 12
        Me.NumericUpDown14.DecimalPlaces = 2
        Me.NumericUpDown14.Increment = 0.01D
    End Sub

    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        Me.NumericUpDown14.Value = 5
        Me.NumericUpDown14.DecimalPlaces = 2
        Me.NumericUpDown14.Increment = 0.01D
    End Sub
#End Region

    ''' <summary>
    ''' Writes one value to &amp;H3086, the seventh word of the block that Button33 resets. Example:
    ''' 150.0 entered gives 1500 and is accepted; 250.0 gives 2500 and is refused without setting a
    ''' code.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(0)
        ReDim JZAddrBuf(0)

        Try
            ' The entered value × 10 must lie within 0..2000, so 0.0..200.0 is accepted. The
            ' control itself allows up to 1000.0, and anything above 200.0 is refused here.
            JZDataBuf(0) = (NumericUpDown2.Value * 10)

            If JZDataBuf(0) < 0 Or JZDataBuf(0) > 2000 Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            Else
                ComCmd.WriteJZData = &H3086
                WorkNum = 8
            End If
        Catch ex As Exception
            ComCmd.WriteJZData = 0
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same check as Button2, applied to NumericUpDown1 and written to the next word, &amp;H3087.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(0)
        ReDim JZAddrBuf(0)

        Try
            JZDataBuf(0) = (NumericUpDown1.Value * 10)
            If JZDataBuf(0) < 0 Or JZDataBuf(0) > 2000 Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            Else
                ComCmd.WriteJZData = &H3087
                WorkNum = 8
            End If
        Catch ex As Exception
            ComCmd.WriteJZData = 0
            MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End Try
    End Sub


End Class
