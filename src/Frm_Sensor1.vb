' Loads one sensor channel's settings into a configuration dialog. InitForm fills the sensor-type
' list (ComboBox1) and the action list (ComboBox3) from the _C or _E string tables, chosen by
' InitValue(1). It picks the table by channel number Sensor_Frm_Num and by the model string
' InitValue(0). For channels 250 and 251 it also replaces the action list with a unit list and
' hides several controls. ReadValue relies on the lists InitForm fills, since it selects entries
' by index; it copies values from IndataConfig at Sensor_Addr plus fixed offsets into the
' controls, loads the channel's name text, and sets Value_Loaded only when every step succeeds.
Partial Public Class Frm_Sensor1
    Inherits System.Windows.Forms.Form

    Private flagcombobox1 As Boolean

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackBar14 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar15 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar16 As System.Windows.Forms.TrackBar
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Clears the three lists first so that repeated calls don't append duplicates. InitValue(1)
    ''' picks the string set: 0 uses the _C tables and Chinese captions, and 1 uses the _E tables
    ''' and English captions. Any other value leaves all three lists empty.
    ''' </summary>
    Private Sub InitForm()
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        flagcombobox1 = False
        Panel6.Enabled = True
        Panel9.Enabled = True

        If InitValue(1) = 0 Then
            TextBox1.MaxLength = 20
            TextBox2.MaxLength = 20
            ' ComboBox3 gets two entries: a no-action entry at index 0 and Action_C(0) at index 1.
            ' ReadValue selects index 1 for every channel except 250 and 251.
            ComboBox3.Items.Add("无动作")
            ComboBox3.Items.Add(Action_C(0))

            ' Channel ranges are tested in order, so each test only bounds the top: up to 4, then
            ' 5–8, then 9–10, then 20 and up. Channels 11 to 19 match none of these, so ComboBox1
            ' keeps no items.
            If Sensor_Frm_Num <= 4 Then
                ' Within a range, InitValue(0) picks the table variant. EVRILINA has its own table
                ' for channels 1–4, and both EVRILINS and EVRILINA have their own tables for 5–8.
                If InitValue(0) = "EVRILINA" Then
                    ComboBox1.Items.AddRange(SensorType1_4_9000A_C)
                Else
                    ComboBox1.Items.AddRange(SensorType1_4_C)
                End If
            ElseIf Sensor_Frm_Num <= 8 Then
                If InitValue(0) = "EVRILINS" Then
                    ComboBox1.Items.AddRange(SensorType5_8_9000S_C)
                ElseIf InitValue(0) = "EVRILINA" Then
                    ComboBox1.Items.AddRange(SensorType5_8_9000A_C)
                Else
                    ComboBox1.Items.AddRange(SensorType5_8_C)
                End If
            ElseIf Sensor_Frm_Num <= 10 Then
                ComboBox1.Items.AddRange(SensorType9_10_C)
            ElseIf Sensor_Frm_Num >= 20 Then
                ' The four fixed channels 30, 31, 50 and 51 get the whole AIN16 list. They are
                ' checked before the numeric ranges below.
                If Sensor_Frm_Num = 30 Or Sensor_Frm_Num = 31 Or Sensor_Frm_Num = 50 Or Sensor_Frm_Num = 51 Then
                    ComboBox1.Items.AddRange(AIN16SensorType_C)
                ElseIf (Sensor_Frm_Num > 140) And (Sensor_Frm_Num < 181) Then
                    ' On EVRILINS the last two AIN16 entries are swapped, so list position 2 shows
                    ' AIN16SensorType_C(3). ReadValue's SelectedIndex 3 therefore shows a
                    ' different entry on this model.
                    If InitValue(0) = "EVRILINS" Then
                        ComboBox1.Items.Add(AIN16SensorType_C(0))
                        ComboBox1.Items.Add(AIN16SensorType_C(1))
                        ComboBox1.Items.Add(AIN16SensorType_C(3))
                        ComboBox1.Items.Add(AIN16SensorType_C(2))
                    Else
                        ComboBox1.Items.AddRange(AIN16SensorType_C)
                    End If
                    ' Preselects AIN16 entry 3 by its text. ReadValue later overwrites the
                    ' selection by index.
                    ComboBox1.Text = AIN16SensorType_C(3)
                ElseIf (Sensor_Frm_Num > 220) And (Sensor_Frm_Num < 231) Then
                    ' Channels 221 to 230 use the AIN8 list with its first entry shown; 220 and
                    ' 231 fall outside this test.
                    ComboBox1.Items.AddRange(AIN8SensorType_C)
                    ComboBox1.Text = AIN8SensorType_C(0)
                ElseIf Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251 Then
                    ComboBox1.Items.AddRange(RPU560BSensorType_C)
                    ComboBox1.Text = RPU560BSensorType_C(0)
                    TextBox1.Visible = True
                    TextBox2.Visible = False
                    Label53.Visible = False
                    Label18.Visible = False
                    Label3.Text = "显示单位"
                    ' The two action entries added above are removed, so ComboBox3 now lists
                    ' display units, and Label3 is recaptioned to match.
                    ComboBox3.Items.Clear()
                    Label3.Enabled = True
                    ComboBox3.Enabled = True

                    ' The unit list follows ComboBox1.SelectedIndex, so it relies on the Text
                    ' assignment above having selected entry 0, which loads UnitT. Indices 0 and 2
                    ' give UnitT, 1 gives UnitP and 3 gives UnitL. Any other index, including -1,
                    ' leaves ComboBox3 empty.
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox3.Items.AddRange(UnitT)
                        Case 1
                            ComboBox3.Items.AddRange(UnitP)
                        Case 2
                            ComboBox3.Items.AddRange(UnitT)
                        Case 3
                            ComboBox3.Items.AddRange(UnitL)
                    End Select

                    ' These eight labels, both NumericUpDowns, TrackBar15 and TrackBar2 are hidden
                    ' for channels 250 and 251. ReadValue still writes TrackBar15 and TrackBar2
                    ' from offsets 13 and 17.
                    Label15.Visible = False
                    Label28.Visible = False
                    Label4.Visible = False
                    Label48.Visible = False
                    Label9.Visible = False
                    Label5.Visible = False
                    Label38.Visible = False
                    Label31.Visible = False
                    NumericUpDown6.Visible = False
                    NumericUpDown9.Visible = False
                    TrackBar15.Visible = False
                    TrackBar2.Visible = False
                    ' The caption number counts from 1: channel 250 shows 1 and channel 251 shows
                    ' 2.
                    GroupBox1.Text = "可编程传感器" & (Sensor_Frm_Num - 249)
                Else
                    ' Channels 239 and 240 get the first five EVRILINS types. Every other
                    ' unmatched channel from 20 up gets the first three AIN16 types.
                    If (Sensor_Frm_Num > 238) And (Sensor_Frm_Num < 241) Then
                        ComboBox1.Items.Add(SensorType5_8_9000S_C(0))
                        ComboBox1.Items.Add(SensorType5_8_9000S_C(1))
                        ComboBox1.Items.Add(SensorType5_8_9000S_C(2))
                        ComboBox1.Items.Add(SensorType5_8_9000S_C(3))
                        ComboBox1.Items.Add(SensorType5_8_9000S_C(4))
                    Else
                        ComboBox1.Items.Add(AIN16SensorType_C(0))
                        ComboBox1.Items.Add(AIN16SensorType_C(1))
                        ComboBox1.Items.Add(AIN16SensorType_C(2))
                    End If
                End If
            End If
        ElseIf InitValue(1) = 1 Then
            TextBox1.MaxLength = 20
            TextBox2.MaxLength = 20
            ComboBox3.Items.Add("None")
            ComboBox3.Items.Add(Action_E(0))

            If Sensor_Frm_Num <= 4 Then
                If InitValue(0) = "EVRILINA" Then
                    ComboBox1.Items.AddRange(SensorType1_4_9000A_E)
                Else
                    ComboBox1.Items.AddRange(SensorType1_4_E)
                End If
            ElseIf Sensor_Frm_Num <= 8 Then
                If InitValue(0) = "EVRILINS" Then
                    ComboBox1.Items.AddRange(SensorType5_8_9000S_E)
                ElseIf InitValue(0) = "EVRILINA" Then
                    ComboBox1.Items.AddRange(SensorType5_8_9000A_E)
                Else
                    ComboBox1.Items.AddRange(SensorType5_8_E)
                End If
            ElseIf Sensor_Frm_Num <= 10 Then
                ComboBox1.Items.AddRange(SensorType9_10_E)
            ElseIf Sensor_Frm_Num >= 20 Then
                If Sensor_Frm_Num = 30 Or Sensor_Frm_Num = 31 Or Sensor_Frm_Num = 50 Or Sensor_Frm_Num = 51 Then
                    ComboBox1.Items.AddRange(AIN16SensorType_E)
                ElseIf (Sensor_Frm_Num > 140) And (Sensor_Frm_Num < 181) Then
                    ' Same swap of the last two AIN16 entries as in the _C branch.
                    If InitValue(0) = "EVRILINS" Then
                        ComboBox1.Items.Add(AIN16SensorType_E(0))
                        ComboBox1.Items.Add(AIN16SensorType_E(1))
                        ComboBox1.Items.Add(AIN16SensorType_E(3))
                        ComboBox1.Items.Add(AIN16SensorType_E(2))
                    Else
                        ComboBox1.Items.AddRange(AIN16SensorType_E)
                    End If
                    ComboBox1.Text = AIN16SensorType_E(3)
                ElseIf (Sensor_Frm_Num > 220) And (Sensor_Frm_Num < 231) Then
                    ComboBox1.Items.AddRange(AIN8SensorType_E)
                    ComboBox1.Text = AIN8SensorType_E(0)
                ElseIf Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251 Then
                    ComboBox1.Items.AddRange(RPU560BSensorType_E)
                    ComboBox1.Text = RPU560BSensorType_E(0)
                    TextBox1.Visible = True
                    TextBox2.Visible = False
                    Label53.Visible = False
                    Label18.Visible = False
                    Label3.Text = "Display Char"
                    ComboBox3.Items.Clear()
                    Label3.Enabled = True
                    ComboBox3.Enabled = True

                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox3.Items.AddRange(UnitT)
                        Case 1
                            ComboBox3.Items.AddRange(UnitP)
                        Case 2
                            ComboBox3.Items.AddRange(UnitT)
                        Case 3
                            ComboBox3.Items.AddRange(UnitL)
                    End Select

                    Label15.Visible = False
                    Label28.Visible = False
                    Label4.Visible = False
                    Label48.Visible = False
                    Label9.Visible = False
                    Label5.Visible = False
                    Label38.Visible = False
                    Label31.Visible = False
                    NumericUpDown6.Visible = False
                    NumericUpDown9.Visible = False
                    TrackBar15.Visible = False
                    TrackBar2.Visible = False
                    GroupBox1.Text = "Sensor" & (Sensor_Frm_Num - 249)
                Else
                    If (Sensor_Frm_Num > 238) And (Sensor_Frm_Num < 241) Then
                        ComboBox1.Items.Add(SensorType5_8_9000S_E(0))
                        ComboBox1.Items.Add(SensorType5_8_9000S_E(1))
                        ComboBox1.Items.Add(SensorType5_8_9000S_E(2))
                        ComboBox1.Items.Add(SensorType5_8_9000S_E(3))
                        ComboBox1.Items.Add(SensorType5_8_9000S_E(4))
                    Else
                        ComboBox1.Items.Add(AIN16SensorType_E(0))
                        ComboBox1.Items.Add(AIN16SensorType_E(1))
                        ComboBox1.Items.Add(AIN16SensorType_E(2))
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the channel's stored settings from IndataConfig, starting at Sensor_Addr, into the
    ''' controls, then loads its name text. Any exception in the main block, such as an index
    ''' outside a list or a track bar value outside its Minimum–Maximum, shows one error message. It
    ''' then returns before the panels are enabled and before Value_Loaded is set.
    ''' </summary>
    Private Sub ReadValue()
        Dim SensorType As Byte = 0
        Dim usSensorReg As UInt16 = 0
        Dim usControlReg As UInt16 = 0
        Dim rd As String
        Dim rd_US As String
        Dim regs As Integer
        rd = ""
        rd_US = ""
        Try
            ' For channels 141–180, offset 0 acts as a flag: any nonzero value selects list
            ' position 3, and zero selects position 0. On other channels the stored byte is the
            ' list index itself, so 2 selects the third type.
            If (Sensor_Frm_Num > 140) And (Sensor_Frm_Num < 181) Then
                If IndataConfig(Sensor_Addr + 0) <> 0 Then
                    ComboBox1.SelectedIndex = 3
                Else
                    ComboBox1.SelectedIndex = 0
                End If
            Else
                ComboBox1.SelectedIndex = IndataConfig(Sensor_Addr + 0)
            End If
            TrackBar9.Value = IndataConfig(Sensor_Addr + 3)
            ' Sensor_select runs after the type index and TrackBar9 (offset 3) are set, and before
            ' the offset 1 value goes into ComboBox2, so it sees the new type.
            Sensor_select()
            ComboBox2.SelectedIndex = IndataConfig(Sensor_Addr + 1)

            ' Only channels 250 and 251 store a unit index, at offset 4. If that value doesn't fit
            ' the unit list, SelectedIndex throws and the first unit is chosen instead. Other
            ' channels always select index 1, the Action_C(0) or Action_E(0) entry.
            If Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251 Then
                Try
                    ComboBox3.SelectedIndex = IndataConfig(Sensor_Addr + 4)
                Catch ex As Exception
                    ComboBox3.SelectedIndex = 0
                End Try
            Else
                ComboBox3.SelectedIndex = 1
            End If

            ' Offset 2 goes to TrackBar8. Each enable flag is followed by its values: 5 then 6–7,
            ' 8 then 9–10, 11 then 12–14, and 15 then 16–18. The numeric flags convert to Boolean,
            ' so any nonzero value checks the box.
            TrackBar8.Value = IndataConfig(Sensor_Addr + 2)
            CheckBox4.Checked = IndataConfig(Sensor_Addr + 5)

            TrackBar7.Value = IndataConfig(Sensor_Addr + 6)
            TrackBar6.Value = IndataConfig(Sensor_Addr + 7)
            CheckBox3.Checked = IndataConfig(Sensor_Addr + 11)
            TrackBar16.Value = IndataConfig(Sensor_Addr + 12)
            TrackBar15.Value = IndataConfig(Sensor_Addr + 13)
            TrackBar14.Value = IndataConfig(Sensor_Addr + 14)
            CheckBox2.Checked = IndataConfig(Sensor_Addr + 8)
            TrackBar5.Value = IndataConfig(Sensor_Addr + 9)
            TrackBar4.Value = IndataConfig(Sensor_Addr + 10)
            CheckBox1.Checked = IndataConfig(Sensor_Addr + 15)
            TrackBar3.Value = IndataConfig(Sensor_Addr + 16)
            TrackBar2.Value = IndataConfig(Sensor_Addr + 17)
            TrackBar1.Value = IndataConfig(Sensor_Addr + 18)

            ' Only EVRILINA channels 220 to 229 read CheckBox5. Its value comes from a separate
            ' block at 5421, indexed by Sensor_Addr1 rather than Sensor_Addr.
            If (InitValue(0) = "EVRILINA") And ((Sensor_Frm_Num >= 220) And (Sensor_Frm_Num < 230)) Then
                CheckBox5.Checked = IndataConfig(5421 + Sensor_Addr1)
            End If

            ' regs is the base of the channel's group in the name tables, and the channel's entry
            ' is regs + Sensor_Addr1. Conditions are tried top down, so each upper bound is
            ' exclusive: channel 7 gives 32, channel 150 gives 189 and channel 225 gives 271.
            ' Channels above 251 keep 0.
            regs = 0

            If Sensor_Frm_Num < 9 Then
                regs = 32
            ElseIf Sensor_Frm_Num < 11 Then
                regs = 261
            ElseIf Sensor_Frm_Num < 20 Then
                regs = 32
            ElseIf Sensor_Frm_Num < 40 Then
                regs = 72
            ElseIf Sensor_Frm_Num < 60 Then
                regs = 136
            ElseIf Sensor_Frm_Num < 80 Then
                regs = 173
            ElseIf Sensor_Frm_Num < 100 Then
                regs = 205
            ElseIf Sensor_Frm_Num < 120 Then
                regs = 189
            ElseIf Sensor_Frm_Num < 140 Then
                regs = 221
            ElseIf Sensor_Frm_Num < 160 Then
                regs = 189
            ElseIf Sensor_Frm_Num < 180 Then
                regs = 221
            ElseIf Sensor_Frm_Num < 200 Then
                regs = 237
            ElseIf Sensor_Frm_Num < 220 Then
                regs = 249
            ElseIf Sensor_Frm_Num < 230 Then
                regs = 271
            ElseIf Sensor_Frm_Num < 250 Then
                regs = 88
            ElseIf Sensor_Frm_Num = 250 Then
                regs = 173
            ElseIf Sensor_Frm_Num = 251 Then
                regs = 174
            End If

            ' For EVRILINA, when RealTimeData(39) is 0 or at least 73, the _CN and _US tables fill
            ' TextBox1 and TextBox2. Otherwise the single Config_string_define table fills only
            ' the box for the current language (TextBox1 when InitValue(1) is 0). The other box
            ' stays empty and receives the placeholder below.
            If InitValue(0) = "EVRILINA" Then
                If RealTimeData(39) >= 73 Or RealTimeData(39) = 0 Then
                    rd = Config_string_define_CN(regs + Sensor_Addr1)
                    rd_US = Config_string_define_US(regs + Sensor_Addr1)
                    ' TextBox1 has every space removed, while TextBox2 only has its leading and
                    ' trailing spaces trimmed.
                    TextBox1.Text = rd.Replace(" ", "")
                    TextBox2.Text = Trim(rd_US)
                Else
                    If InitValue(1) = 0 Then
                        rd = Config_string_define(regs + Sensor_Addr1)
                    Else
                        rd_US = Config_string_define(regs + Sensor_Addr1)
                    End If
                    TextBox1.Text = rd.Replace(" ", "")
                    TextBox2.Text = Trim(rd_US)
                End If
            ElseIf InitValue(0) = "EVRILINS" Then
                ' Same split as EVRILINA, but with a threshold of 37.
                If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                    rd = Config_string_define_CN(regs + Sensor_Addr1)
                    rd_US = Config_string_define_US(regs + Sensor_Addr1)
                    TextBox1.Text = rd.Replace(" ", "")
                    TextBox2.Text = Trim(rd_US)
                Else
                    If InitValue(1) = 0 Then
                        rd = Config_string_define(regs + Sensor_Addr1)
                    Else
                        rd_US = Config_string_define(regs + Sensor_Addr1)
                    End If
                    TextBox1.Text = rd.Replace(" ", "")
                    TextBox2.Text = Trim(rd_US)
                End If
            ElseIf InitValue(0) = "RPU560B" Then
                ' RPU560B indexes the table by regs alone, so channel 250 reads entry 173 and
                ' channel 251 reads entry 174.
                rd = Config_string_define(regs)
                TextBox1.Text = rd.Replace(" ", "")
            Else
                ' Any other model reads a single table into TextBox1 only; TextBox2 then gets the
                ' placeholder.
                rd = Config_string_define(regs + Sensor_Addr1)
                TextBox1.Text = rd.Replace(" ", "")
            End If

            ' Blank names are replaced by placeholder text 50 in gray (124, 124, 124). Nothing
            ' here resets ForeColor when a name is present.
            If Len(Trim(TextBox1.Text)) = 0 Then
                TextBox1.Text = info_Text_C(50)
                TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            End If
            If Len(Trim(TextBox2.Text)) = 0 Then
                TextBox2.Text = info_Text_E(50)
                TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
            End If
            ' Set only after every step above has succeeded; the catch path leaves it unchanged.
            Value_Loaded = True
        Catch ex As Exception
            ' The message starts with the form's caption (Text), so the user can tell which
            ' channel failed to load.
            MsgBox(Text & "   " & Info(info_Text.读取配置数据错误))
            Exit Sub
        End Try
        ' The four panels follow the flags just loaded from offsets 5, 8, 11 and 15.
        Panel5.Enabled = CheckBox4.Checked
        Panel2.Enabled = CheckBox2.Checked
        Panel3.Enabled = CheckBox3.Checked
        Panel4.Enabled = CheckBox1.Checked

        ' This covers EVRILINS channels 5 to 19 and runs last. It always overrides the curve index
        ' read from offset 1, and it needs at least two items in ComboBox2.
        If (InitValue(0) = "EVRILINS") And (Sensor_Frm_Num < 20) And (Sensor_Frm_Num > 4) Then
            ComboBox2.SelectedIndex = 1
        End If
    End Sub

End Class
