Partial Public Class Frm_Engine
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to True only when a ReadValue call reaches its end; FormClosed writes the controls back
    ''' only when it is True, so a first read that failed never has its half-filled controls written
    ''' back.
    ''' </summary>
    Private Value_Loaded As Boolean = False                      '画面值已读取

    ''' <summary>
    ''' ReadWriteFlag 1 reads and 2 writes; it is cleared afterwards, so each request runs once.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' At least one start-success condition is stored: speed when neither is ticked, or oil
        ' pressure where speed cannot be one (CheckBox9_CheckedChanged).
        If CheckBox10.Checked = False And CheckBox9.Checked = False Then
            CheckBox9.Checked = True
            ' Setting CheckBox9 runs CheckBox9_CheckedChanged at once, and that handler can clear
            ' it again. When it has been cleared, oil pressure is ticked instead.
            If CheckBox9.Checked = False Then CheckBox10.Checked = True
        End If
        ' WriteValue is called from here and from EnabledChanged when ReadWriteFlag is 2.
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' InitValue(1) = 0 selects the Chinese captions, any other value the English ones.
    ''' </summary>
    Private Sub InitForm()
        If InitValue(1) = 0 Then
            CheckBox1.Text = "发动机齿数"
            CheckBox2.Text = "ECU停机使能"
            CheckBox3.Text = "J1939使能"
            CheckBox4.Text = "转速断线设置"
            CheckBox5.Text = "安保油压使能"
            CheckBox6.Text = "海水压力显示使能"
            CheckBox7.Text = "扭矩百分比显示使能"
            CheckBox8.Text = "燃油高压共轨压力显示使能"
            CheckBox9.Text = "转速"
            CheckBox10.Text = "机油压力"
            CheckBox11.Text = "左排温1"
            CheckBox12.Text = "左排温2"
            CheckBox13.Text = "右排温1"
            CheckBox14.Text = "右排温2"
            CheckBox20.Text = "冷却液位显示使能"
            CheckBox21.Text = "机油温度显示使能"
            CheckBox22.Text = "冷却液压力显示使能"
            CheckBox23.Text = "燃油压力显示使能"
            CheckBox24.Text = "燃油温度显示使能"
            CheckBox25.Text = "进气口温度显示使能"
            CheckBox26.Text = "排气口温度显示使能"
            CheckBox27.Text = "涡轮压力显示使能"
            CheckBox28.Text = "燃油消耗显示使能"
            CheckBox29.Text = "累计燃油消耗显示使能"
            CheckBox30.Text = "左排气温度显示使能"
            CheckBox31.Text = "右排气温度显示使能"
            CheckBox32.Text = "低温冷却水温度显示使能"
            CheckBox33.Text = "低温冷却水压力显示使能"
            CheckBox34.Text = "负载百分比显示使能"
            CheckBox35.Text = "ECU温度显示使能"
            GroupBox11.Text = "起动成功条件内容"
            GroupBox4.Text = "起动"
            GroupBox5.Text = "发动机选项"
        Else
            CheckBox1.Text = "Flywheel Teeth"
            CheckBox2.Text = "ECU Stop"
            CheckBox3.Text = "J1939 Enable"
            CheckBox4.Text = "Speed Breakage"
            CheckBox5.Text = "Safety Oil Pressure"
            CheckBox6.Text = "Sea Water Pressure"
            CheckBox7.Text = "Torque Percentage"
            CheckBox8.Text = "Common Rail Pressure"
            CheckBox9.Text = "Speed"
            CheckBox10.Text = "Oil Pressure"
            CheckBox11.Text = "Left Exhaust T.1"
            CheckBox12.Text = "Left Exhaust T.2"
            CheckBox13.Text = "Right Exhaust T.1"
            CheckBox14.Text = "Right Exhaust T.2"
            CheckBox20.Text = "Coolant Level"
            CheckBox21.Text = "Oil Temperature"
            CheckBox22.Text = "Coolant Pressure"
            CheckBox23.Text = "Fuel Pressure"
            CheckBox24.Text = "Fuel Temperature"
            CheckBox25.Text = "Pressurized Air Temp."
            CheckBox26.Text = "Exhaust Temperature"
            CheckBox27.Text = "Turbo Pressure"
            CheckBox28.Text = "Fuel Consum."
            CheckBox29.Text = "Total Fuel Consum."
            CheckBox30.Text = "Left Exhaust Temp."
            CheckBox31.Text = "Right Exhaust Temp."
            CheckBox32.Text = "Low Coolant Temp."
            CheckBox33.Text = "Low Coolant Pressure"
            CheckBox34.Text = "Load(%)"
            CheckBox35.Text = "ECU Temp."
            GroupBox11.Text = "Disconntct Condition"
            GroupBox4.Text = "Crank Disconntct"
            GroupBox5.Text = "Engine Options"
        End If
    End Sub

    ''' <summary>
    ''' The lists are filled before ReadValue, because setting SelectedIndex past the item count
    ''' throws. Every slider's caption is then drawn from its loaded value.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InitForm must come before ReadValue. Setting ComboBox1.SelectedIndex in ReadValue fires
        ' ComboBox1_SelectedIndexChanged, which sets the final CheckBox22 and CheckBox25 captions
        ' for the loaded engine type; calling InitForm after it would undo that.
        InitForm()
        ' The list order fixes the stored number: ReadValue puts stored value 1 on item 0.
        ComboBox2.Items.AddRange(SPN_C)
        GroupBox1.Visible = True
        AddComboItem(ComboBox1, EngineType_C, EngineType_E)
        AddComboItem(ComboBox3, OPS_GL_C, OPS_GL_E)
        AddComboItem(ComboBox4, ExhaustFlapAct_C, ExhaustFlapAct_E)
        AddComboItem(ComboBox5, SampleSelection_C, SampleSelection_E)
        ComboBox10.Items.AddRange(OilUnit_C)
        ReadValue()
        For Each t As TrackBar In {TrackBar1, TrackBar2, TrackBar3, TrackBar4, TrackBar5, TrackBar6, TrackBar7, TrackBar8, TrackBar9, TrackBar10, TrackBar11, TrackBar25, TrackBar26}
            TrackBarObj_Scroll(t, EventArgs.Empty)
        Next
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' Without flywheel teeth on the first engine type, speed cannot be a start condition.
        If CheckBox1.Checked = False And ComboBox1.SelectedIndex = 0 Then
            ' Setting Checked to False fires this handler again. On that second run the value is
            ' already False, so no further change event follows and the recursion stops. Example:
            ' CheckBox1 is unticked, engine type index 0, the user ticks speed, and it is unticked
            ' at once with Panel3 disabled.
            CheckBox9.Checked = CheckBox1.Checked
        End If
        Panel3.Enabled = CheckBox9.Checked
        startIndex()
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        ' Both panels follow the oil pressure condition, just as Panel3 follows speed.
        Panel4.Enabled = CheckBox10.Checked
        Panel7.Enabled = CheckBox10.Checked
        startIndex()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Engine type index 13 names CheckBox22 and CheckBox25 differently.
        If ComboBox1.SelectedIndex = 13 Then
            CheckBox22.Text = IIf(InitValue(1) = 0, "高温冷却水温度", "High Coolant Pressure")
            CheckBox25.Text = IIf(InitValue(1) = 0, "增压空气温度", "Pressurized Air Temp.")
        Else
            ' For every type except 13, the English caption of CheckBox25 becomes "Inlet
            ' Temperature". It replaces the caption InitForm set whenever the selection changes,
            ' as it does during the load.
            CheckBox22.Text = IIf(InitValue(1) = 0, "冷却液压力显示使能", "Coolant Pressure")
            CheckBox25.Text = IIf(InitValue(1) = 0, "进气口温度显示使能", "Inlet Temperature")
        End If
    End Sub

    ''' <summary>
    ''' Inverse of WriteValue: each slot is read into the control WriteValue takes it from, under
    ''' the same model and firmware conditions. A value that does not fit its control ends the read
    ''' with one message; later controls keep their values.
    ''' </summary>
    Private Sub ReadValue()
        ' Bit i of the stored mask belongs to element i: bit 0 is CheckBox20 and bit 15 is
        ' CheckBox35.
        Dim mask70() As CheckBox = {CheckBox20, CheckBox21, CheckBox22, CheckBox23, CheckBox24, CheckBox25, CheckBox26, CheckBox27, CheckBox28, CheckBox29, CheckBox30, CheckBox31, CheckBox32, CheckBox33, CheckBox34, CheckBox35}
        ' Bit i belongs to element i. In order the bits are CheckBox6, 7, 8, 11, 12, 13, 14, which
        ' is bits 0 to 6.
        Dim mask71() As CheckBox = {CheckBox6, CheckBox7, CheckBox8, CheckBox11, CheckBox12, CheckBox13, CheckBox14}
        Try
            ' CBool makes any non-zero slot ticked.
            CheckBox3.Checked = CBool(IndataConfig(16))
            ' This assignment raises ComboBox1_SelectedIndexChanged before the next line runs. An
            ' index outside the list throws and ends the read.
            ComboBox1.SelectedIndex = CInt(IndataConfig(17))
            ' The slot is stored 1-based. Stored 0 gives -1, which clears the selection without an
            ' error.
            ComboBox2.SelectedIndex = CInt(IndataConfig(18)) - 1
            ' NumericUpDown.Value and TrackBar.Value throw ArgumentOutOfRangeException outside
            ' their Minimum..Maximum. That exception jumps to the Catch, and every later slot is
            ' left unread.
            NumericUpDown1.Value = IndataConfig(19)
            TrackBar1.Value = IndataConfig(20)
            TrackBar2.Value = IndataConfig(21)
            TrackBar3.Value = IndataConfig(22)
            NumericUpDown2.Value = IndataConfig(23)
            TrackBar25.Value = IndataConfig(25)
            TrackBar26.Value = IndataConfig(26)
            selectCheck()
            ComboBox3.SelectedIndex = CInt(IndataConfig(27))
            CheckBox2.Checked = CBool(IndataConfig(49))
            ' Values outside 1..100 are skipped, as in the sibling pages.
            If IndataConfig(65) >= 1 And IndataConfig(65) <= 100 Then
                NumericUpDown8.Value = IndataConfig(65)
            End If

            ' A RealTimeData(39) of 0 is treated like the newest version, here and in the EVRILINA
            ' checks below. Example: 36 takes the Else branch, while 0 or 37 take the EVRILINS
            ' layout.
            If InitValue(0) = "EVRILINS" And (RealTimeData(39) >= 37 Or RealTimeData(39) = 0) Then
                ' WriteValue's EVRILINS block moved the CheckBox20-35 mask to 71 and put
                ' NumericUpDown12 in 70, CheckBox4 in 73 and CheckBox6-8 in bits 0-2 of 72.
                For i As Integer = 0 To 15
                    ' Each box takes one bit. Example: a slot value of 5 has bits 0 and 2 set, so
                    ' CheckBox20 and CheckBox22 are ticked and the other 14 are cleared.
                    mask70(i).Checked = CBool((IndataConfig(71) >> i) And 1)
                Next
                TrackBar4.Value = IndataConfig(66)
                TrackBar5.Value = IndataConfig(67)
                CheckBox5.Checked = CBool(IndataConfig(68))
                TrackBar8.Value = IndataConfig(69)
                TrackBar7.Value = IndataConfig(70)
                CheckBox4.Checked = CBool(IndataConfig(73))
                ' Only the first three entries of mask71 are read here, because slot 72 holds just
                ' CheckBox6 to CheckBox8.
                For i As Integer = 0 To 2
                    mask71(i).Checked = CBool((IndataConfig(72) >> i) And 1)
                Next
            Else
                ' EVRILINA also takes this branch. Its block below then overwrites the
                ' CheckBox6-14 boxes and the TrackBar4/5/7/8 sliders when its version allows.
                For i As Integer = 0 To 15
                    mask70(i).Checked = CBool((IndataConfig(70) >> i) And 1)
                Next
                TrackBar6.Value = IndataConfig(73)
                CheckBox4.Checked = CBool(IndataConfig(72))
            End If
            ' For EVRILINS the two slots are swapped whatever the version. Every other model takes
            ' TrackBar10 from slot 89.
            If InitValue(0) = "EVRILINS" Then
                TrackBar9.Value = IndataConfig(75)
                TrackBar10.Value = IndataConfig(74)
            Else
                TrackBar9.Value = IndataConfig(74)
                TrackBar10.Value = IndataConfig(89)
            End If

            If InitValue(0) = "EVRILINA" Then
                ' Each newer slot is read only from the version that has it: 29, 37, 74, 77, 80.
                ' Below a threshold the control keeps its previous value. Example: version 50
                ' loads TrackBar4/5/8/7 but leaves ComboBox10, ComboBox5 and the mask71 boxes as
                ' they were.
                If RealTimeData(39) >= 29 Or RealTimeData(39) = 0 Then
                    TrackBar4.Value = IndataConfig(66)
                    TrackBar5.Value = IndataConfig(67)
                End If
                If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                    ' EVRILINA keeps these two sliders one slot lower than EVRILINS does (68/69
                    ' against 69/70).
                    TrackBar8.Value = IndataConfig(68)
                    TrackBar7.Value = IndataConfig(69)
                End If
                TrackBar11.Value = IndataConfig(75)
                ComboBox4.SelectedIndex = CInt(IndataConfig(76))
                If RealTimeData(39) >= 77 Or RealTimeData(39) = 0 Then
                    ComboBox10.SelectedIndex = CInt(IndataConfig(77))
                End If
                If RealTimeData(39) >= 80 Or RealTimeData(39) = 0 Then
                    ComboBox5.SelectedIndex = CInt(IndataConfig(78))
                End If
                If RealTimeData(39) >= 74 Or RealTimeData(39) = 0 Then
                    ' All seven bits are read here, where the EVRILINS branch reads three.
                    For i As Integer = 0 To 6
                        mask71(i).Checked = CBool((IndataConfig(71) >> i) And 1)
                    Next
                End If
            End If
            Value_Loaded = True
        Catch ex As Exception
            ' Value_Loaded keeps the value it had before this call. A failed reload after one good
            ' read therefore still lets FormClosed write the controls.
            MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub

End Class
