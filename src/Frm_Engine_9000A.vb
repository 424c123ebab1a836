' Edits engine settings stored in IndataConfig entries, with captions in Chinese or English
' depending on InitValue(1). On load, the form fills its combo boxes and shows or hides option
' panels by RealTimeData(39). ReadValue then copies config entries into the controls, unpacking
' two 16-bit words into checkbox flags, and the form finally writes unit captions beside the track
' bars. Whenever the form's Enabled state changes, ReadWriteFlag decides whether to reload or call
' WriteValue, and closing the form writes back only after a successful read. The start-condition
' checkboxes interlock: speed cannot stay checked without flywheel teeth on engine type index 0.
Partial Public Class Frm_Engine_9000A
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Becomes True only at the end of a ReadValue that raised no exception, and nothing here
    ''' resets it, so one successful read lets every later close write.
    ''' </summary>
    Private Value_Loaded As Boolean = False                      '画面值已读取

    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel16 and CheckBox40 are shown by Frm_Engine_Load only when RealTimeData(39) is 0 or
    ''' reaches 104 and 109 respectively.
    ''' </summary>
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox40 As System.Windows.Forms.CheckBox

 Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    ' A ReadWriteFlag of 1 reloads the controls from IndataConfig and 2 writes them back, while
    ' any other value does nothing. Clearing it afterwards means a later Enabled toggle repeats
    ' neither action until the flag is set again.
    If ReadWriteFlag = 1 Then
      ReadValue()
    ElseIf ReadWriteFlag = 2 Then
      WriteValue()
    End If
    ReadWriteFlag = 0
  End Sub

  Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' At least one start-success condition must be set before writing. Speed is chosen when
    ' neither is checked, or oil pressure where speed cannot be one (CheckBox9_CheckedChanged).
    If CheckBox10.Checked = False And CheckBox9.Checked = False Then
      CheckBox9.Checked = True
      If CheckBox9.Checked = False Then CheckBox10.Checked = True
    End If
    ' If ReadValue never finished, Value_Loaded is still False, so controls holding defaults are
    ' not written over the stored configuration.
    If Value_Loaded Then
      WriteValue()
    End If
  End Sub
  Private Sub InitForm()

    ' InitValue(1) = 0 selects Chinese captions and any other value selects English.
    ' ComboBox1_SelectedIndexChanged later replaces the CheckBox22 and CheckBox25 captions
    ' according to engine type.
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
      CheckBox28.Text = "燃油消耗显示使能"
      CheckBox29.Text = "累计燃油消耗显示使能"
      CheckBox3.Text = "J1939使能"
      CheckBox30.Text = "左排气温度显示使能"
      CheckBox31.Text = "右排气温度显示使能"
      CheckBox32.Text = "低温冷却水温度显示使能"
      CheckBox33.Text = "低温冷却水压力显示使能"
      CheckBox34.Text = "负载百分比显示使能"
      CheckBox35.Text = "ECU温度显示使能"
      CheckBox4.Text = "转速断线设置"
      CheckBox5.Text = "安保油压使能"
      CheckBox6.Text = "海水压力显示使能"
      CheckBox7.Text = "扭矩百分比显示使能"
      CheckBox8.Text = "燃油高压共轨压力显示使能"
      CheckBox11.Text = "左排温1"
      CheckBox12.Text = "左排温2"
      CheckBox13.Text = "右排温1"
      CheckBox14.Text = "右排温2"
      CheckBox15.Text = "进气温度"
      CheckBox16.Text = "曲轴箱压力"
      CheckBox17.Text = "低温水温度"
      CheckBox18.Text = "高温水压力"
      CheckBox19.Text = "低温水压力"
      CheckBox37.Text = "海水压力(12M55)"
      CheckBox36.Text = "进气压力"
      CheckBox39.Text = "燃油滤后压力"
      CheckBox38.Text = "滑油滤器压差"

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
      Label49.Text = "油压单位选择"
      Label52.Text = "排气挡板打开时间"
      Label53.Text = "充电机电压采样选择"
      Label60.Text = "预润滑压力"
      Label9.Text = "带载油压"
      Label60.Text = "预润滑压力"
      CheckBox40.Text = "ECU软件版本显示"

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
      CheckBox28.Text = "Fuel Consum."
      CheckBox29.Text = "Total Fuel Consum."
      CheckBox3.Text = "J1939 Enable"
      CheckBox30.Text = "Left Exhaust Temp."
      CheckBox31.Text = "Right Exhaust Temp."
      CheckBox32.Text = "Low Coolant Temp."
      CheckBox33.Text = "Low Coolant Pressure"
      CheckBox34.Text = "Load(%)"
      CheckBox35.Text = "ECU Temp."

      CheckBox4.Text = "Speed Breakage"
      CheckBox5.Text = "Safety Oil Pressure"
      CheckBox6.Text = "Sea Water Pressure"
      CheckBox7.Text = "Torque Percentage"
      CheckBox8.Text = "Common Rail Pressure"
      CheckBox11.Text = "Left Exhaust T.1"
      CheckBox12.Text = "Left Exhaust T.2"
      CheckBox13.Text = "Right Exhaust T.1"
      CheckBox14.Text = "Right Exhaust T.2"
      CheckBox15.Text = "Intack Temperature"
      CheckBox16.Text = "Crankcase Pressure"
      CheckBox17.Text = "Low-T.Water Temp."
      CheckBox18.Text = "High-T.Water Press."
      CheckBox19.Text = "Low-T.Water Press."
      CheckBox37.Text = "Sea Press(12M55)"
      CheckBox36.Text = "Intack Pressure"
      CheckBox39.Text = "Fuel Behind Press"
      CheckBox38.Text = "Lub Oil Press Diffence"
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
      Label49.Text = "Oil Pressure Unit"
      Label52.Text = "Exhaust Flap Time"
      Label53.Text = "D+ Sample Selection"
      Label9.Text = "Oil Pressure On Load"
      Label60.Text = "Pre_lube_press"
      CheckBox40.Text = "ECU SW Display"
    End If

  End Sub
  Private Sub Frm_Engine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Call InitForm()
    ' Every list must be filled before ReadValue runs, because setting SelectedIndex beyond the
    ' item count throws and ends the whole read in its Catch.
    ComboBox2.Items.AddRange(SPN_C)

    GroupBox1.Visible = True
    Call AddComboItem(ComboBox1, EngineType_C9000A, EngineType_E9000A)
    Call AddComboItem(ComboBox3, OPS_GL_9000A_C, OPS_GL_9000A_E)
    Call AddComboItem(ComboBox4, ExhaustFlapAct_C, ExhaustFlapAct_E)
    ' RealTimeData(39) gates optional features: 0 passes every check, and otherwise the value must
    ' reach the threshold. For example, 80 shows Panel12, ComboBox10 and ComboBox5, does not make
    ' Panel16 visible, and hides CheckBox40.
    If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
      Panel12.Visible = True
    Else
      Panel12.Visible = False
    End If
    If RealTimeData(39) >= 77 Or RealTimeData(39) = 0 Then
      ComboBox10.Visible = True
      Label49.Visible = True
    End If
    If RealTimeData(39) >= 80 Or RealTimeData(39) = 0 Then
      ComboBox5.Visible = True
      Label53.Visible = True

    End If
    If RealTimeData(39) >= 104 Or RealTimeData(39) = 0 Then
      Panel16.Visible = True

    End If
    If RealTimeData(39) >= 109 Or RealTimeData(39) = 0 Then
      CheckBox40.Visible = True
    Else
      CheckBox40.Visible = False
    End If
    Call AddComboItem(ComboBox5, SampleSelection_C, SampleSelection_E)

    ' This is a default selection that ReadValue overwrites only when RealTimeData(39) is 0 or at
    ' least 80.
    ComboBox5.SelectedIndex = 0

    Label23.Text = "(1-500)"
    ' Maximum is raised before ReadValue because a NumericUpDown throws on values above Maximum
    ' (default 100), which would end the read early.
    NumericUpDown1.Maximum = 500

    ComboBox10.Items.AddRange(OilUnit_C)
    ' This default stays unless RealTimeData(39) is 0 or at least 77, in which case ReadValue
    ' loads entry 77.
    ComboBox10.SelectedIndex = 0

    Call ReadValue()


    ' Captions are built after ReadValue so they show the loaded positions. The percentage labels
    ' convert against rated speed in TrackBar1: 1500 and 90 give "90%(1350r/min)", with Format "0"
    ' rounding to a whole number.
    Label42.Text = TrackBar1.Value & "r/min"
    Label44.Text = TrackBar2.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar2.Value / 100, "0") & "r/min)"
    Label10.Text = TrackBar25.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar25.Value / 100, "0") & "r/min)"

    Label44.Text = TrackBar2.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar2.Value / 100, "0") & "r/min)"
    Label7.Text = TrackBar3.Value & "kPa"
    Label10.Text = TrackBar25.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar25.Value / 100, "0") & "r/min)"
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

  Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
    ' With flywheel teeth unchecked and engine type index 0, speed cannot be a start condition, so
    ' checking CheckBox9 is reverted. That assignment re-enters this handler, which then only
    ' updates Panel3 and startIndex.
    If CheckBox1.Checked = False And ComboBox1.SelectedIndex = 0 Then
      CheckBox9.Checked = CheckBox1.Checked

    End If
    Panel3.Enabled = CheckBox9.Checked
    Call startIndex()
  End Sub

  Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
    ' The oil-pressure panels follow CheckBox10 the same way Panel3 follows the speed condition.
    Panel4.Enabled = CheckBox10.Checked
    Panel7.Enabled = CheckBox10.Checked
    Call startIndex()
  End Sub

  Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
    ' Index 13 of the engine type list gives CheckBox22 and CheckBox25 different captions, while
    ' other indices restore plain captions in the language chosen by InitValue(1).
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
  Private Sub ReadValue()
    Try
      ' Panel9 is hidden for RealTimeData(39) values 1 to 19, and a value of 0 or 20 and above
      ' shows it.
      If RealTimeData(39) < 20 And RealTimeData(39) > 0 Then
        Panel9.Visible = False
      Else
        Panel9.Visible = True
      End If
      If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
        Panel12.Visible = True
      Else
        Panel12.Visible = False
      End If

      CheckBox3.Checked = CBool(IndataConfig(16))
      ' Setting ComboBox1 raises ComboBox1_SelectedIndexChanged, which relabels CheckBox22 and
      ' CheckBox25 for the loaded engine type.
      ComboBox1.SelectedIndex = CInt(IndataConfig(17))
      ' The stored value is 1-based against SPN_C, so a stored 0 gives -1 and clears the
      ' selection.
      ComboBox2.SelectedIndex = CInt(IndataConfig(18)) - 1

      NumericUpDown1.Value = IndataConfig(19)

      ' TrackBar1, the rated speed, is set before the percentage bars. Any value outside a track
      ' bar's Minimum to Maximum throws and jumps to the Catch, leaving later controls unset.
      TrackBar1.Value = IndataConfig(20)
      TrackBar2.Value = IndataConfig(21)
      TrackBar3.Value = IndataConfig(22)

      NumericUpDown2.Value = IndataConfig(23)

      TrackBar25.Value = IndataConfig(25)
      TrackBar26.Value = IndataConfig(26)
      Call selectCheck()
      ComboBox3.SelectedIndex = CInt(IndataConfig(27))

      CheckBox2.Checked = CBool(IndataConfig(49))

      ' Values of 0 or above 100 are ignored, leaving NumericUpDown8 at its current value instead
      ' of throwing.
      If IndataConfig(65) >= 1 And IndataConfig(65) <= 100 Then
        NumericUpDown8.Value = IndataConfig(65)
      End If

      ' These two bars load only when RealTimeData(39) is 0 or at least 29, and otherwise keep
      ' their existing positions.
      If RealTimeData(39) >= 29 Or RealTimeData(39) = 0 Then
        TrackBar4.Value = IndataConfig(66)
        TrackBar5.Value = IndataConfig(67)
        ' Label27 is set here from the raw config value, and Frm_Engine_Load sets it again from
        ' TrackBar5.
        Label27.Text = CUInt(IndataConfig(67)) & "s"
      End If

      If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
        TrackBar8.Value = IndataConfig(68)
        TrackBar7.Value = IndataConfig(69)
      End If
      Dim TempWord As UInt16
      ' IndataConfig(70) packs sixteen display-enable flags, and (TempWord >> n) Mod 2 isolates
      ' bit n. Bit 0 maps to CheckBox20 and so on up to bit 15 on CheckBox35, so a word of 5
      ' (binary 101) checks only CheckBox20 and CheckBox22. Assigning to UInt16 throws for values
      ' outside 0 to 65535.
      TempWord = IndataConfig(70)
      CheckBox20.Checked = CBool((TempWord >> 0) Mod 2)
      CheckBox21.Checked = CBool((TempWord >> 1) Mod 2)
      CheckBox22.Checked = CBool((TempWord >> 2) Mod 2)
      CheckBox23.Checked = CBool((TempWord >> 3) Mod 2)
      CheckBox24.Checked = CBool((TempWord >> 4) Mod 2)
      CheckBox25.Checked = CBool((TempWord >> 5) Mod 2)
      CheckBox26.Checked = CBool((TempWord >> 6) Mod 2)
      CheckBox27.Checked = CBool((TempWord >> 7) Mod 2)
      CheckBox28.Checked = CBool((TempWord >> 8) Mod 2)
      CheckBox29.Checked = CBool((TempWord >> 9) Mod 2)
      CheckBox30.Checked = CBool((TempWord >> 10) Mod 2)
      CheckBox31.Checked = CBool((TempWord >> 11) Mod 2)
      CheckBox32.Checked = CBool((TempWord >> 12) Mod 2)
      CheckBox33.Checked = CBool((TempWord >> 13) Mod 2)
      CheckBox34.Checked = CBool((TempWord >> 14) Mod 2)
      CheckBox35.Checked = CBool((TempWord >> 15) Mod 2)

      TrackBar6.Value = IndataConfig(73)
      TrackBar9.Value = IndataConfig(74)

      ' TrackBar10 comes from entry 89 while its neighbour TrackBar11 uses entry 75.
      TrackBar10.Value = IndataConfig(89)
      TrackBar11.Value = IndataConfig(75)
      ComboBox4.SelectedIndex = CInt(IndataConfig(76))

      If RealTimeData(39) >= 77 Or RealTimeData(39) = 0 Then
        ComboBox10.SelectedIndex = IndataConfig(77)
      End If
      If RealTimeData(39) >= 80 Or RealTimeData(39) = 0 Then
        ComboBox5.SelectedIndex = IndataConfig(78)
      End If
      CheckBox4.Checked = CBool(IndataConfig(72))
      ' IndataConfig(71) packs the second flag set: bits 0 to 2 go to CheckBox6, 7 and 8, and bits
      ' 3 to 11 go to CheckBox11 to 19. Bits 12 to 15 go to CheckBox37, 36, 39 and 38 in that
      ' order, so a word of 4096 checks only CheckBox37.
      TempWord = IndataConfig(71)
      CheckBox6.Checked = CBool((TempWord >> 0) Mod 2)
      CheckBox7.Checked = CBool((TempWord >> 1) Mod 2)
      CheckBox8.Checked = CBool((TempWord >> 2) Mod 2)
      CheckBox11.Checked = CBool((TempWord >> 3) Mod 2)
      CheckBox12.Checked = CBool((TempWord >> 4) Mod 2)
      CheckBox13.Checked = CBool((TempWord >> 5) Mod 2)
      CheckBox14.Checked = CBool((TempWord >> 6) Mod 2)
      CheckBox15.Checked = CBool((TempWord >> 7) Mod 2)
      CheckBox16.Checked = CBool((TempWord >> 8) Mod 2)
      CheckBox17.Checked = CBool((TempWord >> 9) Mod 2)
      CheckBox18.Checked = CBool((TempWord >> 10) Mod 2)
      CheckBox19.Checked = CBool((TempWord >> 11) Mod 2)
      CheckBox37.Checked = CBool((TempWord >> 12) Mod 2)
      CheckBox36.Checked = CBool((TempWord >> 13) Mod 2)
      CheckBox39.Checked = CBool((TempWord >> 14) Mod 2)
      CheckBox38.Checked = CBool((TempWord >> 15) Mod 2)

      If RealTimeData(39) >= 109 Or RealTimeData(39) = 0 Then
        ' This is assigned straight from the config entry, so the implicit conversion treats any
        ' non-zero value as checked.
        CheckBox40.Checked = IndataConfig(92)
      End If

      ' This line is reached only when every assignment above succeeded, and it enables the
      ' write-back in Frm_Engine_FormClosed.
      Value_Loaded = True
    Catch ex As Exception
      ' Any exception stops loading midway: earlier controls keep their loaded values, later ones
      ' keep whatever they held, and Value_Loaded is not set by this call.
      MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
    End Try
  End Sub

End Class
