' Binds one AIN8-2 channel's 35-word configuration record in IndataConfig, and its Chinese and
' English names, to the controls of this form. On load, the sensor-type and action lists are
' filled in the language chosen by InitValue(1). ReadValue then copies words 0-18 and both names
' into the controls. WriteValue copies them back, either on close after a successful read or when
' the form's Enabled state changes with ReadWriteFlag set to 2. The range list decides whether the
' curve button is enabled and whether Panel11 is shown. The NumericUpDowns push their values into
' matching TrackBars, in tenths for one sensor case, and the name boxes show a gray placeholder
' when empty.
Option Explicit On

Partial Public Class Frm_AIN8_2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel

    ''' <summary>
    ''' AIN8-2 channel Sensor_AIN8_2_Num (0-7) owns the 35-word record at 11017 + 35 * channel,
    ''' laid out like a sensor record of Frm_Sensor1 (offsets 19-34 hold the curve that
    ''' Frm_curveAIN82 edits), and the names Config_string_defineAIN82_CN/US(channel).
    ''' </summary>
    Private Config_Addr As Integer
    Private Value_Loaded As Boolean = False                      '画面值已读取

    Private Sub Frm_AIN8_2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each channel has 35 words, so channel 0 starts at 11017 and channel 2 at 11017 + 70 =
        ' 11087. The address is read once here, so Sensor_AIN8_2_Num has to hold the channel
        ' before the form loads.
        Config_Addr = 11017 + Sensor_AIN8_2_Num * 35
        ' InitValue(1) = 0 selects the Chinese lists and any other value the English ones. The
        ' lists are filled before ReadValue, since assigning a SelectedIndex with no item at that
        ' position throws.
        If InitValue(1) = 0 Then
            ComboBox1.Items.AddRange(AIN8SensorType_C)
            ComboBox3.Items.AddRange({"无动作", Action_C(0)})
        Else
            ComboBox1.Items.AddRange(AIN8SensorType_E)
            ComboBox3.Items.AddRange({"None", Action_E(0)})
        End If
        ReadValue()
    End Sub

    Private Sub Frm_AIN8_2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag is a shared request: 1 reloads the controls from IndataConfig and 2 saves
        ' them. It is cleared to 0 on every Enabled change, whether Enabled went on or off, so
        ' each request is served once.
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_AIN8_2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writing back only after a successful ReadValue keeps a form whose read failed from
        ' overwriting the record with the controls' default values.
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Sensor_select()
    End Sub

    Private Sub ReadValue()
        Try
            ' Assigning SelectedIndex raises ComboBox1_SelectedIndexChanged when the index
            ' changes, so Sensor_select can run both here and two lines down. The type (word 0)
            ' and TrackBar9 (word 3) are set before the range at word 1, because
            ' ComboBox2_SelectedIndexChanged, raised by that assignment, reads
            ' ComboBox1.SelectedIndex and TrackBar9.Value.
            ComboBox1.SelectedIndex = IndataConfig(Config_Addr + 0)
            TrackBar9.Value = IndataConfig(Config_Addr + 3)
            Sensor_select()
            ComboBox2.SelectedIndex = IndataConfig(Config_Addr + 1)
            ' The action list is always set to its second entry here, whatever word 4 holds, so
            ' WriteValue stores 1 in word 4 unless the user picks another entry.
            ComboBox3.SelectedIndex = 1
            TrackBar8.Value = IndataConfig(Config_Addr + 2)
            ' A nonzero word checks the box and zero clears it; WriteValue stores the state back
            ' as 1 or 0.
            CheckBox4.Checked = IndataConfig(Config_Addr + 5)
            ' A stored word outside a track bar's Minimum..Maximum throws, which lands in the
            ' Catch and leaves the remaining controls unread.
            TrackBar7.Value = IndataConfig(Config_Addr + 6)
            TrackBar6.Value = IndataConfig(Config_Addr + 7)
            CheckBox2.Checked = IndataConfig(Config_Addr + 8)
            TrackBar5.Value = IndataConfig(Config_Addr + 9)
            TrackBar4.Value = IndataConfig(Config_Addr + 10)
            CheckBox3.Checked = IndataConfig(Config_Addr + 11)
            TrackBar16.Value = IndataConfig(Config_Addr + 12)
            TrackBar15.Value = IndataConfig(Config_Addr + 13)
            TrackBar14.Value = IndataConfig(Config_Addr + 14)
            CheckBox1.Checked = IndataConfig(Config_Addr + 15)
            TrackBar3.Value = IndataConfig(Config_Addr + 16)
            TrackBar2.Value = IndataConfig(Config_Addr + 17)
            TrackBar1.Value = IndataConfig(Config_Addr + 18)
            ' The Chinese name loses every space, while the English name only loses leading and
            ' trailing ones, matching how WriteValue stores each.
            TextBox1.Text = Replace(Config_string_defineAIN82_CN(Sensor_AIN8_2_Num), " ", "")
            TextBox2.Text = Trim(Config_string_defineAIN82_US(Sensor_AIN8_2_Num))
            ' An empty name shows the placeholder in gray, and WriteValue and the MouseClick
            ' handlers recognise it by comparing with info_Text_C(50) and info_Text_E(50).
            If Len(Trim(TextBox1.Text)) = 0 Then
                TextBox1.Text = info_Text_C(50)
                TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            End If
            If Len(Trim(TextBox2.Text)) = 0 Then
                TextBox2.Text = info_Text_E(50)
                TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
            End If
            ' Set last in the Try, so it is True only when every word and name was read without
            ' error.
            Value_Loaded = True
        Catch ex As Exception
            MsgBox(Text & "   " & Info(info_Text.读取配置数据错误))
            ' Exit Sub skips the panel updates below, so the panels keep whatever state they had.
            Exit Sub
        End Try
        ' Each checkbox enables the panel holding its group's settings.
        Panel5.Enabled = CheckBox4.Checked
        Panel2.Enabled = CheckBox2.Checked
        Panel3.Enabled = CheckBox3.Checked
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    Public Sub WriteValue()
        Try
            ' Words 0-18 are written in record order, mirroring ReadValue; word 4 takes whatever
            ' the action list shows.
            IndataConfig(Config_Addr + 0) = ComboBox1.SelectedIndex
            IndataConfig(Config_Addr + 1) = ComboBox2.SelectedIndex
            IndataConfig(Config_Addr + 2) = TrackBar8.Value
            IndataConfig(Config_Addr + 3) = TrackBar9.Value
            IndataConfig(Config_Addr + 4) = ComboBox3.SelectedIndex
            IndataConfig(Config_Addr + 5) = IIf(CheckBox4.Checked, 1, 0)
            IndataConfig(Config_Addr + 6) = TrackBar7.Value
            IndataConfig(Config_Addr + 7) = TrackBar6.Value
            IndataConfig(Config_Addr + 8) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(Config_Addr + 9) = TrackBar5.Value
            IndataConfig(Config_Addr + 10) = TrackBar4.Value
            IndataConfig(Config_Addr + 11) = IIf(CheckBox3.Checked, 1, 0)
            IndataConfig(Config_Addr + 12) = TrackBar16.Value
            IndataConfig(Config_Addr + 13) = TrackBar15.Value
            IndataConfig(Config_Addr + 14) = TrackBar14.Value
            IndataConfig(Config_Addr + 15) = IIf(CheckBox1.Checked, 1, 0)
            IndataConfig(Config_Addr + 16) = TrackBar3.Value
            IndataConfig(Config_Addr + 17) = TrackBar2.Value
            IndataConfig(Config_Addr + 18) = TrackBar1.Value
            ' A placeholder in either language counts as no name, as in Frm_Sensor1.
            If TextBox1.Text <> info_Text_C(50) And TextBox1.Text <> info_Text_E(50) Then
                ' The box is rewritten with the stored form, so the user sees the Chinese name
                ' with spaces removed and the English name trimmed.
                TextBox1.Text = TextBox1.Text.Replace(" ", "")
                Config_string_defineAIN82_CN(Sensor_AIN8_2_Num) = TextBox1.Text
            Else
                Config_string_defineAIN82_CN(Sensor_AIN8_2_Num) = ""
            End If
            If TextBox2.Text <> info_Text_C(50) And TextBox2.Text <> info_Text_E(50) Then
                TextBox2.Text = Trim(TextBox2.Text)
                Config_string_defineAIN82_US(Sensor_AIN8_2_Num) = TextBox2.Text
            Else
                Config_string_defineAIN82_US(Sensor_AIN8_2_Num) = ""
            End If
        Catch ex As Exception
            ' Any failure shows the full exception text, and the words written before the failure
            ' stay written.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Button1 starts disabled when no range is chosen (index 0), or when the sensor type is 3
        ' and Sensor_Frm_Num is 30, 31, 50, 51 or above 140.
        If (ComboBox2.SelectedIndex = 0) Or (ComboBox1.SelectedIndex = 3 And (Sensor_Frm_Num = 30 Or Sensor_Frm_Num = 31 Or Sensor_Frm_Num = 50 Or Sensor_Frm_Num = 51 Or Sensor_Frm_Num > 140)) Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
        ' For Sensor_Frm_Num above 4, this block decides both controls anew and replaces the
        ' result above. For example, 10 with range 0 ends with Button1 enabled and ComboBox2
        ' disabled, while 225 or 250 ends with both enabled.
        If Sensor_Frm_Num > 4 Then
            If (Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230) Or (Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251) Then
                ComboBox2.Enabled = True
            Else
                ComboBox2.Enabled = False
            End If
            If (Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230) Or (Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251) Then
                Button1.Enabled = True
            Else
                ' Outside 221-229 and 250-251, the same numbers that disabled the button above
                ' (30, 31, 50, 51, above 140) disable it here, whatever the range.
                If Sensor_Frm_Num = 30 Or Sensor_Frm_Num = 31 Or Sensor_Frm_Num = 50 Or Sensor_Frm_Num = 51 Or Sensor_Frm_Num > 140 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            End If
        Else
        End If

        ' Panel11 is first shown only for range 1 with sensor type 1, and the two blocks below may
        ' override this.
        If ComboBox2.SelectedIndex = 1 And ComboBox1.SelectedIndex = 1 Then
            Panel11.Visible = True
        Else
            Panel11.Visible = False
        End If
        ComboBox2.Tag = ComboBox2.SelectedIndex

        ' Range 10 with sensor type 2 on Sensor_Frm_Num 221-229 shows Panel11 with Label51 reading
        ' TrackBar9 in degrees, so 35 gives "35°C". Range 10 in any other case hides the panel.
        If ComboBox2.SelectedIndex = 10 Then
            If ComboBox1.SelectedIndex = 2 And (Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230) Then
                If Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251 Then
                    Panel11.Visible = False
                Else
                    Panel11.Visible = True
                    Label51.Text = CStr(TrackBar9.Value) & "°C"
                End If
            Else
                Panel11.Visible = False
            End If
        End If


        ' For Sensor_Frm_Num 250 or 251 the visibility is decided again: Panel11 is shown for
        ' range 1 with sensor type 1 or 3 and hidden otherwise.
        If Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251 Then
            If ComboBox2.SelectedIndex = 1 And ComboBox1.SelectedIndex = 1 Then
                Panel11.Visible = True
            Else
                If ComboBox2.SelectedIndex = 1 And ComboBox1.SelectedIndex = 3 Then
                    Panel11.Visible = True
                Else
                    Panel11.Visible = False
                End If

            End If
        Else

        End If

    End Sub
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown7.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown1.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged
        ' While T9Scroll is True the handler returns at once, so no up-down change reaches a track
        ' bar in that state.
        If (Me.T9Scroll = True) Then
            Return
        End If
        ' Dispatch is by control name, so renaming an up-down stops it updating its track bar.
        Dim upDown As NumericUpDown = CType(sender, NumericUpDown)
        Select Case upDown.Name
            Case "NumericUpDown1"
                ' On Sensor_Frm_Num 221-229 with sensor type 4 the value is held in tenths, so 2.5
                ' in the up-down becomes 25 on TrackBar7 and the label reads "2.5A". NumChange is
                ' True only during that assignment, so code checking it during the track bar's
                ' events sees the change came from here.
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4 Then
                    NumChange = True
                    TrackBar7.Value = CInt(NumericUpDown1.Value * 10)
                    NumChange = False
                    Label21.Text = Format(TrackBar7.Value * 0.1, "0.0") & "A"
                Else
                    ' Otherwise the whole value is copied. A value outside the track bar's range
                    ' throws here, as no Try surrounds it.
                    TrackBar7.Value = CInt(NumericUpDown1.Value)
                End If
            Case "NumericUpDown2"
                TrackBar6.Value = CInt(NumericUpDown2.Value)
            Case "NumericUpDown3"
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4 Then
                    NumChange = True
                    TrackBar5.Value = CInt(NumericUpDown3.Value * 10)
                    NumChange = False
                    Label12.Text = Format(TrackBar5.Value * 0.1, "0.0") & "A"
                Else
                    TrackBar5.Value = CInt(NumericUpDown3.Value)
                End If
            Case "NumericUpDown4"
                TrackBar4.Value = CInt(NumericUpDown4.Value)
            Case "NumericUpDown5"
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4 Then
                    NumChange = True
                    TrackBar16.Value = CInt(NumericUpDown5.Value * 10)
                    NumChange = False
                    Label33.Text = Format(TrackBar16.Value * 0.1, "0.0") & "A"
                Else
                    TrackBar16.Value = CInt(NumericUpDown5.Value)
                End If
            Case "NumericUpDown6"
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4 Then
                    NumChange = True
                    TrackBar15.Value = CInt(NumericUpDown6.Value * 10)
                    NumChange = False
                    Label4.Text = Format(TrackBar15.Value * 0.1, "0.0") & "A"
                Else
                    TrackBar15.Value = CInt(NumericUpDown6.Value)
                End If
            Case "NumericUpDown7"
                TrackBar14.Value = CInt(NumericUpDown7.Value)
            Case "NumericUpDown8"
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4 Then
                    NumChange = True
                    TrackBar3.Value = CInt(NumericUpDown8.Value * 10)
                    NumChange = False
                    Label7.Text = Format(TrackBar3.Value * 0.1, "0.0") & "A"
                Else
                    TrackBar3.Value = CInt(NumericUpDown8.Value)
                End If
            Case "NumericUpDown9"
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4 Then
                    NumChange = True
                    TrackBar2.Value = CInt(NumericUpDown9.Value * 10)
                    NumChange = False
                    Label5.Text = Format(TrackBar2.Value * 0.1, "0.0") & "A"
                Else
                    TrackBar2.Value = CInt(NumericUpDown9.Value)
                End If
            Case "NumericUpDown10"
                TrackBar1.Value = CInt(NumericUpDown10.Value)

            Case "NumericUpDown11"
                TrackBar8.Value = CInt(NumericUpDown11.Value)
            Case "NumericUpDown12"
                ' NumericUpDown12 is scaled the same way for TrackBar9, but without setting
                ' NumChange or updating a label.
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4 Then
                    TrackBar9.Value = CInt(NumericUpDown12.Value * 10)
                Else
                    TrackBar9.Value = CInt(NumericUpDown12.Value)
                End If
        End Select
    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        ' Str_sd runs on every key release, and in the MouseUp handlers on every mouse release,
        ' and its result replaces the whole text.
        TextBox1.Text = Str_sd(TextBox1.Text, True)

    End Sub
    Private Sub TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        TextBox2.Text = Str_sd(TextBox2.Text, True)
    End Sub
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus

        ' Leaving an empty box restores the Chinese placeholder here; TextBox2 gets the English
        ' one.
        If Len(Trim(TextBox1.Text)) = 0 Then
            TextBox1.Text = info_Text_C(50)
            TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
        End If


    End Sub
    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus

        If Len(Trim(TextBox2.Text)) = 0 Then
            TextBox2.Text = info_Text_E(50)
            TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
        End If

    End Sub


    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        ' Clicking a box that holds either language's placeholder clears it and turns the text
        ' black for typing, while a real name is left alone.
        If TextBox1.Text = info_Text_C(50) Or TextBox1.Text = info_Text_E(50) Then
            TextBox1.Text = ""
            TextBox1.ForeColor = System.Drawing.Color.Black
        End If

    End Sub
    Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseClick
        If TextBox2.Text = info_Text_C(50) Or TextBox2.Text = info_Text_E(50) Then
            TextBox2.Text = ""
            TextBox2.ForeColor = System.Drawing.Color.Black
        End If
    End Sub

    Private Sub TextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseUp
        TextBox1.Text = Str_sd(TextBox1.Text, True)
    End Sub
    Private Sub TextBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseUp
        TextBox2.Text = Str_sd(TextBox2.Text, True)
    End Sub

    ''' <summary>
    ''' Switches the seven up-downs that can hold tenths back to whole numbers and reloads each from
    ''' its track bar unscaled. DecimalPlaces and Increment are set before Value, and each changed
    ''' Value raises MultiNumericUpDown_ValueChanged, which copies it back to the track bar.
    ''' </summary>
    Private Sub DeleteOnePoint()

        NumericUpDown1.DecimalPlaces = 0
        NumericUpDown1.Increment = 1
        NumericUpDown1.Value = TrackBar7.Value
        NumericUpDown3.DecimalPlaces = 0
        NumericUpDown3.Increment = 1
        NumericUpDown3.Value = TrackBar5.Value
        NumericUpDown5.DecimalPlaces = 0
        NumericUpDown5.Increment = 1
        NumericUpDown5.Value = TrackBar16.Value
        NumericUpDown6.DecimalPlaces = 0
        NumericUpDown6.Increment = 1
        NumericUpDown6.Value = TrackBar15.Value

        NumericUpDown8.DecimalPlaces = 0
        NumericUpDown8.Increment = 1
        NumericUpDown8.Value = TrackBar3.Value
        NumericUpDown9.DecimalPlaces = 0
        NumericUpDown9.Increment = 1
        NumericUpDown9.Value = TrackBar2.Value
        NumericUpDown12.DecimalPlaces = 0
        NumericUpDown12.Increment = 1
        NumericUpDown12.Value = TrackBar9.Value




    End Sub
    ''' <summary>
    ''' Switches the same seven up-downs to one decimal and shows each track bar in tenths, so 25 on
    ''' TrackBar7 gives 2.5 in NumericUpDown1. When the handler's tenths case applies, the copy back
    ''' multiplies by 10 and leaves the track bar at its value.
    ''' </summary>
    Private Sub AddOnePoint()

        NumericUpDown1.DecimalPlaces = 1
        NumericUpDown1.Increment = 0.1
        NumericUpDown1.Value = TrackBar7.Value * 0.1
        NumericUpDown3.DecimalPlaces = 1
        NumericUpDown3.Increment = 0.1
        NumericUpDown3.Value = TrackBar5.Value * 0.1
        NumericUpDown5.DecimalPlaces = 1
        NumericUpDown5.Increment = 0.1
        NumericUpDown5.Value = TrackBar16.Value * 0.1
        NumericUpDown6.DecimalPlaces = 1
        NumericUpDown6.Increment = 0.1
        NumericUpDown6.Value = TrackBar15.Value * 0.1

        NumericUpDown8.DecimalPlaces = 1
        NumericUpDown8.Increment = 0.1
        NumericUpDown8.Value = TrackBar3.Value * 0.1
        NumericUpDown9.DecimalPlaces = 1
        NumericUpDown9.Increment = 0.1
        NumericUpDown9.Value = TrackBar2.Value * 0.1
        NumericUpDown12.DecimalPlaces = 1
        NumericUpDown12.Increment = 0.1
        NumericUpDown12.Value = TrackBar9.Value * 0.1

    End Sub
    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        ' Placeholder text is exempt from the limit of 20 passed to ChkTxtMaxByte, while any other
        ' text is checked on every change.
        If Me.TextBox1.Text <> info_Text_C(50) And Me.TextBox1.Text <> info_Text_E(50) Then
            ChkTxtMaxByte(TextBox1, 20)
        End If
    End Sub
    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged
        If Me.TextBox2.Text <> info_Text_C(50) And Me.TextBox2.Text <> info_Text_E(50) Then
            ChkTxtMaxByte(TextBox2, 20)
        End If
    End Sub

    ''' <summary>
    ''' Opens the AIN8-2 curve editor on this page's range list, as Frm_Sensor1 opens Frm_curve.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Curve_CommBox and Curve_Caption are shared values set before Show, so the editor opens
        ' with this range list and a caption made of the group title and the sensor type.
        Curve_CommBox = ComboBox2
        Curve_Caption = GroupBox1.Text & " " & ComboBox1.Text
        Frm_curveAIN82.Show()
    End Sub

End Class
