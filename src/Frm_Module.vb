''' <summary>
''' Maps check boxes, combo boxes, sliders and three password boxes to fixed slots of the shared
''' IndataConfig array. Which controls show depends on the model string in InitValue(0), the caption
''' language in InitValue(1), the level in OperatePower and the number in RealTimeData(39). Load
''' sets captions and list items, then ReadValue copies slots into controls; WriteValue copies them
''' back when the form closes after a successful read, or when Enabled changes while ReadWriteFlag
''' is 2, and flag 1 reloads instead. PackedLayout decides, for reading, writing and key filtering
''' alike, whether passwords are packed two characters per slot or kept as one number for the first
''' box only. Check-box handlers tie paired controls together and, on two models, rename and retag a
''' node group in the main window's TreeView.
''' </summary>
Public Class Frm_Module
    Const charSet1 As String = "0123456789abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ" '密码没有限制;是所有的数字,小写大写字符 
    ''' <summary>
    ''' Filters TextBox1 keystrokes only in the numeric layout, where IndataConfig(95) holds the
    ''' password as a number; the KeyPress handler lets Backspace through separately.
    ''' </summary>
    Const charSet As String = "0123456789" '密码只能输入数字
    ''' <summary>
    ''' Eye-toggle state for TextBox1's icon: True means the text is shown unmasked. isOpen1 and
    ''' isOpen2 below do the same for TextBox2 and TextBox3, each flipped only by its own PictureBox
    ''' click.
    ''' </summary>
    Dim isOpen As Boolean = False 'pictruebox的图片显示
    Dim isOpen1 As Boolean = False
    Dim isOpen2 As Boolean = False
    ''' <summary>
    ''' Becomes True only at the end of a ReadValue that did not throw. FormClosed writes back only
    ''' when it is True, so controls that were never filled from IndataConfig cannot overwrite the
    ''' array.
    ''' </summary>
    Private Value_Loaded As Boolean = False                      '画面值已读取

    ''' <summary>
    ''' True when all three role passwords use the packed-text layout: RealTimeData(39) is 0, at
    ''' least 46 on EVRILINS or at least 107 on EVRILINA (And binds tighter than Or). Otherwise
    ''' only TextBox1 is kept, as a number in IndataConfig(95).
    ''' </summary>
    Private Function PackedLayout() As Boolean
        ' Worked cases: RealTimeData(39) = 50 gives True on EVRILINS (50 >= 46) but False on
        ' EVRILINA (50 < 107); RealTimeData(39) = 0 gives True on every model, and any model name
        ' outside those two needs 0 to be True.
        Return RealTimeData(39) = 0 Or RealTimeData(39) >= 46 And InitValue(0) = "EVRILINS" Or RealTimeData(39) >= 107 And InitValue(0) = "EVRILINA"
    End Function

    ''' <summary>
    ''' Acts only when ReadWriteFlag was set before Enabled changed: 1 reloads the controls from
    ''' IndataConfig, 2 stores them, and any other value does nothing.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        ' The three flags are cleared before the reload because ReadValue copies them into
        ' CheckBox28 to CheckBox30, so a reload starts with every role password box unchecked and
        ' its text box disabled.
        If ReadWriteFlag = 1 Then
            IFWriteEngineerPassword = False
            IFWriteTechnicianPassword = False
            IFWriteOperatorPassword = False
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Reset so that a later Enabled change with no new request neither reloads nor writes
        ' again.
        ReadWriteFlag = 0
    End Sub

    ''' <summary>
    ''' 窗口关闭 写值
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Value_Loaded guards the write: if ReadValue threw, the controls may hold placeholder or
        ' partial values, and writing them would replace the stored configuration.
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before the model checks, because the EVRILINS branch overwrites the CheckBox17
        ' and CheckBox16 captions set here.
        Linguister()

        ' OperatePower picks which role password boxes may be edited: 1 allows only the operator
        ' box, 2 only the technician box, 4 all three plus the two role-enable boxes; any other
        ' value disables all three and hides those two.
        If OperatePower = 1 Then
            CheckBox28.Enabled = False
            CheckBox29.Enabled = False
            CheckBox30.Enabled = True
            CheckBox32.Visible = False
            CheckBox33.Visible = False
        ElseIf OperatePower = 2 Then
            CheckBox28.Enabled = False
            CheckBox29.Enabled = True
            CheckBox30.Enabled = False
            CheckBox32.Visible = False
            CheckBox33.Visible = False
        ElseIf OperatePower = 4 Then
            CheckBox28.Enabled = True
            CheckBox29.Enabled = True
            CheckBox30.Enabled = True
            CheckBox32.Visible = True
            CheckBox33.Visible = True
        Else
            CheckBox28.Enabled = False
            CheckBox29.Enabled = False
            CheckBox30.Enabled = False
            CheckBox32.Visible = False
            CheckBox33.Visible = False
        End If

        ' Hidden for every model; the EVRILINA branch shows it again.
        CheckBox26.Visible = False

        ' Each model shows its own subset of module boxes and option controls; Panel2 is hidden
        ' only for EVRILINA, and GroupBox1 is shrunk to 55 pixels high for EVRILINE and set to 120
        ' for EVRILINA.
        If InitValue(0) = "EVRILINE" Then
            GroupBox1.Size = New Size(672, 55)
            CheckBox2.Visible = False
            CheckBox7.Visible = False
            CheckBox8.Visible = False
            CheckBox3.Visible = False
            CheckBox9.Visible = False
            CheckBox21.Visible = False
            Panel2.Visible = True
            CheckBox20.Visible = False
            ComboBox7.Visible = False
            ComboBox8.Visible = False
            Label31.Visible = False
            CheckBox24.Visible = False
            CheckBox25.Visible = False
        ElseIf InitValue(0) = "EVRILINA" Then
            GroupBox1.Size = New Size(672, 120)
            CheckBox2.Visible = False
            CheckBox7.Visible = False
            CheckBox8.Visible = False
            Panel2.Visible = False
            CheckBox20.Visible = True
            Label1.Visible = False
            ComboBox1.Visible = False
            ComboBox7.Visible = True
            ComboBox8.Visible = True
            Label31.Visible = True
            CheckBox24.Visible = True
            CheckBox25.Visible = False
            CheckBox26.Visible = True
        ElseIf InitValue(0) = "EVRILINS" Then
            CheckBox17.Text = "AIN24 1"
            CheckBox16.Text = "AIN24 2"
            Panel2.Visible = True
            CheckBox20.Visible = True
            Label1.Visible = False
            ComboBox1.Visible = False
            ComboBox7.Visible = True
            ComboBox8.Visible = False
            Label31.Visible = False
            CheckBox24.Visible = False
            CheckBox25.Visible = True
        Else
            ' Models other than the three named ones hide the CAN ID and maintenance controls
            ' here; ReadValue, which runs later, sets the visibility of those same controls again
            ' from its own model test.
            GroupBox4.Visible = False
            Label25.Visible = False
            CheckBox23.Visible = False
            NumericUpDown2.Visible = False
            ' If the value changes, this raises the shared ValueChanged handler, which also copies
            ' it into NumericUpDown2 and Label24.
            TrackBar2.Value = 0
            Label24.Visible = False
            Label23.Visible = False
            Panel2.Visible = True
            CheckBox20.Visible = False
            CheckBox21.Visible = False
            ComboBox7.Visible = False
            ComboBox8.Visible = False
            Label31.Visible = False
            CheckBox24.Visible = False
            CheckBox25.Visible = False
        End If

        ' These three lists are filled for every language; the lists below are filled only when
        ' InitValue(1) is 0 or 1, so any other value leaves ComboBox1 to ComboBox5 and ComboBox8
        ' empty.
        ComboBox9.Items.AddRange(ParaSet.Com_C)
        ComboBox6.Items.AddRange(ParaSet.Remote_Can_Com_C)
        ComboBox7.Items.AddRange(ParaSet.StopBit_C)
        ' Items must be added before ReadValue runs, because ReadValue selects entries by index
        ' and an index past the end of an empty or short list throws.
        If InitValue(1) = 0 Then
            ComboBox1.Items.AddRange(ParaSet.ShangDianModule_C)
            ComboBox2.Items.AddRange(ParaSet.Can_Com_C)
            ComboBox3.Items.AddRange(ParaSet.Language_C)
            ' ComboBox4 and ComboBox5 get model-specific item sets for EVRILINA and EVRILINE;
            ' EVRILINS, EVRILIN and any other model share the generic set.
            If InitValue(0) = "EVRILINA" Then
                ComboBox4.Items.AddRange(ParaSet.WTS_GL_9000A_C)
                ComboBox5.Items.AddRange(ParaSet.OPS_GL_9000A_C)
            ElseIf InitValue(0) = "EVRILINE" Then
                ComboBox4.Items.AddRange(ParaSet.WTS_GL_9000E_C)
                ComboBox5.Items.AddRange(ParaSet.OPS_GL_9000E_C)
            Else
                ComboBox4.Items.AddRange(ParaSet.WTS_GL_C)
                ComboBox5.Items.AddRange(ParaSet.OPS_GL_C)
            End If
            ComboBox8.Items.AddRange(ParaSet.SelfCheckType_C)
        ElseIf InitValue(1) = 1 Then
            ComboBox1.Items.AddRange(ParaSet.ShangDianModule_E)
            ComboBox2.Items.AddRange(ParaSet.Can_Com_C)
            ComboBox3.Items.AddRange(ParaSet.Language_E)
            If InitValue(0) = "EVRILINA" Then
                ComboBox4.Items.AddRange(ParaSet.WTS_GL_9000A_E)
                ComboBox5.Items.AddRange(ParaSet.OPS_GL_9000A_E)
            ElseIf InitValue(0) = "EVRILINE" Then
                ComboBox4.Items.AddRange(ParaSet.WTS_GL_9000E_E)
                ComboBox5.Items.AddRange(ParaSet.OPS_GL_9000E_E)
            Else
                ComboBox4.Items.AddRange(ParaSet.WTS_GL_E)
                ComboBox5.Items.AddRange(ParaSet.OPS_GL_E)
            End If

            ComboBox8.Items.AddRange(ParaSet.SelfCheckType_E)
        End If

        ' Placeholder text set before ReadValue. In the numeric layout ReadValue replaces only
        ' TextBox1, so TextBox2 and TextBox3 keep this value, which their TextChanged handlers
        ' judge as digits only.
        TextBox1.Text = "00000"
        TextBox2.Text = "00000"
        TextBox3.Text = "00000"

        ' Runs after every caption, visibility and list change above, so the selections it makes
        ' land on filled lists and its own visibility test has the last word.
        ReadValue()

        ' Set directly because ReadValue's assignment to TrackBar1 raises ValueChanged only when
        ' the value actually changes, so the label could otherwise miss a stored value equal to
        ' the slider's starting value.
        Label10.Text = TrackBar1.Value
        ' With the input method disabled, an IME cannot compose non-ASCII text into the password
        ' boxes, which complements the key filters below.
        TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
    End Sub

    ''' <summary>
    ''' Sets all captions for the two supported languages; Load calls it before the model checks so
    ''' that model-specific captions override these.
    ''' </summary>
    Sub Linguister()

        ' Language 0 gets Chinese captions with descriptions in parentheses, and any other value
        ' takes the English branch. The English branch sets fewer captions, so labels it skips,
        ' such as units, ranges, Label10, Label24 and Label27, keep the text they already have.
        If InitValue(1) = 0 Then
            CheckBox1.Text = "RPU560(安保模块)"
            CheckBox10.Text = "HRM3300(远传模块)1"
            CheckBox11.Text = "LA16(LED显示扩展模块)2"
            CheckBox12.Text = "AIN16_C(电流采集扩展模块)2"
            CheckBox13.Text = "AIN16_C(电流采集扩展模块)1"
            CheckBox14.Text = "AIN16_PT(PT100采集扩展模块)2"
            CheckBox15.Text = "AIN16_PT(PT100采集扩展模块)1"
            CheckBox16.Text = "AIN16_K(K型热电偶采集扩展模块)2"
            CheckBox17.Text = "AIN16_K(K型热电偶采集扩展模块)1"
            CheckBox18.Text = "AIN16_M01(综合处理扩展模块)2"
            CheckBox19.Text = "AIN16_M01(综合处理扩展模块)1"
            CheckBox2.Text = "DIN16(输入口扩展模块)1"
            CheckBox20.Text = "AIN8(模拟量输入模块)"
            CheckBox21.Text = "HMP300模块"
            CheckBox22.Text = "维护使能"
            CheckBox23.Text = "TALDAVEX9800RM使能"
            CheckBox24.Text = "远程复位使能"
            CheckBox25.Text = "AIN16_M01新(综合处理扩展模块)"
            CheckBox26.Text = "AIN8(模拟量输入模块)2"
            CheckBox27.Text = "USB锁定"
            CheckBox28.Text = "工程师"
            CheckBox29.Text = "技术员"
            CheckBox3.Text = "DOUT16(输出口扩展模块)1"
            CheckBox30.Text = "操作员"
            CheckBox4.Text = "AIN16(传感器扩展模块)1"
            CheckBox5.Text = "LA16(LED显示扩展模块)1"
            CheckBox6.Text = "HRM3300(远传模块)2"
            CheckBox7.Text = "DIN16(输入口扩展模块)2"
            CheckBox8.Text = "DOUT16(输出口扩展模块)2"
            CheckBox9.Text = "AIN16(传感器扩展模块)2"
            GroupBox1.Text = "扩展模块选择"
            GroupBox2.Text = "串口设置"
            GroupBox3.Text = "主屏仪表显示"
            GroupBox7.Text = "模块选项"
            Label1.Text = "模块上电模式"
            Label10.Text = "1"
            Label11.Text = "波特率"
            Label12.Text = "数据位"
            Label13.Text = "奇偶校验位"
            Label14.Text = "停止位"
            Label15.Text = "(1-254)"
            Label16.Text = "2"
            Label17.Text = "8"
            Label18.Text = "无"
            Label19.Text = "注：密码请包含数字、大小写字母。"
            Label2.Text = "模块地址"
            Label20.Text = "主屏压力显示"
            Label21.Text = "kbps"
            Label22.Text = "远控CAN波特率"
            Label23.Text = "(0-10)"
            Label24.Text = "0"
            Label25.Text = "CAN模块ID"
            Label26.Text = "(0-6000)h"
            Label27.Text = "0"
            Label28.Text = "维护时间"
            Label29.Text = "主屏温度显示"
            Label3.Text = "语言选择"
            Label30.Text = "h"
            Label31.Text = "自检模式"
            Label32.Text = "注：密码请包含数字、大小写字母。"
            Label4.Text = "注：密码请包含数字、大小写字母。"
            Label5.Text = "扩展模块波特率"
            Label6.Text = "kbps"
            Label7.Text = "bps"
            Label8.Text = "注:关联水加热控制传感器"
            Label9.Text = "注:关联起动成功油压传感器"
            CheckBox31.Text = "通信加密使能"
            CheckBox32.Text = "技术员权限使能"
            CheckBox33.Text = "操作员权限使能"
        Else
            CheckBox1.Text = "RPU560"
            CheckBox10.Text = "HRM3300-1"
            CheckBox11.Text = "LA16-2"
            CheckBox12.Text = "AIN16_C-2"
            CheckBox13.Text = "AIN16_C-1"
            CheckBox14.Text = "AIN16_PT-2"
            CheckBox15.Text = "AIN16_PT-1"
            CheckBox16.Text = "AIN16_K-2"
            CheckBox17.Text = "AIN16_K-1"
            CheckBox18.Text = "AIN16_M01-2"
            CheckBox19.Text = "AIN16_M01-1"
            CheckBox2.Text = "DIN16-1"
            CheckBox20.Text = "AIN8"
            CheckBox21.Text = "HMP300 Moudle"
            CheckBox22.Text = "Maintenance Enable"
            CheckBox23.Text = "TALDAVEX9800RM Enable"
            CheckBox24.Text = "Remote Reset"
            CheckBox25.Text = "AIN16_M01New"
            CheckBox26.Text = "AIN8-2"
            CheckBox27.Text = "USB Lock Enable"
            CheckBox3.Text = "DOUT16-1"
            CheckBox4.Text = "AIN16-1"
            CheckBox5.Text = "LA16-1"
            CheckBox6.Text = "HRM3300-2"
            CheckBox7.Text = "DIN16-2"
            CheckBox8.Text = "DOUT16-2"
            CheckBox9.Text = "AIN16-2"
            GroupBox1.Text = "Expand Module Enable"
            GroupBox2.Text = "Communications Settings"
            GroupBox3.Text = "Display on the main screen"
            GroupBox7.Text = "Module Options"
            Label1.Text = "Power On Mode"
            Label11.Text = "Baud Rate"
            Label12.Text = "Data Bit"
            Label13.Text = "Parity Bit"
            Label14.Text = "Stop Bit"
            Label18.Text = "None"
            Label2.Text = "Slave ID"
            Label20.Text = "Pressure"
            Label22.Text = "Remote CAN Baud Rate"
            Label25.Text = "CAN ID"
            Label28.Text = "MaintenanceTime"
            Label29.Text = "Temperature"
            Label3.Text = "Language"
            Label31.Text = "Self-Check Type"
            Label5.Text = "Exp_CAN Baud Rate"
            Label8.Text = "Note: Related to temperature heat"
            Label9.Text = "Note: Related to crank disconntct(pressure)"
            Label19.Text = "Note: Please include numbers and letters in your password."
            Label32.Text = "Note: Please include numbers and letters in your password."
            Label4.Text = "Note: Please include numbers and letters in your password."
            CheckBox31.Text = "Comm. Enc. Enable"
            CheckBox32.Text = "Technician Enable"
            CheckBox33.Text = "Operator Enable"
            CheckBox28.Text = "Engineer"
            CheckBox29.Text = "Technician"
            CheckBox30.Text = "Operator"
        End If
    End Sub

    ''' <summary>
    ''' 从数组读取配置数据,并在页面更新
    ''' </summary>
    ''' <remarks></remarks>
    Sub ReadValue()
        ' Any exception, such as a slot value outside a combo box's item range or a track bar's
        ' range, lands in the Catch. Controls assigned before the failure keep their new values,
        ' and Value_Loaded stays False.
        Try

            ' And binds tighter than Or. The CAN ID and maintenance controls show only on EVRILINA
            ' with RealTimeData(39) of 0 or at least 37. This is the same test that guards slots
            ' 119 to 122 below and in WriteValue.
            If InitValue(0) <> "EVRILINA" Or RealTimeData(39) < 37 And RealTimeData(39) > 0 Then '主图样式
                GroupBox4.Visible = False
                Label25.Visible = False
                CheckBox23.Visible = False
                NumericUpDown2.Visible = False
                TrackBar2.Visible = False
                Label24.Visible = False
                Label23.Visible = False
            Else
                GroupBox4.Visible = True
                Label25.Visible = True
                CheckBox23.Visible = True
                NumericUpDown2.Visible = True
                TrackBar2.Visible = True
                Label24.Visible = True
                Label23.Visible = True
            End If

            ' Each slot value is used as a zero-based item index, and WriteValue stores
            ' SelectedIndex back unchanged: slot 96 = 2 selects the third item, and a box with no
            ' selection is saved as -1.
            ComboBox1.SelectedIndex = IndataConfig(96)
            ComboBox2.SelectedIndex = IndataConfig(108)

            ' When the value differs, this raises the shared ValueChanged handler, which syncs
            ' NumericUpDown1 and Label10.
            TrackBar1.Value = IndataConfig(93)
            ComboBox3.SelectedIndex = IndataConfig(94)

            ' These come from the globals, not from IndataConfig. Setting Checked raises the
            ' CheckedChanged handlers, which enable the matching password box, note label and eye
            ' icon.
            CheckBox28.Checked = IFWriteEngineerPassword
            CheckBox29.Checked = IFWriteTechnicianPassword
            CheckBox30.Checked = IFWriteOperatorPassword

            ' WriteValue and both TextBox1 key handlers ask PackedLayout too, so a password is
            ' read and written in the same layout.
            If PackedLayout() Then
                '解密 ascll码
                TextBox1.Text = ChrW(IndataConfig(5410) Mod 256) & ChrW(IndataConfig(5409) >> 8) & ChrW(IndataConfig(5409) Mod 256) & ChrW(IndataConfig(5408) >> 8) & ChrW(IndataConfig(5408) Mod 256)
                ' TextBox2 uses slots 5413 to 5415 and TextBox3 slots 5416 to 5418 in the same
                ' order. Setting Text runs the TextChanged handlers, which decide whether each
                ' strength icon shows before WriteValue checks it.
                TextBox2.Text = ChrW(IndataConfig(5415) Mod 256) & ChrW(IndataConfig(5414) >> 8) & ChrW(IndataConfig(5414) Mod 256) & ChrW(IndataConfig(5413) >> 8) & ChrW(IndataConfig(5413) Mod 256)
                TextBox3.Text = ChrW(IndataConfig(5418) Mod 256) & ChrW(IndataConfig(5417) >> 8) & ChrW(IndataConfig(5417) Mod 256) & ChrW(IndataConfig(5416) >> 8) & ChrW(IndataConfig(5416) Mod 256)
            Else
                ' Numeric layout keeps only the first password, as a plain number; leading zeros
                ' are lost, so an entry of 0123 saved through Val comes back as 123.
                TextBox1.Text = CStr(IndataConfig(95))
            End If

            ' Integer slots convert to Boolean: zero unchecks and any other value checks.
            ' WriteValue stores 1 or 0 for these, so the round trip is stable.
            CheckBox32.Checked = IndataConfig(5419)
            CheckBox33.Checked = IndataConfig(5420)


            CheckBox27.Checked = IndataConfig(5411)
            CheckBox31.Checked = IndataConfig(5412)

            ' Same zero-based index mapping as ComboBox1; ComboBox9, ComboBox6 and ComboBox7 were
            ' filled for every language, the others only for language 0 or 1.
            ComboBox9.SelectedIndex = IndataConfig(98)
            ComboBox4.SelectedIndex = IndataConfig(55)
            ComboBox5.SelectedIndex = IndataConfig(27)
            ComboBox6.SelectedIndex = IndataConfig(97)

            ' Setting these raises CheckBoxNum_CheckedChanged, which enables or clears the
            ' second-unit partner of a first-unit box. Each first-unit box is set before its
            ' partner (CheckBox2 before CheckBox7, CheckBox13 before CheckBox12, CheckBox15 before
            ' CheckBox14), so the partner ends with its own stored value.
            CheckBox1.Checked = IndataConfig(99)
            CheckBox2.Checked = IndataConfig(102)
            CheckBox3.Checked = IndataConfig(100)
            CheckBox4.Checked = IndataConfig(104)
            CheckBox5.Checked = IndataConfig(106)
            CheckBox7.Checked = IndataConfig(103)
            CheckBox8.Checked = IndataConfig(101)
            CheckBox9.Checked = IndataConfig(105)
            CheckBox11.Checked = IndataConfig(107)
            CheckBox13.Checked = IndataConfig(109)
            CheckBox12.Checked = IndataConfig(110)
            CheckBox15.Checked = IndataConfig(111)
            CheckBox14.Checked = IndataConfig(112)
            CheckBox17.Checked = IndataConfig(113)
            CheckBox16.Checked = IndataConfig(114)
            CheckBox19.Checked = IndataConfig(115)
            CheckBox18.Checked = IndataConfig(116)

            ' CheckBox20 and CheckBox21 are loaded only for EVRILINA and EVRILINS, while
            ' WriteValue stores slots 117 and 118 for every model.
            If InitValue(0) = "EVRILINA" Then
                CheckBox20.Checked = IndataConfig(117)
                CheckBox21.Checked = IndataConfig(118)

                If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                    CheckBox23.Checked = IndataConfig(119)
                    TrackBar2.Value = IndataConfig(120)
                    CheckBox22.Checked = IndataConfig(121)
                    TrackBar3.Value = IndataConfig(122)
                End If

                ' Slot 124 holds the item index plus one, and WriteValue adds the one back: slot 2
                ' selects index 1, and slot 0 gives -1, which leaves ComboBox7 with no selection.
                ComboBox7.SelectedIndex = IndataConfig(124) - 1
                ' Unlike ComboBox7, ComboBox8 uses its slot value directly as the index.
                ComboBox8.SelectedIndex = IndataConfig(123)
                CheckBox24.Checked = IndataConfig(125)
                ' Slot 126 is read into CheckBox26 only at 0 or 86 and above, a stricter gate than
                ' slots 119 to 122; WriteValue uses the same gate.
                If RealTimeData(39) >= 86 Or RealTimeData(39) = 0 Then
                    CheckBox26.Checked = IndataConfig(126)
                End If

            ElseIf InitValue(0) = "EVRILINS" Then
                ' EVRILINS reads the same ComboBox7 slot with the same offset, but puts slot 126
                ' into CheckBox25 and skips slots 119 to 125 apart from 124.
                ComboBox7.SelectedIndex = IndataConfig(124) - 1
                CheckBox20.Checked = IndataConfig(117)
                CheckBox25.Checked = IndataConfig(126)
                CheckBox21.Checked = IndataConfig(118)

            End If

            ' Reached only when every assignment above succeeded; FormClosed relies on this flag.
            Value_Loaded = True
        Catch ex As Exception
            ' The message is prefixed with the form's caption; the exception detail itself is not
            ' shown.
            MsgBox(Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Active only in the numeric layout; the packed layout returns at once, since its text is not
    ''' a number.
    ''' </summary>
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        Dim TextBoxText As String
        If PackedLayout() Then
            Exit Sub
        End If
        TextBoxText = ""
        ToolTip1.Hide(TextBox1)
        ' Only a five-character text is clamped: 12345 becomes 9999 and the tooltip shows the
        ' range, while any shorter digit string is already within 0 to 9999.
        If Len(TextBox1.Text) = 5 Then
            If Val(TextBox1.Text) > 9999 Then
                TextBox1.Text = "9999"
            End If
            If InitValue(1) = 0 Then
                ToolTip1.Show("密码范围(0-9999)", TextBox1)
            ElseIf InitValue(1) = 1 Then
                ToolTip1.Show("Password range(0-9999)", TextBox1)
            End If
            ' Keeps the caret in the box so the user can correct the clamped value right away.
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The filter depends on the same layout test as ReadValue and WriteValue, so the characters a
    ''' user can type always match the way they will be stored.
    ''' </summary>
    Private Sub textbox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If PackedLayout() Then
            ' The packed layout accepts printable ASCII 33 to 126 plus Backspace, except '%' (37)
            ' and the apostrophe (39). Space and anything above 126, including full-width
            ' punctuation, are rejected, which keeps each character below 256 for the byte packing
            ' in WriteValue.
            If ((e.KeyChar < Microsoft.VisualBasic.ChrW(33) Or e.KeyChar > Microsoft.VisualBasic.ChrW(126)) And e.KeyChar <> vbBack) Or e.KeyChar = Microsoft.VisualBasic.ChrW(37) Or e.KeyChar = Microsoft.VisualBasic.ChrW(39) Then
                e.Handled = True
            End If
        Else
            ' The numeric layout accepts only digits and Backspace; the '%' and apostrophe tests
            ' cannot match here, since neither is in charSet.
            If (charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack) Or e.KeyChar = Microsoft.VisualBasic.ChrW(37) Or e.KeyChar = Microsoft.VisualBasic.ChrW(39) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1 in the packed layout, because TextBox2 is only ever saved in packed
    ''' form.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If ((e.KeyChar < Microsoft.VisualBasic.ChrW(33) Or e.KeyChar > Microsoft.VisualBasic.ChrW(126)) And e.KeyChar <> vbBack) Or e.KeyChar = Microsoft.VisualBasic.ChrW(37) Or e.KeyChar = Microsoft.VisualBasic.ChrW(39) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Same filter as TextBox2, for the operator password.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If ((e.KeyChar < Microsoft.VisualBasic.ChrW(33) Or e.KeyChar > Microsoft.VisualBasic.ChrW(126)) And e.KeyChar <> vbBack) Or e.KeyChar = Microsoft.VisualBasic.ChrW(37) Or e.KeyChar = Microsoft.VisualBasic.ChrW(39) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three sliders and copies every slider to its NumericUpDown and label,
    ''' not just the one that moved. NumericUpDown.Value throws on a value outside its Minimum to
    ''' Maximum, so each pair needs matching ranges.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged
        NumericUpDown1.Value = TrackBar1.Value
        Label10.Text = TrackBar1.Value
        NumericUpDown3.Value = TrackBar3.Value
        Label27.Text = TrackBar3.Value
        NumericUpDown2.Value = TrackBar2.Value
        Label24.Text = TrackBar2.Value

    End Sub

    ''' <summary>
    ''' Mirror of the slider handler. The two handlers call each other, but the loop stops because
    ''' assigning a Value equal to the current one raises no ValueChanged.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged
        TrackBar1.Value = NumericUpDown1.Value
        TrackBar3.Value = NumericUpDown3.Value
        TrackBar2.Value = NumericUpDown2.Value
    End Sub

    ''' <summary>
    ''' Greys out the maintenance-time slider, its number box and labels while maintenance is off;
    ''' their values are still stored by WriteValue.
    ''' </summary>
    Private Sub CheckBox22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        If CheckBox22.Checked = True Then
            Label28.Enabled = True
            NumericUpDown3.Enabled = True
            TrackBar3.Enabled = True
            Label27.Enabled = True
            Label26.Enabled = True
        Else
            Label28.Enabled = False
            NumericUpDown3.Enabled = False
            TrackBar3.Enabled = False
            Label27.Enabled = False
            Label26.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs both when the user clicks and when ReadValue sets Checked. It first keeps paired boxes
    ''' consistent, then on EVRILIN and EVRILINS relabels the temperature-module nodes of the main
    ''' window's tree to match the chosen module types.
    ''' </summary>
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox13.CheckedChanged, CheckBox14.CheckedChanged, CheckBox15.CheckedChanged, CheckBox16.CheckedChanged, CheckBox17.CheckedChanged, CheckBox18.CheckedChanged, CheckBox19.CheckedChanged, CheckBox10.CheckedChanged
        Dim senderBox As CheckBox = sender
        Dim index1, index2 As UInt32

        ' Most cases make the second unit selectable only while the first is checked, and
        ' unchecking the first also unchecks the second, so a second unit can never be saved
        ' without its first.
        Select Case senderBox.Name
            Case "CheckBox10"
                CheckBox6.Enabled = senderBox.Checked
                If senderBox.Checked = False Then
                    CheckBox6.Checked = False
                End If
            Case "CheckBox2"
                CheckBox7.Enabled = senderBox.Checked
                If senderBox.Checked = False Then
                    CheckBox7.Checked = False
                End If
            Case "CheckBox3"
                CheckBox8.Enabled = senderBox.Checked
                If senderBox.Checked = False Then
                    CheckBox8.Checked = False
                End If
            Case "CheckBox4"
                CheckBox9.Enabled = senderBox.Checked
                If senderBox.Checked = False Then
                    CheckBox9.Checked = False
                End If
            Case "CheckBox5"
                CheckBox11.Enabled = senderBox.Checked
                If senderBox.Checked = False Then
                    CheckBox11.Checked = False
                End If
            Case "CheckBox13"
                CheckBox12.Enabled = senderBox.Checked
                If senderBox.Checked = False Then
                    CheckBox12.Checked = False
                End If
            ' CheckBox15 and CheckBox17 exclude each other. Tag marks the box that last won: when
            ' the other one is newly checked, it takes Tag 1 and unchecks the former winner. That
            ' uncheck re-enters this handler, finds both Tags settled, and returns. When both end
            ' unchecked, CheckBox14 and CheckBox16 are cleared and disabled.
            Case "CheckBox15", "CheckBox17"
                If CheckBox15.Checked = True And CheckBox15.Tag = 0 Then
                    CheckBox15.Tag = 1
                    CheckBox17.Tag = 0
                    CheckBox17.Checked = False
                End If
                If CheckBox17.Checked = True And CheckBox17.Tag = 0 Then
                    CheckBox17.Tag = 1
                    CheckBox15.Tag = 0
                    CheckBox15.Checked = False
                End If
                If CheckBox15.Checked = False And CheckBox17.Checked = False Then
                    CheckBox14.Checked = False
                    CheckBox16.Checked = False
                    CheckBox14.Enabled = False
                    CheckBox16.Enabled = False
                Else
                    CheckBox14.Enabled = True
                    CheckBox16.Enabled = True
                End If
            ' CheckBox14 and CheckBox16 use the same Tag scheme to exclude each other, but do not
            ' enable or disable any other box.
            Case "CheckBox14", "CheckBox16"
                If CheckBox14.Checked = True And CheckBox14.Tag = 0 Then
                    CheckBox14.Tag = 1
                    CheckBox16.Tag = 0
                    CheckBox16.Checked = False
                End If
                If CheckBox16.Checked = True And CheckBox16.Tag = 0 Then
                    CheckBox16.Tag = 1
                    CheckBox14.Tag = 0
                    CheckBox14.Checked = False
                End If
            ' CheckBox18 depends on CheckBox19 the same way the other single pairs do.
            Case "CheckBox19"
                CheckBox18.Enabled = senderBox.Checked
                If senderBox.Checked = False Then
                    CheckBox18.Checked = False
                End If

        End Select


        ' Only EVRILIN and EVRILINS rename the tree. The path Nodes(0).Nodes(6).Nodes(5) must
        ' exist with two children of 16 nodes each. This handler has no Try, so a different tree
        ' shape throws here.
        If InitValue(0) = "EVRILIN" Then
            If InitValue(1) = 0 Then
                If CheckBox15.Checked = True And CheckBox16.Checked = False Then
                    ' The parent node's caption and Tag name one type only when the first unit has
                    ' that type and the second does not have the other; for example, CheckBox15
                    ' with CheckBox16 checked falls to the mixed caption with the PT base Tag.
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT(PT100采集扩展模块)"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                ElseIf CheckBox17.Checked = True And CheckBox14.Checked = False Then
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_K(K型热电偶采集扩展模块)"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1079040
                Else
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/K(温度采集扩展模块)"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                End If
            Else
                If CheckBox15.Checked = True And CheckBox16.Checked = False Then
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT Module"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                ElseIf CheckBox17.Checked = True And CheckBox14.Checked = False Then
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_K Module"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1079040
                Else
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/K Module"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                End If
            End If

            ' The first child is named by whichever first-unit type is checked. index1 records the
            ' base value that the first child's 16 grandchildren count up from; the K base is 256
            ' above the PT base (1079040 - 1078784).
            With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5)

                If CheckBox15.Checked = True Then
                    .Nodes(0).Text = "AIN16_PT-1"
                    .Nodes(0).Tag = 1078784
                    index1 = 1078784
                ElseIf CheckBox17.Checked = True Then
                    .Nodes(0).Text = "AIN16_K-1"
                    .Nodes(0).Tag = 1079040
                    index1 = 1079040
                Else
                    .Nodes(0).Text = "AIN16_PT/K-1"
                    .Nodes(0).Tag = 1078784
                    index1 = 1078784
                End If

                ' When no second-unit type is checked, the second child copies the first unit's
                ' type; each second-unit base is 16 above the matching first-unit base, for
                ' example 1078800 - 1078784.
                If CheckBox14.Checked = True Then
                    .Nodes(1).Text = "AIN16_PT-2"
                    .Nodes(1).Tag = 1078800
                    index2 = 1078800
                ElseIf CheckBox16.Checked = True Then
                    .Nodes(1).Text = "AIN16_K-2"
                    .Nodes(1).Tag = 1079056
                    index2 = 1079056
                Else
                    If CheckBox15.Checked = True Then
                        .Nodes(1).Text = "AIN16_PT-2"
                        .Nodes(1).Tag = 1078800
                        index2 = 1078800
                    ElseIf CheckBox17.Checked = True Then
                        .Nodes(1).Text = "AIN16_K-2"
                        .Nodes(1).Tag = 1079056
                        index2 = 1079056
                    Else
                        .Nodes(1).Text = "AIN16_PT/K-2"
                        .Nodes(1).Tag = 1078800
                        index2 = 1078800
                    End If
                End If
            End With

            ' Grandchild k gets base + k; for example, with CheckBox15 checked,
            ' Nodes(0).Nodes(3).Tag becomes 1078784 + 3 = 1078787.
            With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(0)
                .Nodes(0).Tag = index1 + 0
                .Nodes(1).Tag = index1 + 1
                .Nodes(2).Tag = index1 + 2
                .Nodes(3).Tag = index1 + 3
                .Nodes(4).Tag = index1 + 4
                .Nodes(5).Tag = index1 + 5
                .Nodes(6).Tag = index1 + 6
                .Nodes(7).Tag = index1 + 7
                .Nodes(8).Tag = index1 + 8
                .Nodes(9).Tag = index1 + 9
                .Nodes(10).Tag = index1 + 10
                .Nodes(11).Tag = index1 + 11
                .Nodes(12).Tag = index1 + 12
                .Nodes(13).Tag = index1 + 13
                .Nodes(14).Tag = index1 + 14
                .Nodes(15).Tag = index1 + 15
            End With

            ' The second unit's 16 channels follow from index2; with CheckBox16 checked,
            ' Nodes(1).Nodes(15).Tag is 1079056 + 15 = 1079071.
            With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1)
                .Nodes(0).Tag = index2 + 0
                .Nodes(1).Tag = index2 + 1
                .Nodes(2).Tag = index2 + 2
                .Nodes(3).Tag = index2 + 3
                .Nodes(4).Tag = index2 + 4
                .Nodes(5).Tag = index2 + 5
                .Nodes(6).Tag = index2 + 6
                .Nodes(7).Tag = index2 + 7
                .Nodes(8).Tag = index2 + 8
                .Nodes(9).Tag = index2 + 9
                .Nodes(10).Tag = index2 + 10
                .Nodes(11).Tag = index2 + 11
                .Nodes(12).Tag = index2 + 12
                .Nodes(13).Tag = index2 + 13
                .Nodes(14).Tag = index2 + 14
                .Nodes(15).Tag = index2 + 15
            End With

        ElseIf InitValue(0) = "EVRILINS" Then
            ' EVRILINS follows the same logic and uses the same Tag bases as EVRILIN; only the
            ' captions differ, naming the K-type slot AIN24.
            If InitValue(1) = 0 Then
                If CheckBox15.Checked = True And CheckBox16.Checked = False Then
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT(PT100采集扩展模块)"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                ElseIf CheckBox17.Checked = True And CheckBox14.Checked = False Then
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN24"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1079040
                Else
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/AIN24"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                End If
            Else
                If CheckBox15.Checked = True And CheckBox16.Checked = False Then
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT Module"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                ElseIf CheckBox17.Checked = True And CheckBox14.Checked = False Then
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN24 Module"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1079040
                Else
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/AIN24 Module"
                    EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
                End If
            End If

            ' Same choice of first and second child as in the EVRILIN branch, including the
            ' fallback to the first unit's type.
            With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5)

                If CheckBox15.Checked = True Then
                    .Nodes(0).Text = "AIN16_PT-1"
                    .Nodes(0).Tag = 1078784
                    index1 = 1078784
                ElseIf CheckBox17.Checked = True Then
                    .Nodes(0).Text = "AIN24-1"
                    .Nodes(0).Tag = 1079040
                    index1 = 1079040
                Else
                    .Nodes(0).Text = "AIN16_PT/AIN24-1"
                    .Nodes(0).Tag = 1078784
                    index1 = 1078784
                End If

                If CheckBox14.Checked = True Then
                    .Nodes(1).Text = "AIN16_PT-2"
                    .Nodes(1).Tag = 1078800
                    index2 = 1078800
                ElseIf CheckBox16.Checked = True Then
                    .Nodes(1).Text = "AIN24-2"
                    .Nodes(1).Tag = 1079056
                    index2 = 1079056
                Else
                    If CheckBox15.Checked = True Then
                        .Nodes(1).Text = "AIN16_PT-2"
                        .Nodes(1).Tag = 1078800
                        index2 = 1078800
                    ElseIf CheckBox17.Checked = True Then
                        .Nodes(1).Text = "AIN24-2"
                        .Nodes(1).Tag = 1079056
                        index2 = 1079056
                    Else
                        .Nodes(1).Text = "AIN16_PT/AIN24-2"
                        .Nodes(1).Tag = 1078800
                        index2 = 1078800
                    End If

                End If
            End With

            ' Channel Tags are numbered exactly as for EVRILIN, base + 0 to base + 15.
            With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(0)
                .Nodes(0).Tag = index1 + 0
                .Nodes(1).Tag = index1 + 1
                .Nodes(2).Tag = index1 + 2
                .Nodes(3).Tag = index1 + 3
                .Nodes(4).Tag = index1 + 4
                .Nodes(5).Tag = index1 + 5
                .Nodes(6).Tag = index1 + 6
                .Nodes(7).Tag = index1 + 7
                .Nodes(8).Tag = index1 + 8
                .Nodes(9).Tag = index1 + 9
                .Nodes(10).Tag = index1 + 10
                .Nodes(11).Tag = index1 + 11
                .Nodes(12).Tag = index1 + 12
                .Nodes(13).Tag = index1 + 13
                .Nodes(14).Tag = index1 + 14
                .Nodes(15).Tag = index1 + 15
            End With

            With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1)
                .Nodes(0).Tag = index2 + 0
                .Nodes(1).Tag = index2 + 1
                .Nodes(2).Tag = index2 + 2
                .Nodes(3).Tag = index2 + 3
                .Nodes(4).Tag = index2 + 4
                .Nodes(5).Tag = index2 + 5
                .Nodes(6).Tag = index2 + 6
                .Nodes(7).Tag = index2 + 7
                .Nodes(8).Tag = index2 + 8
                .Nodes(9).Tag = index2 + 9
                .Nodes(10).Tag = index2 + 10
                .Nodes(11).Tag = index2 + 11
                .Nodes(12).Tag = index2 + 12
                .Nodes(13).Tag = index2 + 13
                .Nodes(14).Tag = index2 + 14
                .Nodes(15).Tag = index2 + 15
            End With
        End If
    End Sub

    ''' <summary>
    ''' Checking the engineer box opens TextBox1, its note and its eye icon for editing and marks
    ''' the password for writing; WriteValue recomputes this flag from the box and may clear it.
    ''' </summary>
    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        TextBox1.Enabled = CheckBox28.Checked
        Label19.Enabled = CheckBox28.Checked
        PictureBox1.Enabled = CheckBox28.Checked
        If CheckBox28.Checked = True Then
            ' Giving the icon the text box's colour while enabled makes it read as part of the
            ' input field; unchecked, it takes the form colour.
            PictureBox1.BackColor = TextBox1.BackColor
            IFWriteEngineerPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteEngineerPassword = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles masking of TextBox1. Assigning an empty string to the Char property gives the null
    ''' character, which turns masking off.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen = True Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Technician counterpart of CheckBox28, driving TextBox2, Label4, PictureBox2 and
    ''' IFWriteTechnicianPassword.
    ''' </summary>
    Private Sub CheckBox29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox29.CheckedChanged
        TextBox2.Enabled = CheckBox29.Checked
        Label4.Enabled = CheckBox29.Checked
        PictureBox2.Enabled = CheckBox29.Checked
        If CheckBox29.Checked = True Then
            PictureBox2.BackColor = TextBox2.BackColor
            IFWriteTechnicianPassword = True
        Else
            PictureBox2.BackColor = Me.BackColor
            IFWriteTechnicianPassword = False
        End If
    End Sub

    ''' <summary>
    ''' Same masking toggle for TextBox2, tracked by isOpen1.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If isOpen1 = True Then
            isOpen1 = False
            PictureBox2.Image = My.Resources.闭眼
            TextBox2.PasswordChar = "*"
        Else
            isOpen1 = True
            PictureBox2.Image = My.Resources.睁眼
            TextBox2.PasswordChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Operator counterpart of CheckBox28, driving TextBox3, Label32, PictureBox3 and
    ''' IFWriteOperatorPassword.
    ''' </summary>
    Private Sub CheckBox30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox30.CheckedChanged
        TextBox3.Enabled = CheckBox30.Checked
        Label32.Enabled = CheckBox30.Checked
        PictureBox3.Enabled = CheckBox30.Checked
        If CheckBox30.Checked = True Then
            PictureBox3.BackColor = TextBox3.BackColor
            IFWriteOperatorPassword = True
        Else
            PictureBox3.BackColor = Me.BackColor
            IFWriteOperatorPassword = False
        End If
    End Sub

    ''' <summary>
    ''' Same masking toggle for TextBox3, tracked by isOpen2.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        If isOpen2 = True Then
            isOpen2 = False
            PictureBox3.Image = My.Resources.闭眼
            TextBox3.PasswordChar = "*"
        Else
            isOpen2 = True
            PictureBox3.Image = My.Resources.睁眼
            TextBox3.PasswordChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows the strength icon when the text mixes digits with other characters, and converts
    ''' full-width punctuation to ASCII in place. WriteValue later reads the icon's visibility to
    ''' decide whether this password may be written.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim inputText As String = TextBox1.Text
        Dim psw As String = inputText
        ' Each digit is removed from the copy, so psw keeps only non-digits: "ab12" leaves "ab",
        ' and 0 < 2 < 4 shows the icon. "1234" leaves "" and "abcd" leaves all four characters, so
        ' both show the note instead.
        For i As Integer = 0 To 9
            psw = psw.Replace(i, "")
        Next
        If psw.Length > 0 And psw.Length < inputText.Length Then
            Label19.Visible = False
            PictureBox4.Visible = True
        Else
            Label19.Visible = True
            PictureBox4.Visible = False
        End If
        ' An empty box always shows the note and hides the icon.
        If TextBox1.Text = "" Then
            Label19.Visible = True
            PictureBox4.Visible = False
        End If

        ' Saved before the replacement, since assigning Text moves the caret. Each replacement
        ' swaps one character for one, so the saved positions still point at the same characters.
        Dim selectStart As Integer = TextBox1.SelectionStart
        Dim selectLength As Integer = TextBox1.SelectionLength

        ' Maps full-width punctuation from a Chinese input method to ASCII equivalents. The
        ' dictionary is rebuilt on every text change.
        Dim cnDict As Dictionary(Of Char, Char) = New Dictionary(Of Char, Char)
        cnDict.Add("，", ",")
        cnDict.Add("。", ".")
        cnDict.Add("；", ";")
        cnDict.Add("：", ":")
        cnDict.Add("！", "!")
        cnDict.Add("？", "?")
        cnDict.Add("（", "(")
        cnDict.Add("）", ")")
        cnDict.Add("【", "[")
        cnDict.Add("】", "]")
        cnDict.Add("「", "{")
        cnDict.Add("」", "}")
        cnDict.Add("《", "<")
        cnDict.Add("》", ">")
        cnDict.Add("＇", "'") '这是中文的单引号

        Dim output As String = TextBox1.Text

        For Each var As KeyValuePair(Of Char, Char) In cnDict
            output = output.Replace(var.Key, var.Value)
        Next

        ' Reassigning Text raises TextChanged again, but that second pass finds nothing left to
        ' replace and stops.
        If TextBox1.Text <> output Then
            TextBox1.Text = output
            TextBox1.SelectionStart = selectStart
            TextBox1.SelectionLength = selectLength
        End If

    End Sub
    ''' <summary>
    ''' Same check and punctuation mapping as TextBox1_TextChanged, applied to TextBox2 and driving
    ''' Label4 and PictureBox5.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Dim inputText As String = TextBox2.Text
        Dim psw As String = inputText
        For i As Integer = 0 To 9
            psw = psw.Replace(i, "")
        Next
        If psw.Length > 0 And psw.Length < inputText.Length Then
            Label4.Visible = False
            PictureBox5.Visible = True
        Else
            Label4.Visible = True
            PictureBox5.Visible = False
        End If
        If TextBox2.Text = "" Then
            Label4.Visible = True
            PictureBox5.Visible = False
        End If

        Dim selectStart As Integer = TextBox2.SelectionStart
        Dim selectLength As Integer = TextBox2.SelectionLength

        Dim cnDict As Dictionary(Of Char, Char) = New Dictionary(Of Char, Char)
        cnDict.Add("，", ",")
        cnDict.Add("。", ".")
        cnDict.Add("；", ";")
        cnDict.Add("：", ":")
        cnDict.Add("！", "!")
        cnDict.Add("？", "?")
        cnDict.Add("（", "(")
        cnDict.Add("）", ")")
        cnDict.Add("【", "[")
        cnDict.Add("】", "]")
        cnDict.Add("「", "{")
        cnDict.Add("」", "}")
        cnDict.Add("《", "<")
        cnDict.Add("》", ">")
        cnDict.Add("＇", "'") '这是中文的单引号

        Dim output As String = TextBox2.Text

        For Each var As KeyValuePair(Of Char, Char) In cnDict
            output = output.Replace(var.Key, var.Value)
        Next

        If TextBox2.Text <> output Then
            TextBox2.Text = output
            TextBox2.SelectionStart = selectStart
            TextBox2.SelectionLength = selectLength
        End If
    End Sub
    ''' <summary>
    ''' Same check and punctuation mapping as TextBox1_TextChanged, applied to TextBox3 and driving
    ''' Label32 and PictureBox6.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Dim inputText As String = TextBox3.Text
        Dim psw As String = inputText
        For i As Integer = 0 To 9
            psw = psw.Replace(i, "")
        Next
        If psw.Length > 0 And psw.Length < inputText.Length Then
            Label32.Visible = False
            PictureBox6.Visible = True
        Else
            Label32.Visible = True
            PictureBox6.Visible = False
        End If
        If TextBox3.Text = "" Then
            Label32.Visible = True
            PictureBox6.Visible = False
        End If

        Dim selectStart As Integer = TextBox3.SelectionStart
        Dim selectLength As Integer = TextBox3.SelectionLength

        Dim cnDict As Dictionary(Of Char, Char) = New Dictionary(Of Char, Char)
        cnDict.Add("，", ",")
        cnDict.Add("。", ".")
        cnDict.Add("；", ";")
        cnDict.Add("：", ":")
        cnDict.Add("！", "!")
        cnDict.Add("？", "?")
        cnDict.Add("（", "(")
        cnDict.Add("）", ")")
        cnDict.Add("【", "[")
        cnDict.Add("】", "]")
        cnDict.Add("「", "{")
        cnDict.Add("」", "}")
        cnDict.Add("《", "<")
        cnDict.Add("》", ">")
        cnDict.Add("＇", "'") '这是中文的单引号

        Dim output As String = TextBox3.Text

        For Each var As KeyValuePair(Of Char, Char) In cnDict
            output = output.Replace(var.Key, var.Value)
        Next

        If TextBox3.Text <> output Then
            TextBox3.Text = output
            TextBox3.SelectionStart = selectStart
            TextBox3.SelectionLength = selectLength
        End If
    End Sub
    ''' <summary>
    ''' 从数组写配置数据
    ''' </summary>
    ''' <remarks></remarks>
    Sub WriteValue()
        ' Copies controls back into IndataConfig slot by slot. An exception shows its full text
        ' and returns before the password checks, so slots after the failing statement keep their
        ' old values and no password failure message appears.
        Try
            IndataConfig(96) = ComboBox1.SelectedIndex
            IndataConfig(108) = ComboBox2.SelectedIndex

            IndataConfig(93) = TrackBar1.Value
            IndataConfig(94) = ComboBox3.SelectedIndex

            ' The flags are taken from the boxes first; the checks after the Try can only clear
            ' them.
            IFWriteEngineerPassword = CheckBox28.Checked
            IFWriteTechnicianPassword = CheckBox29.Checked
            IFWriteOperatorPassword = CheckBox30.Checked

            If PackedLayout() Then

                Dim j As Integer = 0
                Dim tmp As String = ""
                Dim num As Integer
                j = TextBox1.TextLength
                tmp = TextBox1.Text
                num = 5 - j
                ' The loop runs num + 1 times, so a text of up to five characters always becomes
                ' six: "abc" gets three zeros, giving "000abc". ReadValue skips the first
                ' character, so it reads this back as "00abc".
                For i As Integer = 0 To num
                    tmp = "0" + tmp
                Next
                ' Each pair of characters becomes one 16-bit value, the first in the high byte;
                ' for "0abcde", 5410 = 48 * 256 + 97 = 12385, and ReadValue's Mod 256 recovers 97
                ' ('a').
                IndataConfig(5410) = AscW(Mid(tmp, 1, 1)) * 256 + AscW(Mid(tmp, 2, 1))
                IndataConfig(5409) = AscW(Mid(tmp, 3, 1)) * 256 + AscW(Mid(tmp, 4, 1))
                IndataConfig(5408) = AscW(Mid(tmp, 5, 1)) * 256 + AscW(Mid(tmp, 6, 1))

                j = TextBox2.TextLength
                tmp = TextBox2.Text
                num = 5 - j
                For i As Integer = 0 To num
                    tmp = "0" + tmp
                Next

                ' TextBox2 is padded and packed the same way into slots 5415, 5414 and 5413.
                IndataConfig(5415) = AscW(Mid(tmp, 1, 1)) * 256 + AscW(Mid(tmp, 2, 1))
                IndataConfig(5414) = AscW(Mid(tmp, 3, 1)) * 256 + AscW(Mid(tmp, 4, 1))
                IndataConfig(5413) = AscW(Mid(tmp, 5, 1)) * 256 + AscW(Mid(tmp, 6, 1))

                j = TextBox3.TextLength
                tmp = TextBox3.Text
                num = 5 - j
                For i As Integer = 0 To num
                    tmp = "0" + tmp
                Next

                ' TextBox3 is padded and packed the same way into slots 5418, 5417 and 5416.
                IndataConfig(5418) = AscW(Mid(tmp, 1, 1)) * 256 + AscW(Mid(tmp, 2, 1))
                IndataConfig(5417) = AscW(Mid(tmp, 3, 1)) * 256 + AscW(Mid(tmp, 4, 1))
                IndataConfig(5416) = AscW(Mid(tmp, 5, 1)) * 256 + AscW(Mid(tmp, 6, 1))

            Else
                ' Val reads the leading digits as a number, so an empty box stores 0 and "0042"
                ' stores 42.
                IndataConfig(95) = Val(TextBox1.Text)
            End If

            ' Booleans are stored as 1 or 0 in every slot written below, the form ReadValue
            ' converts back to Checked.
            IndataConfig(5411) = CType(IIf(CheckBox27.Checked = True, 1, 0), UInt16)
            IndataConfig(5412) = CType(IIf(CheckBox31.Checked = True, 1, 0), UInt16)

            IndataConfig(5419) = CType(IIf(CheckBox32.Checked = True, 1, 0), UInt16)
            IndataConfig(5420) = CType(IIf(CheckBox33.Checked = True, 1, 0), UInt16)


            IndataConfig(98) = ComboBox9.SelectedIndex
            IndataConfig(55) = ComboBox4.SelectedIndex
            IndataConfig(27) = ComboBox5.SelectedIndex
            IndataConfig(97) = ComboBox6.SelectedIndex

            IndataConfig(99) = CType(IIf(CheckBox1.Checked = True, 1, 0), UInt16)
            IndataConfig(102) = CType(IIf(CheckBox2.Checked = True, 1, 0), UInt16)
            IndataConfig(100) = CType(IIf(CheckBox3.Checked = True, 1, 0), UInt16)
            IndataConfig(104) = CType(IIf(CheckBox4.Checked = True, 1, 0), UInt16)
            IndataConfig(106) = CType(IIf(CheckBox5.Checked = True, 1, 0), UInt16)
            IndataConfig(103) = CType(IIf(CheckBox7.Checked = True, 1, 0), UInt16)
            IndataConfig(101) = CType(IIf(CheckBox8.Checked = True, 1, 0), UInt16)
            IndataConfig(105) = CType(IIf(CheckBox9.Checked = True, 1, 0), UInt16)
            IndataConfig(107) = CType(IIf(CheckBox11.Checked = True, 1, 0), UInt16)
            IndataConfig(109) = CType(IIf(CheckBox13.Checked = True, 1, 0), UInt16)
            IndataConfig(110) = CType(IIf(CheckBox12.Checked = True, 1, 0), UInt16)
            IndataConfig(111) = CType(IIf(CheckBox15.Checked = True, 1, 0), UInt16)
            IndataConfig(112) = CType(IIf(CheckBox14.Checked = True, 1, 0), UInt16)
            IndataConfig(113) = CType(IIf(CheckBox17.Checked = True, 1, 0), UInt16)
            IndataConfig(114) = CType(IIf(CheckBox16.Checked = True, 1, 0), UInt16)
            IndataConfig(115) = CType(IIf(CheckBox19.Checked = True, 1, 0), UInt16)
            IndataConfig(116) = CType(IIf(CheckBox18.Checked = True, 1, 0), UInt16)

            ' Slots 117 and 118 are written for every model, regardless of whether the boxes were
            ' shown.
            IndataConfig(117) = CType(IIf(CheckBox20.Checked = True, 1, 0), UInt16)
            IndataConfig(118) = CType(IIf(CheckBox21.Checked = True, 1, 0), UInt16)

            If InitValue(0) = "EVRILINA" Then

                ' Slots 119 to 122 are written only under the same test ReadValue uses to load
                ' them, so hidden controls do not overwrite them.
                If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                    IndataConfig(119) = CType(IIf(CheckBox23.Checked = True, 1, 0), UInt16)
                    IndataConfig(120) = TrackBar2.Value
                    IndataConfig(121) = CType(IIf(CheckBox22.Checked = True, 1, 0), UInt16)
                    IndataConfig(122) = TrackBar3.Value
                End If

                IndataConfig(125) = CType(IIf(CheckBox24.Checked = True, 1, 0), UInt16)
                ' Slot 126 belongs to CheckBox26 on EVRILINA and to CheckBox25 on EVRILINS.
                ' ReadValue loads it the same way.
                If RealTimeData(39) >= 86 Or RealTimeData(39) = 0 Then
                    IndataConfig(126) = CType(IIf(CheckBox26.Checked = True, 1, 0), UInt16)
                End If
            End If

            ' Re-derives the tree captions from the slots just written; node Tags are left as
            ' CheckBoxNum_CheckedChanged set them. This tree access sits inside the Try, so a tree
            ' of a different shape ends up in the Catch.
            If InitValue(0) = "EVRILIN" Then
                If InitValue(1) = 0 Then
                    ' The caption conditions match CheckBoxNum_CheckedChanged, but are tested on
                    ' the stored 1 or 0 values rather than on the boxes.
                    If IndataConfig(111) = 1 And IndataConfig(114) = 0 Then
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT(PT100采集扩展模块)"
                    ElseIf IndataConfig(113) = 1 And IndataConfig(112) = 0 Then
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_K(K型热电偶采集扩展模块)"
                    Else
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/K(温度采集扩展模块)"
                    End If

                Else
                    If IndataConfig(111) = 1 And IndataConfig(114) = 0 Then
                        'PT
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT Module"
                    ElseIf IndataConfig(113) = 1 And IndataConfig(112) = 0 Then
                        'K
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_K Module"
                    Else
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/K Module"
                    End If
                End If

                With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5)
                    If IndataConfig(111) = 1 Then
                        .Nodes(0).Text = "AIN16_PT-1"
                    ElseIf IndataConfig(113) = 1 Then
                        .Nodes(0).Text = "AIN16_K-1"
                    Else
                        .Nodes(0).Text = "AIN16_PT/K-1"
                    End If

                    ' As in the check-box handler, an empty second unit takes the first unit's
                    ' type in its caption.
                    If IndataConfig(112) = 1 Then
                        .Nodes(1).Text = "AIN16_PT-2"
                    ElseIf IndataConfig(114) = 1 Then
                        .Nodes(1).Text = "AIN16_K-2"
                    Else
                        If IndataConfig(111) = 1 Then
                            .Nodes(1).Text = "AIN16_PT-2"
                        ElseIf IndataConfig(113) = 1 Then
                            .Nodes(1).Text = "AIN16_K-2"
                        Else
                            .Nodes(1).Text = "AIN16_PT/K-2"
                        End If
                    End If
                End With
            ElseIf InitValue(0) = "EVRILINS" Then
                ' EVRILINS captions use the AIN24 names, as in CheckBoxNum_CheckedChanged.
                If InitValue(1) = 0 Then

                    If IndataConfig(111) = 1 And IndataConfig(114) = 0 Then
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT(PT100采集扩展模块)"
                    ElseIf IndataConfig(113) = 1 And IndataConfig(112) = 0 Then
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN24"
                    Else
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/AIN24"
                    End If
                Else
                    If IndataConfig(111) = 1 And IndataConfig(114) = 0 Then
                        'PT
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT Module"
                    ElseIf IndataConfig(113) = 1 And IndataConfig(112) = 0 Then
                        'K
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN24 Module"
                    Else
                        EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5).Text = "AIN16_PT/AIN24 Module"
                    End If
                End If

                With EVRILIN.FrmMain.TreeView1.Nodes(0).Nodes(6).Nodes(5)
                    If IndataConfig(111) = 1 Then
                        .Nodes(0).Text = "AIN16_PT-1"

                    ElseIf IndataConfig(113) = 1 Then
                        .Nodes(0).Text = "AIN24-1"

                    Else
                        .Nodes(0).Text = "AIN16_PT/AIN24-1"

                    End If

                    If IndataConfig(112) = 1 Then
                        .Nodes(1).Text = "AIN16_PT-2"

                    ElseIf IndataConfig(114) = 1 Then
                        .Nodes(1).Text = "AIN24-2"

                    Else
                        If IndataConfig(111) = 1 Then
                            .Nodes(1).Text = "AIN16_PT-2"

                        ElseIf IndataConfig(113) = 1 Then
                            .Nodes(1).Text = "AIN24-2"

                        Else
                            .Nodes(1).Text = "AIN16_PT/AIN24-2"

                        End If
                    End If

                End With

                ' EVRILINS stores slot 126 from CheckBox25, and slot 124 with the same +1 offset
                ' that ReadValue removes.
                IndataConfig(125) = CType(IIf(CheckBox24.Checked = True, 1, 0), UInt16)
                IndataConfig(126) = CType(IIf(CheckBox25.Checked = True, 1, 0), UInt16)
                IndataConfig(124) = ComboBox7.SelectedIndex + 1

            ElseIf InitValue(0) = "EVRILINA" Then
                ' EVRILINA stores ComboBox7 with the +1 offset, and ComboBox8's index unchanged.
                IndataConfig(124) = ComboBox7.SelectedIndex + 1
                IndataConfig(123) = ComboBox8.SelectedIndex

            End If
        Catch ex As Exception
            ' Shows the full exception text, unlike ReadValue, which shows a fixed message.
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        ' A password flag survives only if its strength icon is showing, except the engineer flag
        ' in the numeric layout, where only digits are allowed. The icon shows when the
        ' TextChanged handler saw at least one digit and one non-digit. A checked role box whose
        ' flag is cleared here produces the failure message below.
        If PictureBox4.Visible = False And PackedLayout() Then
            IFWriteEngineerPassword = False
        End If
        If PictureBox5.Visible = False Then
            IFWriteTechnicianPassword = False
        End If
        If PictureBox6.Visible = False Then
            IFWriteOperatorPassword = False
        End If

        ' Warns once when any checked role box lost its flag; for example, a technician password
        ' of "12345" leaves PictureBox5 hidden, clears the flag above and triggers the message,
        ' while the slots already hold the packed text.
        If (CheckBox28.Checked = True And IFWriteEngineerPassword = False) Or (CheckBox29.Checked = True And IFWriteTechnicianPassword = False) Or (CheckBox30.Checked = True And IFWriteOperatorPassword = False) Then
            MsgBox(Common.Info(ParaSet.info_Text.密码修改不成功), vbOKOnly + vbExclamation, Common.Info(ParaSet.info_Text.提示))
        End If


    End Sub

End Class
