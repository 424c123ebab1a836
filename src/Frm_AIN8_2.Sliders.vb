Partial Public Class Frm_AIN8_2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True at the start of the TrackBar9 branch and of the six level-slider branches, and
    ''' cleared as the handler's last step, so it is True only while one of those branches runs.
    ''' </summary>
    Dim T9Scroll As Boolean
    ''' <summary>
    ''' While this is True, the TrackBar7 branch returns at once and leaves NumericUpDown1 and
    ''' Label21 untouched.
    ''' </summary>
    Dim NumChange As Boolean

    ''' <summary>
    ''' Controls come in pairs. Each level slider (TrackBar7, 5, 16, 15, 3, 2) drives a
    ''' NumericUpDown (1, 3, 5, 6, 8, 9) and a value label (21, 12, 33, 4, 7, 5). Each time slider
    ''' (TrackBar6, 4, 14, 1) drives NumericUpDown 2, 4, 7 and 10 and Label 20, 11, 35 and 6.
    ''' </summary>
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TrackBar14 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar15 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar16 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' ComboBox1.SelectedIndex chooses the unit mode used below: index 3 shows volts, and index 4
    ''' shows amps in tenths or r/min, depending on Sensor_Frm_Num.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' TrackBar8 is a percentage of a reference speed, mirrored to NumericUpDown11. TrackBar9 is
    ''' the ceiling for all six level sliders, mirrored to NumericUpDown12 and Label51.
    ''' </summary>
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label

    ''' <summary>
    ''' One handler serves the ValueChanged event of all twelve trackbars, so it also fires when
    ''' code assigns a Value. It dispatches on the control's Name, so a renamed trackbar falls
    ''' through the Select and only resets T9Scroll.
    ''' </summary>
    Private Sub TrackBarNum_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar14.ValueChanged, TrackBar15.ValueChanged, TrackBar16.ValueChanged, _
     TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar4.ValueChanged, TrackBar5.ValueChanged, TrackBar6.ValueChanged, TrackBar7.ValueChanged, TrackBar8.ValueChanged, TrackBar9.ValueChanged
        ' DirectCast throws InvalidCastException for a sender that is not a TrackBar; only
        ' trackbars are wired to this handler.
        Dim TrackBar As TrackBar = DirectCast(sender, TrackBar)

        Select Case TrackBar.Name
            Case "TrackBar8"
                ' Sensor_Frm_Num 250 and 251 take the reference speed from IndataConfig(2472), and
                ' the rest take it from IndataConfig(20). With a reference of 3000 and the slider
                ' at 40, the label reads 40%(1200r/min). Val yields 0 for text that does not start
                ' with a number.
                If Define.Sensor_Frm_Num = 250 Or Define.Sensor_Frm_Num = 251 Then
                    Label43.Text = TrackBar8.Value & "%" & "(" & Format(Val(Define.IndataConfig(2472)) * TrackBar8.Value / 100, "0") & "r/min)"
                Else
                    Label43.Text = TrackBar8.Value & "%" & "(" & Format(Val(Define.IndataConfig(20)) * TrackBar8.Value / 100, "0") & "r/min)"
                End If
                ' Assigning a Value outside NumericUpDown11's Minimum..Maximum throws
                ' ArgumentOutOfRangeException, so its range must cover TrackBar8's range.
                NumericUpDown11.Value = TrackBar.Value
            Case "TrackBar9"
                T9Scroll = True

                ' SelectedIndex 4 normally means the slider counts tenths, so 125 becomes 12.5.
                ' Under EVRILINS with Sensor_Frm_Num 5 to 8, index 4 is taken as whole r/min
                ' instead. Other indices copy the integer unchanged.
                If Define.InitValue(0) = "EVRILINS" Then
                    If Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And ComboBox1.SelectedIndex = 4 Then          '温变转速,油变转速
                        NumericUpDown12.Value = CInt(TrackBar.Value)
                    ElseIf ComboBox1.SelectedIndex = 4 Then        '温自转速
                        NumericUpDown12.Value = CDec(TrackBar.Value / 10)
                    Else
                        NumericUpDown12.Value = CInt(TrackBar.Value)
                    End If
                Else
                    ' Outside EVRILINS, index 4 always means tenths.
                    If ComboBox1.SelectedIndex = 4 Then
                        NumericUpDown12.Value = CDec(TrackBar.Value / 10)
                    Else
                        NumericUpDown12.Value = CInt(TrackBar.Value)
                    End If
                End If

                ' The six level sliders take TrackBar9's value as their Maximum. A slider sitting
                ' above the new ceiling is pulled down to it by the TrackBar itself.
                TrackBar7.Maximum = TrackBar9.Value
                TrackBar5.Maximum = TrackBar9.Value
                TrackBar16.Maximum = TrackBar9.Value
                TrackBar15.Maximum = TrackBar9.Value
                TrackBar3.Maximum = TrackBar9.Value
                TrackBar2.Maximum = TrackBar9.Value
                ' The NumericUpDown maxima are set before the values are copied below, because
                ' assigning a Value above Maximum throws.
                NumericUpDown1.Maximum = CDec(TrackBar9.Value)
                NumericUpDown3.Maximum = CDec(TrackBar9.Value)
                NumericUpDown5.Maximum = CDec(TrackBar9.Value)
                NumericUpDown6.Maximum = CDec(TrackBar9.Value)
                NumericUpDown8.Maximum = CDec(TrackBar9.Value)
                NumericUpDown9.Maximum = CDec(TrackBar9.Value)
                ' The level values are re-read from the trackbars after the ceiling change, so
                ' each NumericUpDown shows the possibly clamped slider value.
                NumericUpDown1.Value = CDec(TrackBar7.Value)
                NumericUpDown3.Value = CDec(TrackBar5.Value)
                NumericUpDown5.Value = CDec(TrackBar16.Value)
                NumericUpDown6.Value = CDec(TrackBar15.Value)
                NumericUpDown8.Value = CDec(TrackBar3.Value)
                NumericUpDown9.Value = CDec(TrackBar2.Value)

                ' Curve_Type 1 labels the ceiling and the six 0-to-max ranges in kPa, and
                ' Curve_Type 10 labels them in °C. Any other type sets only Label51, through
                ' Unit_Signed, and leaves the range labels as they were.
                If Define.Curve_Type = 1 Then
                    Label51.Text = TrackBar.Value & "kPa"
                    ' The range labels read each slider's new Maximum, which is TrackBar9's value:
                    ' with TrackBar9 at 250, each reads (0-250)kPa.
                    Label44.Text = "(0-" & TrackBar7.Maximum & ")kPa"
                    Label46.Text = "(0-" & TrackBar16.Maximum & ")kPa"
                    Label48.Text = "(0-" & TrackBar15.Maximum & ")kPa"
                    Label39.Text = "(0-" & TrackBar5.Maximum & ")kPa"
                    Label36.Text = "(0-" & TrackBar3.Maximum & ")kPa"
                    Label38.Text = "(0-" & TrackBar2.Maximum & ")kPa"
                ElseIf Define.Curve_Type = 10 Then
                    Label51.Text = TrackBar.Value & "°C"
                    Label44.Text = "(0-" & TrackBar7.Maximum & ")°C"
                    Label46.Text = "(0-" & TrackBar16.Maximum & ")°C"
                    Label48.Text = "(0-" & TrackBar15.Maximum & ")°C"
                    Label39.Text = "(0-" & TrackBar5.Maximum & ")°C"
                    Label36.Text = "(0-" & TrackBar3.Maximum & ")°C"
                    Label38.Text = "(0-" & TrackBar2.Maximum & ")°C"
                Else
                    ' For example, Curve_Type 3 with TrackBar9 at 80 gives 80%.
                    Label51.Text = Unit_Signed(Define.Curve_Type, TrackBar.Value)
                End If

                ' Sensor-specific units follow and overwrite the labels just set. Sensor_Frm_Num
                ' 221 to 229 shows volts with index 3 and amps with index 4. Numbers 239 and 240
                ' with index 4 show r/min, and EVRILINS 5 to 8 with index 4 also show r/min. Other
                ' indices in the 221 to 229 range leave the level labels unchanged. Other indices
                ' in the last two ranges, and every other sensor, take the level labels from
                ' Unit_Signed.
                If Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        ' Volt mode shows raw integers with no scaling, so 12 reads 12V.
                        Label21.Text = TrackBar7.Value & "V"
                        Label33.Text = TrackBar16.Value & "V"
                        Label4.Text = TrackBar15.Value & "V"
                        Label12.Text = TrackBar5.Value & "V"
                        Label7.Text = TrackBar3.Value & "V"
                        Label5.Text = TrackBar2.Value & "V"
                        Label51.Text = TrackBar.Value & "V"
                        Label44.Text = "(0-" & TrackBar7.Maximum & ")V"
                        Label46.Text = "(0-" & TrackBar16.Maximum & ")V"
                        Label48.Text = "(0-" & TrackBar15.Maximum & ")V"
                        Label39.Text = "(0-" & TrackBar5.Maximum & ")V"
                        Label36.Text = "(0-" & TrackBar3.Maximum & ")V"
                        Label38.Text = "(0-" & TrackBar2.Maximum & ")V"
                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        ' Amp mode stores tenths: a slider value of 37 shows as 3.7A, and a range
                        ' of 0 to 150 shows as (0-15.0)A.
                        Label21.Text = Format(TrackBar7.Value * 0.1, "0.0") & "A"
                        Label33.Text = Format(TrackBar16.Value * 0.1, "0.0") & "A"
                        Label4.Text = Format(TrackBar15.Value * 0.1, "0.0") & "A"
                        Label12.Text = Format(TrackBar5.Value * 0.1, "0.0") & "A"
                        Label7.Text = Format(TrackBar3.Value * 0.1, "0.0") & "A"
                        Label5.Text = Format(TrackBar2.Value * 0.1, "0.0") & "A"
                        Label51.Text = Format(TrackBar.Value * 0.1, "0.0") & "A"
                        Label44.Text = "(0-" & Format(TrackBar7.Maximum * 0.1, "0.0") & ")A"
                        Label46.Text = "(0-" & Format(TrackBar16.Maximum * 0.1, "0.0") & ")A"
                        Label48.Text = "(0-" & Format(TrackBar15.Maximum * 0.1, "0.0") & ")A"
                        Label39.Text = "(0-" & Format(TrackBar5.Maximum * 0.1, "0.0") & ")A"
                        Label36.Text = "(0-" & Format(TrackBar3.Maximum * 0.1, "0.0") & ")A"
                        Label38.Text = "(0-" & Format(TrackBar2.Maximum * 0.1, "0.0") & ")A"
                        ' These replace the whole-number copies made above with tenths. CDec
                        ' rounds the Double product, so 37 * 0.1 gives 3.7.
                        NumericUpDown1.Value = CDec(TrackBar7.Value * 0.1)
                        NumericUpDown3.Value = CDec(TrackBar5.Value * 0.1)
                        NumericUpDown5.Value = CDec(TrackBar16.Value * 0.1)
                        NumericUpDown6.Value = CDec(TrackBar15.Value * 0.1)
                        NumericUpDown8.Value = CDec(TrackBar3.Value * 0.1)
                        NumericUpDown9.Value = CDec(TrackBar2.Value * 0.1)
                    End If
                ElseIf Define.Sensor_Frm_Num > 238 And Define.Sensor_Frm_Num < 241 Then
                    ' Only index 4 changes the unit for Sensor_Frm_Num 239 and 240, and the labels
                    ' read whole r/min with no scaling, for example 1500r/min.
                    If ComboBox1.SelectedIndex = 4 Then
                        Label21.Text = TrackBar7.Value & "r/min"
                        Label33.Text = TrackBar16.Value & "r/min"
                        Label4.Text = TrackBar15.Value & "r/min"
                        Label12.Text = TrackBar5.Value & "r/min"
                        Label7.Text = TrackBar3.Value & "r/min"
                        Label5.Text = TrackBar2.Value & "r/min"
                        Label51.Text = TrackBar.Value & "r/min"
                        Label44.Text = "(0-" & TrackBar7.Maximum & ")r/min"
                        Label46.Text = "(0-" & TrackBar16.Maximum & ")r/min"
                        Label48.Text = "(0-" & TrackBar15.Maximum & ")r/min"
                        Label39.Text = "(0-" & TrackBar5.Maximum & ")r/min"
                        Label36.Text = "(0-" & TrackBar3.Maximum & ")r/min"
                        Label38.Text = "(0-" & TrackBar2.Maximum & ")r/min"
                    Else
                        ' Without a matching mode, the level labels fall back to the Curve_Type
                        ' unit: Curve_Type 1 with a value of 200 gives 200kPa(29.00Psi,2.00Bar).
                        Label21.Text = Unit_Signed(Define.Curve_Type, TrackBar7.Value)
                        Label12.Text = Unit_Signed(Define.Curve_Type, TrackBar5.Value)
                        Label33.Text = Unit_Signed(Define.Curve_Type, TrackBar16.Value)
                        Label4.Text = Unit_Signed(Define.Curve_Type, TrackBar15.Value)
                        Label7.Text = Unit_Signed(Define.Curve_Type, TrackBar3.Value)
                        Label5.Text = Unit_Signed(Define.Curve_Type, TrackBar2.Value)
                    End If
                ElseIf Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And Define.InitValue(0) = "EVRILINS" Then         '温度控制,油压控制
                    ' EVRILINS sensors 5 to 8 use the same r/min labels as 239 and 240 when index
                    ' 4 is selected.
                    If ComboBox1.SelectedIndex = 4 Then
                        Label21.Text = TrackBar7.Value & "r/min"
                        Label33.Text = TrackBar16.Value & "r/min"
                        Label4.Text = TrackBar15.Value & "r/min"
                        Label12.Text = TrackBar5.Value & "r/min"
                        Label7.Text = TrackBar3.Value & "r/min"
                        Label5.Text = TrackBar2.Value & "r/min"
                        Label51.Text = TrackBar.Value & "r/min"
                        Label44.Text = "(0-" & TrackBar7.Maximum & ")r/min"
                        Label46.Text = "(0-" & TrackBar16.Maximum & ")r/min"
                        Label48.Text = "(0-" & TrackBar15.Maximum & ")r/min"
                        Label39.Text = "(0-" & TrackBar5.Maximum & ")r/min"
                        Label36.Text = "(0-" & TrackBar3.Maximum & ")r/min"
                        Label38.Text = "(0-" & TrackBar2.Maximum & ")r/min"
                    Else
                        Label21.Text = Unit_Signed(Define.Curve_Type, TrackBar7.Value)
                        Label12.Text = Unit_Signed(Define.Curve_Type, TrackBar5.Value)
                        Label33.Text = Unit_Signed(Define.Curve_Type, TrackBar16.Value)
                        Label4.Text = Unit_Signed(Define.Curve_Type, TrackBar15.Value)
                        Label7.Text = Unit_Signed(Define.Curve_Type, TrackBar3.Value)
                        Label5.Text = Unit_Signed(Define.Curve_Type, TrackBar2.Value)
                    End If
                Else
                    ' Every other sensor number shows the level labels in the Curve_Type unit,
                    ' whatever ComboBox1 holds.
                    Label21.Text = Unit_Signed(Define.Curve_Type, TrackBar7.Value)
                    Label12.Text = Unit_Signed(Define.Curve_Type, TrackBar5.Value)
                    Label33.Text = Unit_Signed(Define.Curve_Type, TrackBar16.Value)
                    Label4.Text = Unit_Signed(Define.Curve_Type, TrackBar15.Value)
                    Label7.Text = Unit_Signed(Define.Curve_Type, TrackBar3.Value)
                    Label5.Text = Unit_Signed(Define.Curve_Type, TrackBar2.Value)
                End If

            Case "TrackBar7"
                ' Returning here skips the T9Scroll reset at the end, which does no harm because
                ' this call has not set the flag yet.
                If NumChange = True Then Exit Sub
                T9Scroll = True
                ' The default Curve_Type label is written first and overwritten only when a sensor
                ' and mode below match, so the fallback needs no Else branches.
                Label21.Text = Unit_Signed(Define.Curve_Type, TrackBar.Value)
                ' The raw value is assigned first and replaced by tenths in amp mode, so the raw
                ' value must also fit NumericUpDown1's range.
                NumericUpDown1.Value = CDec(TrackBar.Value)

                ' The same sensor and index rules as the TrackBar9 branch apply here, to this
                ' slider alone.
                If Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        Label21.Text = TrackBar.Value & "V"
                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        Label21.Text = Format(TrackBar.Value * 0.1, "0.0") & "A"
                        NumericUpDown1.Value = CDec(TrackBar.Value * 0.1)
                    End If
                ElseIf Define.Sensor_Frm_Num > 238 And Define.Sensor_Frm_Num < 241 Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label21.Text = TrackBar.Value & "r/min"
                    End If
                ElseIf Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And Define.InitValue(0) = "EVRILINS" Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label21.Text = TrackBar.Value & "r/min"
                    End If
                End If

            ' Time sliders copy the raw value and show it through Common.DisTime. CUInt throws
            ' OverflowException for a negative value, so these trackbars' minimum must not go
            ' below 0.
            Case "TrackBar6"
                NumericUpDown2.Value = TrackBar6.Value
                Label20.Text = Common.DisTime(CUInt(TrackBar6.Value), 1)

            ' TrackBar5 follows the TrackBar7 pattern for Label12 and NumericUpDown3 but does not
            ' check NumChange.
            Case "TrackBar5"
                T9Scroll = True
                Label12.Text = Unit_Signed(Define.Curve_Type, TrackBar.Value)
                NumericUpDown3.Value = CDec(TrackBar.Value)
                If Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        Label12.Text = TrackBar.Value & "V"
                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        Label12.Text = Format(TrackBar.Value * 0.1, "0.0") & "A"
                        NumericUpDown3.Value = CDec(TrackBar.Value * 0.1)
                    End If
                ElseIf Define.Sensor_Frm_Num > 238 And Define.Sensor_Frm_Num < 241 Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label12.Text = TrackBar.Value & "r/min"
                    End If
                ElseIf Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And Define.InitValue(0) = "EVRILINS" Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label12.Text = TrackBar.Value & "r/min"
                    End If
                End If

            ' TrackBar4 pairs with NumericUpDown4 and Label11.
            Case "TrackBar4"
                NumericUpDown4.Value = TrackBar4.Value
                Label11.Text = Common.DisTime(CUInt(TrackBar4.Value), 1)

            ' TrackBar16 drives Label33 and NumericUpDown5 the same way, again without the
            ' NumChange check.
            Case "TrackBar16"
                T9Scroll = True
                Label33.Text = Unit_Signed(Define.Curve_Type, TrackBar.Value)
                NumericUpDown5.Value = CDec(TrackBar.Value)
                If Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        Label33.Text = TrackBar.Value & "V"
                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        Label33.Text = Format(TrackBar.Value * 0.1, "0.0") & "A"
                        NumericUpDown5.Value = CDec(TrackBar.Value * 0.1)
                    End If
                ElseIf Define.Sensor_Frm_Num > 238 And Define.Sensor_Frm_Num < 241 Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label33.Text = TrackBar.Value & "r/min"
                    End If
                ElseIf Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And Define.InitValue(0) = "EVRILINS" Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label33.Text = TrackBar.Value & "r/min"
                    End If
                End If

            ' TrackBar15 drives Label4 and NumericUpDown6, with the same unit overrides.
            Case "TrackBar15"
                T9Scroll = True
                Label4.Text = Unit_Signed(Define.Curve_Type, TrackBar.Value)
                NumericUpDown6.Value = CDec(TrackBar.Value)
                If Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        Label4.Text = TrackBar.Value & "V"
                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        Label4.Text = Format(TrackBar.Value * 0.1, "0.0") & "A"
                        NumericUpDown6.Value = CDec(TrackBar.Value * 0.1)
                    End If
                ElseIf Define.Sensor_Frm_Num > 238 And Define.Sensor_Frm_Num < 241 Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label4.Text = TrackBar.Value & "r/min"
                    End If
                ElseIf Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And Define.InitValue(0) = "EVRILINS" Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label4.Text = TrackBar.Value & "r/min"
                    End If
                End If

            ' TrackBar14 pairs with NumericUpDown7 and Label35.
            Case "TrackBar14"
                NumericUpDown7.Value = TrackBar14.Value
                Label35.Text = Common.DisTime(CUInt(TrackBar14.Value), 1)

            ' TrackBar3 drives Label7 and NumericUpDown8, with the same unit overrides.
            Case "TrackBar3"
                T9Scroll = True
                Label7.Text = Unit_Signed(Define.Curve_Type, TrackBar.Value)
                NumericUpDown8.Value = CDec(TrackBar.Value)
                If Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        Label7.Text = TrackBar.Value & "V"
                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        Label7.Text = Format(TrackBar.Value * 0.1, "0.0") & "A"
                        NumericUpDown8.Value = CDec(TrackBar.Value * 0.1)
                    End If
                ElseIf Define.Sensor_Frm_Num > 238 And Define.Sensor_Frm_Num < 241 Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label7.Text = TrackBar.Value & "r/min"
                    End If
                ElseIf Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And Define.InitValue(0) = "EVRILINS" Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label7.Text = TrackBar.Value & "r/min"
                    End If
                End If

            ' TrackBar2 drives Label5 and NumericUpDown9, with the same unit overrides.
            Case "TrackBar2"
                T9Scroll = True
                Label5.Text = Unit_Signed(Define.Curve_Type, TrackBar.Value)
                NumericUpDown9.Value = CDec(TrackBar.Value)
                If Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        Label5.Text = TrackBar.Value & "V"
                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        Label5.Text = Format(TrackBar.Value * 0.1, "0.0") & "A"
                        NumericUpDown9.Value = CDec(TrackBar.Value * 0.1)
                    End If
                ElseIf Define.Sensor_Frm_Num > 238 And Define.Sensor_Frm_Num < 241 Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label5.Text = TrackBar.Value & "r/min"
                    End If
                ElseIf Define.Sensor_Frm_Num > 4 And Define.Sensor_Frm_Num < 9 And Define.InitValue(0) = "EVRILINS" Then
                    If ComboBox1.SelectedIndex = 4 Then
                        Label5.Text = TrackBar.Value & "r/min"
                    End If
                End If

            ' TrackBar1 pairs with NumericUpDown10 and Label6.
            Case "TrackBar1"
                NumericUpDown10.Value = TrackBar1.Value
                Label6.Text = Common.DisTime(CUInt(TrackBar1.Value), 1)


        End Select
        ' Every branch reaches this line except the NumChange early return. An exception thrown
        ' above skips it and leaves T9Scroll True.
        T9Scroll = False
    End Sub

    ''' <summary>
    ''' Formats a value with the unit chosen by i: 1 gives kPa with psi and bar, 3 gives a plain
    ''' percent, and 0, 2 or any other value gives °C with °F. The method is Shared, so the handler
    ''' calls it without an instance.
    ''' </summary>
    Public Shared Function Unit_Signed(ByVal i As Int32, ByVal Val As Int32) As String

        ' Inside this method the parameter Val hides the VB Val function, so every Val here is the
        ' integer argument.
        Select Case i
            Case 0, 2
                ' Fahrenheit is 32 + 1.8 * Val, rounded by the ### format: 25 gives 25°C(77°F),
                ' and 21 gives 69.8, which shows as 70.
                Return Val & "°C(" & Format(32 + (Val * 1.8), "###") & "°F)"
            Case 1
                ' Psi is Val * 0.145 and bar is Val / 100, both to two decimals: 200 gives
                ' 200kPa(29.00Psi,2.00Bar).
                Return Val & "kPa(" & Format(Val * 0.145, "0.00") & "Psi," & Format((Val / 100), "0.00") & "Bar)"
            Case 3
                Return Val & "%"
            Case Else
                ' Unrecognized types fall back to the same Celsius text as types 0 and 2.
                Return Val & "°C(" & Format(32 + (Val * 1.8), "###") & "°F)"
        End Select

    End Function

End Class
