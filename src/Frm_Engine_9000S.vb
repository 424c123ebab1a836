' Shows the engine settings page and moves them between the form's controls and the shared
' IndataConfig slots. On load the captions are set in Chinese or English from InitValue(1), the
' combo lists are filled, some options are shown or hidden, and ReadValue copies the slots into
' the controls before the value labels are built from the track bars. Toggling Enabled reloads or
' writes the values, as ReadWriteFlag requests. Closing the form makes sure a crank-success
' condition is ticked, then writes the values back, but only if a load has fully succeeded. The
' CheckBox9 and CheckBox10 handlers enable their panels and call startIndex.
Partial Public Class Frm_Engine_9000S
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stays False until a ReadValue call runs to its end. FormClosed checks it so that controls
    ''' left half-filled by a failed read are never written back.
    ''' </summary>
    Private Value_Loaded As Boolean = False                      '画面值已读取

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TrackBar25 As System.Windows.Forms.TrackBar
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TrackBar26 As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents TrackBar10 As System.Windows.Forms.TrackBar
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Fires both when the form is enabled and when it is disabled. Flag 1 reloads the controls
    ''' from IndataConfig and flag 2 writes them out.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        Select Case ReadWriteFlag
            Case 1
                ReadValue()
            Case 2
                WriteValue()

        End Select
        ' Clearing the flag means a later Enabled change does nothing unless a new request sets
        ' the flag again.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' At least one crank-success condition must be selected. If neither oil pressure nor speed
        ' is ticked, speed is forced on before the values are saved.
        ' Where speed cannot be one (CheckBox9_CheckedChanged), oil pressure is ticked instead.
        If (CheckBox10.Checked = False And CheckBox9.Checked = False) Then
            CheckBox9.Checked = True
            ' Setting CheckBox9 raises its CheckedChanged at once. If CheckBox1 is unticked and
            ' ComboBox1 is at index 0, that handler clears it again, so this line reads it back.
            ' For example, with index 0 and no flywheel teeth, CheckBox9 ends False and CheckBox10
            ' becomes True.
            If CheckBox9.Checked = False Then CheckBox10.Checked = True
        End If

        ' When ReadValue failed or never ran, the close skips WriteValue, so whatever IndataConfig
        ' already held is kept.
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    Private Sub InitForm() '初始化显示

        ' InitValue(1) equal to 0 selects the Chinese captions. Any other value selects the
        ' English ones. ComboBox1_SelectedIndexChanged makes the same test when it relabels two
        ' boxes.
        If InitValue(1) = 0 Then

            CheckBox1.Text = "发动机齿数"


            CheckBox10.Text = "机油压力"

            CheckBox2.Text = "ECU停机使能"

            CheckBox20.Text = "冷却液位显示使能"

            CheckBox21.Text = "机油温度显示使能"

            CheckBox22.Text = "冷却液压力显示使能"

            CheckBox23.Text = "燃油压力显示使能"

            CheckBox24.Text = "燃油温度显示使能"

            CheckBox25.Text = "进气口温度显示使能"

            CheckBox26.Text = "排气口温度显示使能"

            CheckBox27.Text = "涡轮压力显示使能"
            CheckBox4.Text = "转速断线设置"

            CheckBox28.Text = "燃油消耗显示使能"

            CheckBox29.Text = "累计燃油消耗显示使能"

            CheckBox3.Text = "J1939使能"

            CheckBox30.Text = "左排气温度显示使能"

            CheckBox31.Text = "右排气温度显示使能"

            CheckBox32.Text = "低温冷却水温度显示使能"

            CheckBox33.Text = "低温冷却水压力显示使能"

            CheckBox34.Text = "负载百分比显示使能"

            CheckBox35.Text = "ECU温度显示使能"

            CheckBox5.Text = "安保油压使能"

            CheckBox6.Text = "海水压力显示使能"

            CheckBox7.Text = "扭矩百分比显示使能"
            CheckBox8.Text = "燃油高压共轨压力显示使能"

            CheckBox11.Text = "左排温1"

            CheckBox12.Text = "左排温2"

            CheckBox13.Text = "右排温1"

            CheckBox14.Text = "右排温2"

            CheckBox9.Text = "转速"


            GroupBox11.Text = "起动成功条件内容"

            GroupBox4.Text = "起动"

            GroupBox5.Text = "发动机选项"

            Label1.Text = "发动机类型"


            Label11.Text = "起动次数"

            Label15.Text = "SPN报警版本"

            Label16.Text = "油压传感器"

            Label17.Text = "注:关联LCD主屏压力显示"

            Label19.Text = "调速速率"

            Label24.Text = "(1-30)次"

            Label25.Text = "安保超速停机"


            Label29.Text = "安保超速停机延时"

            Label3.Text = "发动机额定转速"


            Label32.Text = "百叶窗起动时间"

            Label38.Text = "正常运行转速值"

            Label39.Text = "正常运行断开值"

            Label4.Text = "带载转速"

            Label46.Text = "下垂转速"

            Label48.Text = "排气挡板故障动作"

            Label52.Text = "排气挡板打开时间"

            Label60.Text = "预润滑压力"

            Label9.Text = "带载油压"

            Label60.Text = "预润滑压力"

        Else

            CheckBox1.Text = "Flywheel Teeth"


            CheckBox10.Text = "Oil Pressure"

            CheckBox2.Text = "ECU Stop"

            CheckBox20.Text = "Coolant Level"

            CheckBox21.Text = "Oil Temperature"

            CheckBox22.Text = "Coolant Pressure"

            CheckBox23.Text = "Fuel Pressure"

            CheckBox24.Text = "Fuel Temperature"

            CheckBox25.Text = "Pressurized Air Temp."

            CheckBox26.Text = "Exhaust Temperature"

            CheckBox27.Text = "Turbo Pressure"
            CheckBox4.Text = "Speed Breakage"

            CheckBox28.Text = "Fuel Consum."

            CheckBox29.Text = "Total Fuel Consum."

            CheckBox3.Text = "J1939 Enable"

            CheckBox30.Text = "Left Exhaust Temp."

            CheckBox31.Text = "Right Exhaust Temp."

            CheckBox32.Text = "Low Coolant Temp."

            CheckBox33.Text = "Low Coolant Pressure"

            CheckBox34.Text = "Load(%)"

            CheckBox35.Text = "ECU Temp."

            CheckBox5.Text = "Safety Oil Pressure"

            CheckBox6.Text = "Sea Water Pressure"

            CheckBox7.Text = "Torque Percentage"
            CheckBox8.Text = "Common Rail Pressure"
            CheckBox11.Text = "Left Exhaust T.1"
            CheckBox12.Text = "Left Exhaust T.2"
            CheckBox13.Text = "Right Exhaust T.1"
            CheckBox14.Text = "Right Exhaust T.2"

            CheckBox9.Text = "Speed"

            GroupBox11.Text = "Disconntct Condition"

            GroupBox4.Text = "Crank Disconntct"

            GroupBox5.Text = "Engine Options"

            Label1.Text = "Engine Type"


            Label11.Text = "Start"

            Label15.Text = "SPN Version"

            Label16.Text = "Oil Pressure Sensor"

            Label17.Text = "Note: Related to pressure display on the main screen"

            Label19.Text = "Adjust Speed Rate"

            Label24.Text = "(1-10)times"

            Label25.Text = "Safety Protection Speed"


            Label29.Text = "Safety Protection Delay"

            Label3.Text = "Rated Speed"


            Label32.Text = "Blind Start"

            Label38.Text = "NormalRun Speed"

            Label39.Text = "NormalRun Close"

            Label4.Text = "Speed On Load"

            Label46.Text = "Drop Speed"

            Label48.Text = "Exhaust Flap Act"

            Label52.Text = "Exhaust Flap Time"

            Label9.Text = "Oil Pressure On Load"

            Label60.Text = "Iubricate Press"

        End If


    End Sub

    ''' <summary>
    ''' The order matters. Captions come first. Then the combo lists are filled, NumericUpDown1's
    ''' range is widened and Panel15's visibility is set, all before ReadValue. Only after ReadValue
    ''' are the value labels built, so they show the loaded values.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm()

        ' The lists must be filled before ReadValue, because it sets SelectedIndex from stored
        ' numbers. An index past the item count throws, which ReadValue catches and reports.
        ComboBox2.Items.AddRange(SPN_C)

        GroupBox1.Visible = True

        Common.AddComboItem(ComboBox1, EngineType_C9000S, EngineType_E9000S) '添加发动机类型
        Common.AddComboItem(ComboBox3, OPS_GL_C, OPS_GL_E) '显示方式

        Common.AddComboItem(ComboBox4, ExhaustFlapAct_C, ExhaustFlapAct_E) '排气挡板
        CheckBox4.Visible = True  '转速断线设置

        CheckBox5.Visible = True '安保

        CheckBox35.Visible = False

        CheckBox6.Visible = False '海水压力显示使能
        CheckBox7.Visible = False '扭矩百分比显示使能
        CheckBox8.Visible = False '高压共轨压力显示使能


        CheckBox21.Visible = False '机油温度

        CheckBox23.Visible = True  '燃油压力

        Label23.Text = "(1-500)"
        ' NumericUpDown throws when Value is set outside Minimum..Maximum. Raising the maximum
        ' here, before ReadValue, lets a stored start count of up to 500 load.
        NumericUpDown1.Maximum = 500




        Panel6.Enabled = False '安保控制盒断线
        Panel5.Enabled = True  '起动次数

        ' The flap option is shown when RealTimeData(39) is 0 or at least 44. For example, 43
        ' hides Panel15 and 44 shows it.
        If (RealTimeData(39) >= 44) Or (RealTimeData(39) = 0) Then
            Panel15.Visible = True '显示排气挡板项
        Else
            Panel15.Visible = False
        End If

        ' Each value label below is built from the track bar values after this read, so the labels
        ' match the loaded settings.
        ReadValue()

        Label42.Text = TrackBar1.Value & "r/min"  '带载转速显示
        ' The percentage is applied to the rated speed in TrackBar1, and Format "0" rounds it to a
        ' whole number. For example, 1500 and 90 give "90%(1350r/min)".
        Label44.Text = TrackBar2.Value & "%" & "(" & Format(( _
                                                           Val(TrackBar1.Value) * TrackBar2.Value / 100), "0") & "r/min)"

        ' The same calculation uses TrackBar25. For example, a rated speed of 1500 at 25 gives
        ' "25%(375r/min)".
        Label10.Text = TrackBar25.Value & "%" & "(" & Format(( _
                                             Val(TrackBar1.Value) * TrackBar25.Value / 100), "0") & "r/min)"



        Label44.Text = TrackBar2.Value & "%" & "(" & Format(( _
                                                   Val(TrackBar1.Value) * TrackBar2.Value / 100), "0") & "r/min)"

        ' Each remaining label shows its track bar's raw value with a fixed unit suffix, and
        ' nothing is scaled.
        Label7.Text = TrackBar3.Value & "kPa"

        Label10.Text = TrackBar25.Value & "%" & "(" & Format(( _
                                             Val(TrackBar1.Value) * TrackBar25.Value / 100), "0") & "r/min)"


        Label12.Text = TrackBar26.Value & "kpa"

        Label21.Text = TrackBar4.Value & "%"

        Label27.Text = TrackBar5.Value & "s"

        Label37.Text = TrackBar8.Value & "%"

        Label35.Text = TrackBar7.Value & "%"

        Label31.Text = TrackBar6.Value & "s"

        Label45.Text = TrackBar9.Value & "r/min"

        Label51.Text = TrackBar11.Value & "s"

        Label56.Text = TrackBar10.Value & "kpa"
    End Sub

    ''' <summary>
    ''' Speed can't be a crank-success condition while CheckBox1 is unticked and ComboBox1 is at
    ''' index 0, so the box is forced back to False.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox1.Checked = False And ComboBox1.SelectedIndex = 0 Then
            ' When this clears a ticked box, CheckedChanged is raised again. The nested call finds
            ' the box already False and assigns the same value, which raises no further event.
            CheckBox9.Checked = CheckBox1.Checked
        End If

        ' Panel3 follows the final state of the box, so it is disabled whenever the speed
        ' condition was refused above.
        Panel3.Enabled = CheckBox9.Checked
        startIndex()
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        ' Both panels follow the oil-pressure condition, so their settings can be edited only
        ' while that condition is ticked.
        Panel4.Enabled = CheckBox10.Checked
        Panel7.Enabled = CheckBox10.Checked
        startIndex()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Engine type index 13 relabels CheckBox22 and CheckBox25. Every other index puts back the
        ' other captions. Only the text changes, and the checked states and stored bits stay the
        ' same.
        If ComboBox1.SelectedIndex = 13 Then

            If InitValue(1) = 0 Then


                CheckBox22.Text = "高温冷却水温度"
                CheckBox25.Text = "增压空气温度"

            Else
                CheckBox22.Text = "High Coolant Pressure"
                CheckBox25.Text = "Pressurized Air Temp."

            End If


        Else
            If InitValue(1) = 0 Then

                CheckBox22.Text = "冷却液压力显示使能"
                CheckBox25.Text = "进气口温度显示使能"

            Else
                CheckBox22.Text = "Coolant Pressure"
                CheckBox25.Text = "Inlet Temperature"

            End If

        End If
    End Sub

    ''' <summary>
    ''' Copies IndataConfig slots into the controls in a fixed order. The Try covers the whole
    ''' method, so the first value a control rejects skips all later assignments.
    ''' </summary>
    Private Sub ReadValue()
        ' A TrackBar, NumericUpDown or ComboBox throws when given a value outside its range. The
        ' Catch then shows the form's caption with the read-error text, and Value_Loaded keeps its
        ' previous value.
        Try

            ' The stored number is converted implicitly to Boolean, so any value other than zero
            ' ticks the box.
            CheckBox3.Checked = IndataConfig(16)

            ' ComboBox1 takes the stored value as a 0-based index. Setting it raises
            ' ComboBox1_SelectedIndexChanged, which updates the two captions.
            ComboBox1.SelectedIndex = IndataConfig(17)

            ' The SPN version is stored 1-based. A stored 1 selects the first entry, and a stored
            ' 0 gives -1, which leaves no entry selected.
            ComboBox2.SelectedIndex = IndataConfig(18) - 1

            NumericUpDown1.Value = IndataConfig(19)

            TrackBar1.Value = IndataConfig(20)

            TrackBar2.Value = IndataConfig(21)

            TrackBar3.Value = IndataConfig(22)

            NumericUpDown2.Value = IndataConfig(23)

            TrackBar25.Value = IndataConfig(25)

            TrackBar26.Value = IndataConfig(26)

            selectCheck()

            ComboBox3.SelectedIndex = IndataConfig(27)

            CheckBox2.Checked = IndataConfig(49)

            ' Values outside 1..100 are ignored here, so they can't throw. NumericUpDown8 then
            ' keeps whatever value it already had.
            If (IndataConfig(65) >= 1) And (IndataConfig(65) <= 100) Then


                NumericUpDown8.Value = IndataConfig(65)
            End If


            ' UInt16 holds the sixteen display-enable flags, one bit for each of CheckBox20 to
            ' CheckBox35.
            Dim abyte As UInt16 = IndataConfig(70)

            ' (abyte >> n) Mod 2 is bit n of the word. For example, a value of 5 (binary 101)
            ' ticks CheckBox20 and CheckBox22 and clears the other fourteen.
            CheckBox20.Checked = (abyte >> 0) Mod 2 <> 0
            CheckBox21.Checked = (abyte >> 1) Mod 2 <> 0
            CheckBox22.Checked = (abyte >> 2) Mod 2 <> 0
            CheckBox23.Checked = (abyte >> 3) Mod 2 <> 0
            CheckBox24.Checked = (abyte >> 4) Mod 2 <> 0
            CheckBox25.Checked = (abyte >> 5) Mod 2 <> 0
            CheckBox26.Checked = (abyte >> 6) Mod 2 <> 0
            CheckBox27.Checked = (abyte >> 7) Mod 2 <> 0
            CheckBox28.Checked = (abyte >> 8) Mod 2 <> 0
            CheckBox29.Checked = (abyte >> 9) Mod 2 <> 0
            CheckBox30.Checked = (abyte >> 10) Mod 2 <> 0
            CheckBox31.Checked = (abyte >> 11) Mod 2 <> 0
            CheckBox32.Checked = (abyte >> 12) Mod 2 <> 0
            CheckBox33.Checked = (abyte >> 13) Mod 2 <> 0
            CheckBox34.Checked = (abyte >> 14) Mod 2 <> 0
            CheckBox35.Checked = (abyte >> 15) Mod 2 <> 0
            TrackBar6.Value = IndataConfig(73)
            TrackBar9.Value = IndataConfig(75)
            TrackBar10.Value = IndataConfig(74)
            TrackBar4.Value = IndataConfig(66)
            TrackBar5.Value = IndataConfig(67)
            ' The label is set from the raw slot value here, as well as at load time.
            Label27.Text = IndataConfig(67) & "s"
            TrackBar8.Value = IndataConfig(69)
            TrackBar7.Value = IndataConfig(70)
            CheckBox4.Checked = IndataConfig(73)
            CheckBox5.Checked = IndataConfig(68)

            ' Slot 71 is decoded onto the same sixteen boxes, so after this block their final
            ' states come from slot 71.
            abyte = IndataConfig(71)

            CheckBox20.Checked = (abyte >> 0) Mod 2 <> 0
            CheckBox21.Checked = (abyte >> 1) Mod 2 <> 0
            CheckBox22.Checked = (abyte >> 2) Mod 2 <> 0
            CheckBox23.Checked = (abyte >> 3) Mod 2 <> 0
            CheckBox24.Checked = (abyte >> 4) Mod 2 <> 0
            CheckBox25.Checked = (abyte >> 5) Mod 2 <> 0
            CheckBox26.Checked = (abyte >> 6) Mod 2 <> 0
            CheckBox27.Checked = (abyte >> 7) Mod 2 <> 0
            CheckBox28.Checked = (abyte >> 8) Mod 2 <> 0
            CheckBox29.Checked = (abyte >> 9) Mod 2 <> 0
            CheckBox30.Checked = (abyte >> 10) Mod 2 <> 0
            CheckBox31.Checked = (abyte >> 11) Mod 2 <> 0
            CheckBox32.Checked = (abyte >> 12) Mod 2 <> 0
            CheckBox33.Checked = (abyte >> 13) Mod 2 <> 0
            CheckBox34.Checked = (abyte >> 14) Mod 2 <> 0
            CheckBox35.Checked = (abyte >> 15) Mod 2 <> 0

            ' Only the three lowest bits of slot 72 are read, for CheckBox6 to CheckBox8. Any
            ' higher bits have no effect.
            abyte = IndataConfig(72)

            CheckBox6.Checked = (abyte >> 0) Mod 2 <> 0
            CheckBox7.Checked = (abyte >> 1) Mod 2 <> 0
            CheckBox8.Checked = (abyte >> 2) Mod 2 <> 0


            ' This line is reached only when every assignment above succeeded. That is what later
            ' lets FormClosed call WriteValue.
            Value_Loaded = True
        Catch ex As Exception
            MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub

End Class
