' Refreshes the readings on the form from the shared Define arrays on every timer tick, and turns
' the command buttons into remote-control codes. Each tick first refreshes alarms and picks a
' control layout from Define.ControlType. If either communication error flag is set, it blanks the
' readings. Otherwise it formats raw data words into labelled text through the form's formatting
' helpers and updates the indicator lamps. The button handler sends nothing itself: it leaves a
' command code in ComCmd.RemoteControl, raises RemoteContorlFlag and sets WorkNum to 3.
Partial Public Class Frm_EVRILIN_Data
    Inherits System.Windows.Forms.Form

#Region "数据显示"
    ''' <summary>
    ''' Every tick rewrites visibility and text from the current Define arrays and keeps no copy of
    ''' earlier values. Later steps in the same tick can override the layout chosen at the top:
    ''' Panel3, Panel6, Label40 and Label41 are set again further down. Their final state is
    ''' therefore decided by the data branch, not by this first block.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        AlarmsDisplay()
        ' i is reused below as a byte index into the engine-state and remote-start text tables.
        Dim i As Byte = 0
        ' There are three layouts. 9030 shows both panels and the extra label group in Panel7.
        ' 9060 shows the same core but hides Panel7 and the Label40/Label41 pair. Any other
        ' control type instead shows Label38, Label20 and the Button18/Button19 pair.
        If Define.ControlType = 9030 Then
            Label38.Visible = False
            Label20.Visible = False
            Panel3.Visible = True
            Panel6.Visible = True
            Button18.Visible = False
            Button19.Visible = False
            Label17.Visible = True
            PictureBox29.Visible = True
            Label26.Visible = True
            Label25.Visible = True
            Label48.Visible = True
            Label42.Visible = True
            Label55.Visible = True
            Label56.Visible = True
            Label101.Visible = True
            Label102.Visible = True
            Label103.Visible = True
            Label105.Visible = True
            Label108.Visible = True
            Label113.Visible = True
            Label104.Visible = True
            Label106.Visible = True
            Label109.Visible = True
            Label116.Visible = True
            Panel7.Visible = True
        Else
            If Define.ControlType = 9060 Then
                Label38.Visible = False
                Label20.Visible = False
                Panel3.Visible = True
                Panel6.Visible = True
                Button18.Visible = False
                Button19.Visible = False
                Label17.Visible = True
                PictureBox29.Visible = True
                Label26.Visible = True
                Label25.Visible = True
                Panel7.Visible = False
                Label41.Visible = False
                Label40.Visible = False
            Else
                Label38.Visible = True
                Label20.Visible = True
                Panel3.Visible = False
                Panel6.Visible = False
                Button18.Visible = True
                Button19.Visible = True
                Label17.Visible = False
                PictureBox29.Visible = False
                Label26.Visible = False
                Label25.Visible = False
                Panel7.Visible = False
            End If
        End If

        ' On either error flag no new values are shown, and the lamp updates at the end of the
        ' Else branch are skipped. The lamps therefore keep whatever state they had on the last
        ' good tick.
        If Define.ComData_Err Or Define.Com_Err Then
            ' ModConfig(17) still decides whether Panel2 appears during an error. When it is zero
            ' the panel is hidden, and otherwise it stays visible with placeholder text.
            If Define.ModConfig(17) = 0 Then
                Panel2.Visible = 0
            Else
                Label7.Text = "- - -"
                Label8.Text = "- - -"
                Panel2.Visible = 1
            End If

            ' Labels not in this list keep their last text while the error lasts, for example
            ' Label53, Label10, Label136, Label132 and Label134.
            Label35.Text = "- - -"
            Label36.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"
            Label3.Text = "- - -"
            Label4.Text = "- - -"
            Label6.Text = "- - -"
            Label21.Text = "- - -"
            Label23.Text = "- - -"

            Label9.Text = "- - -"
            Label11.Text = "- - -"
            Label12.Text = "- - -"
            Label70.Text = "- - -"
            Label20.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label25.Text = "- - -"
            Label40.Text = "- - -"
            Label51.Text = "- - -"
            Label49.Text = "- - -"
            Label42.Text = "- - -"
            Label55.Text = "- - -"
            Label101.Text = "- - -"
            Label103.Text = "- - -"
            Label105.Text = "- - -"
            Label108.Text = "- - -"
            Label113.Text = "- - -"
            Label63.Text = "- - -"
            Label60.Text = "- - -"
            Label120.Text = "- - -"
            Label118.Text = "- - -"
            Label144.Text = "- - -"
            Label146.Text = "- - -"
            Label152.Text = "- - -"
            Label154.Text = "- - -"
            Label148.Text = "- - -"
            Label150.Text = "- - -"
            Label156.Text = "- - -"
            Label158.Text = "- - -"
        Else
            ' Panel2 needs both ModConfig(17) and ModConfig(16) to be nonzero. Hiding it also
            ' unchecks RadioButton1, which sends the sensor section below into its configurable
            ' branch instead of the fixed mapping.
            If (Define.ModConfig(17) = 0) Or (Define.ModConfig(16) = 0) Then
                Panel2.Visible = 0
                RadioButton1.Visible = 0
                RadioButton1.Checked = 0
            Else
                ' Word 35 is in tenths, so 125 is shown as "12.5L/h". The two reserved values
                ' &H7FFF and &H7FFE show as "++++" and "####" instead of a number.
                If Define.RealTimeData(35) = &H7FFF Then
                    Label7.Text = "++++L/h"
                ElseIf Define.RealTimeData(35) = &H7FFE Then
                    Label7.Text = "####L/h"
                Else
                    Label7.Text = Format(Define.RealTimeData(35) / 10, "#######0.0") + "L/h"
                End If

                ' The total is built from two 16-bit words, with word 37 as the high half and word
                ' 36 as the low half. For example, 1 and 10 give 65546, shown as "65546L". The
                ' reserved values are checked on the combined 32-bit number, not on each word.
                If ((Define.RealTimeData(37) << 16) + Define.RealTimeData(36)) = &H7FFFFFFF Then
                    Label8.Text = "++++L"
                ElseIf ((Define.RealTimeData(37) << 16) + Define.RealTimeData(36)) = &H7FFFFFFE Then
                    Label8.Text = "####L"
                Else
                    Label8.Text = CStr((Define.RealTimeData(37) << 16) + Define.RealTimeData(36)) + "L"
                End If

                Panel2.Visible = 1
                RadioButton1.Visible = 1


                ' For 9030 with ModConfig(17) equal to 4 or 5, Panel2 is hidden again right after
                ' being shown, so those configurations never show it.
                If Define.ControlType = 9030 Then
                    If (Define.ModConfig(17) = 4) Or (Define.ModConfig(17) = 5) Then
                        Panel2.Visible = 0
                    End If

                End If
            End If

            ' Label53 and Label54 are shown only when both IndataConfig(16) and IndataConfig(17)
            ' are nonzero. Label53 gets new text below even while it is hidden.
            If (Define.IndataConfig(16) <> 0) And (Define.IndataConfig(17) <> 0) Then
                Label53.Visible = True
                Label54.Visible = True
            Else
                Label53.Visible = False
                Label54.Visible = False
            End If

            ' The same reserved-value rule is repeated for each single-word reading: &H7FFF gives
            ' "++++" plus the unit, &H7FFE gives "####" plus the unit, and anything else is the
            ' formatted number.
            If Define.RealTimeData(88) = &H7FFF Then '4_3
                Label53.Text = "++++r/min"
            ElseIf Define.RealTimeData(88) = &H7FFE Then
                Label53.Text = "####r/min"
            Else
                Label53.Text = CStr(Define.RealTimeData(88)) + "r/min"
            End If

            If Define.RealTimeData(5) = &H7FFF Then  '4_0
                Label9.Text = "++++r/min"
            ElseIf Define.RealTimeData(5) = &H7FFE Then
                Label9.Text = "####r/min"
            Else
                Label9.Text = CStr(Define.RealTimeData(5)) + "r/min"
            End If

            ' Voltages are stored in tenths, so 245 is shown as "24.5V". Label70 gets a space
            ' before its unit.
            If Define.RealTimeData(16) = &H7FFF Then '4_11
                Label11.Text = "++++V"
            ElseIf Define.RealTimeData(16) = &H7FFE Then
                Label11.Text = "####V"
            Else
                Label11.Text = Format(Define.RealTimeData(16) / 10, "###0.0") + "V"
            End If

            If Define.RealTimeData(14) = &H7FFF Then '4_13
                Label12.Text = "++++V"
            ElseIf Define.RealTimeData(14) = &H7FFE Then
                Label12.Text = "####V"
            Else
                Label12.Text = Format(Define.RealTimeData(14) / 10, "###0.0") + "V"
            End If

            If Define.RealTimeData(15) = &H7FFF Then  '4_14
                Label70.Text = "++++V"
            ElseIf Define.RealTimeData(15) = &H7FFE Then
                Label70.Text = "####V"
            Else
                Label70.Text = Format(Define.RealTimeData(15) / 10, "###0.0") + " V"
            End If

            ' This percentage is shown as a whole number with no scaling, unlike the voltages
            ' above.
            If Define.RealTimeData(19) = &H7FFF Then '4_15
                Label20.Text = "++++%"
            ElseIf Define.RealTimeData(19) = &H7FFE Then
                Label20.Text = "####%"
            Else
                '一次燃油滤清器
                Label20.Text = CStr(CShort(Define.RealTimeData(19))) + "%"
            End If

            ' Three words are joined as one value of the form N:MM:SS. Words 22 and 23 are padded
            ' to two digits, so 1234, 5 and 7 give "1234:05:07". Only word 22 is checked for the
            ' reserved values.
            If Define.RealTimeData(22) = &H7FFF Then '4_18
                Label91.Text = "++++:++:++"
            ElseIf Define.RealTimeData(22) = &H7FFE Then
                Label91.Text = "####:##:##"
            Else
                Label91.Text = Format(Define.RealTimeData(21), "######0:") + Format(Define.RealTimeData(22), "00:") + Format(Define.RealTimeData(23), "00")
            End If

            If Define.RealTimeData(24) = &H7FFF Then '4_20
                Label92.Text = "++++"
            ElseIf Define.RealTimeData(24) = &H7FFE Then
                Label92.Text = "####"
            Else
                Label92.Text = CStr(Define.RealTimeData(24))
            End If

            If Define.RealTimeData(53) = &H7FFF Then '4_29
                Label25.Text = "++++%"
            ElseIf Define.RealTimeData(53) = &H7FFE Then
                Label25.Text = "####%"
            Else
                '空气干燥器 
                Label25.Text = CStr(CShort(Define.RealTimeData(53))) + "%"
            End If


            ' Only the GetMonitorValue results get a unit added here. The GetTempValue and
            ' Get_Sensor_DisData results are used exactly as returned.
            Label63.Text = GetMonitorValue(Define.RealTimeData(54), -1) + "r/min"
            Label60.Text = GetMonitorValue(Define.RealTimeData(55), 2) + "mA"

            Label120.Text = GetTempValue(Define.RealTimeData(102), 0)
            ' The first argument of Get_Sensor_DisData is the sensor type code used to format the
            ' word. Here it is fixed per label, while the configurable branch below takes it from
            ' ModConfig.
            Label118.Text = Get_Sensor_DisData(11, Define.RealTimeData(103))

            Label144.Text = GetTempValue(Define.RealTimeData(104), 0)
            Label146.Text = Get_Sensor_DisData(1, Define.RealTimeData(105))
            Label152.Text = Get_Sensor_DisData(1, Define.RealTimeData(106))
            Label154.Text = Get_Sensor_DisData(1, Define.RealTimeData(107))
            Label148.Text = Get_Sensor_DisData(1, Define.RealTimeData(108))
            Label150.Text = Get_Sensor_DisData(1, Define.RealTimeData(109))
            Label156.Text = Get_Sensor_DisData(1, Define.RealTimeData(110))
            Label158.Text = Get_Sensor_DisData(1, Define.RealTimeData(111))


            ' Checked selects a fixed mapping: fixed data words, fixed type codes and built-in
            ' captions. Unchecked selects ten configurable slots. Because RadioButton1 is cleared
            ' whenever Panel2 is hidden, those configurations always use the configurable slots.
            If RadioButton1.Checked Then '高冷液位传感器
                Label24.Visible = 1
                Label23.Visible = 1

                Label35.Text = Get_Sensor_DisData(3, Define.RealTimeData(27))

                ' This is the same ModConfig(17) 4-or-5 rule used for Panel2. For 9030 it hides
                ' the Label30/Label35 pair, and it is applied again after the captions are
                ' written.
                If Define.ControlType = 9030 Then
                    If (Define.ModConfig(17) = 4) Or (Define.ModConfig(17) = 5) Then
                        Label30.Visible = 0
                        Label35.Visible = 0
                    Else
                        Label30.Visible = 1
                        Label35.Visible = 1
                    End If

                Else
                    Label30.Visible = 1
                    Label35.Visible = 1
                End If

                Label36.Text = Get_Sensor_DisData(2, Define.RealTimeData(28))
                Label32.Text = Get_Sensor_DisData(1, Define.RealTimeData(29))
                Label33.Text = Get_Sensor_DisData(1, Define.RealTimeData(30))
                Label34.Text = Get_Sensor_DisData(2, Define.RealTimeData(31))
                Label3.Text = Get_Sensor_DisData(2, Define.RealTimeData(32))
                Label4.Text = Get_Sensor_DisData(2, Define.RealTimeData(33))
                Label6.Text = Get_Sensor_DisData(1, Define.RealTimeData(34))
                Label21.Text = Get_Sensor_DisData(2, Define.RealTimeData(73))
                Label23.Text = Get_Sensor_DisData(1, Define.RealTimeData(74))


                Label42.Text = Get_Sensor_DisData(1, Define.RealTimeData(77))
                Label55.Text = GetMonitorValue(Define.RealTimeData(78), -1) + "%"
                Label101.Text = GetMonitorValue65535(Define.RealTimeData(79), 1) + "MPa"
                Label103.Text = GetTempValue(Define.RealTimeData(98), 0)
                Label105.Text = GetTempValue(Define.RealTimeData(99), 0)
                Label108.Text = GetTempValue(Define.RealTimeData(100), 0)
                Label113.Text = GetTempValue(Define.RealTimeData(101), 0)
                Label51.Text = GetTempValue(Define.RealTimeData(71), 0)
                Label49.Text = GetTempValue(Define.RealTimeData(72), 0)

                ' This reverses the layout step for non-9060 types. 9030 and the other types see
                ' Label40 and Label41 again on this branch, but only 9060 hides them.
                If Define.ControlType = 9060 Then
                    Label40.Visible = False
                    Label41.Visible = False
                Else
                    Label40.Visible = True
                    Label41.Visible = True
                End If
                Label40.Text = GetTempValue(Define.RealTimeData(93), 0)

                ' InitValue(1) equal to 0 gives Chinese captions, and any other value gives
                ' English here. ModConfig(17) equal to 13 changes a few captions and forces Panel3
                ' visible, even for control types whose layout hid it.
                If Define.InitValue(1) = 0 Then
                    If Define.ModConfig(17) = 13 Then '50P
                        Label30.Text = "冷却液位"
                        Label31.Text = "机油温度"
                        Label27.Text = "高温冷却水压力"
                        Label28.Text = "燃油压力"
                        Label29.Text = "燃油温度"

                        Label1.Text = "增压空气温度"
                        Label2.Text = "排气口温度"
                        Label5.Text = "涡轮压力"
                        Label22.Text = "低温冷却水温度"
                        Label24.Text = "低温冷却水压力"
                        Label52.Text = "左排气温度"
                        Label50.Text = "右排气温度"
                        Label41.Text = "ECU温度"
                        Panel3.Visible = True
                    Else
                        Label30.Text = "冷却液位"
                        Label31.Text = "机油温度"
                        Label27.Text = "冷却液压力"
                        Label28.Text = "燃油压力"
                        Label29.Text = "燃油温度"

                        Label1.Text = "进气口温度"
                        Label2.Text = "排气口温度"
                        Label5.Text = "涡轮压力"
                        Label22.Text = "低温冷却水温度"
                        Label24.Text = "低温冷却水压力"
                        Label52.Text = "左排气温度"
                        Label50.Text = "右排气温度"
                        Label41.Text = "ECU温度"
                    End If
                Else
                    If Define.ModConfig(17) = 13 Then '50P
                        Label30.Text = "Coolant Level"
                        Label31.Text = "Oil Temperature"
                        Label27.Text = "High Coolant Pressure"
                        Label28.Text = "Fuel Pressure"
                        Label29.Text = "Fuel Temperature"

                        Label1.Text = "Pressurized Air Temp."
                        Label2.Text = "Exhaust Temperature"
                        Label5.Text = "Turbo Pressure"
                        Label22.Text = "Low Coolant Temp."
                        Label24.Text = "Low Coolant Pressure"
                        Label52.Text = "Left Exhaust Temp."
                        Label50.Text = "Right Exhaust Temp."
                        Label41.Text = "ECU Temp."
                        Panel3.Visible = True
                    Else
                        Label30.Text = "Coolant Level"
                        Label31.Text = "Oil Temperature"
                        Label27.Text = "Coolant Pressure"
                        Label28.Text = "Fuel Pressure"
                        Label29.Text = "Fuel Temperature"

                        Label1.Text = "Inlet Temperature"
                        Label2.Text = "Exhaust Temperature"
                        Label5.Text = "Turbo Pressure"
                        Label22.Text = "Low Coolant Temp."
                        Label24.Text = "Low Coolant Pressure"
                        Label52.Text = "Left Exhaust Temp."
                        Label50.Text = "Right Exhaust Temp."
                        Label41.Text = "ECU Temp."
                    End If
                End If
                ' Visibility persists between ticks, and the configurable branch may have hidden
                ' any of these labels on an earlier tick. Setting them visible again keeps a
                ' switch back to the fixed mapping from leaving gaps.
                Label36.Visible = 1
                Label32.Visible = 1
                Label33.Visible = 1
                Label34.Visible = 1
                Label3.Visible = 1
                Label4.Visible = 1
                Label6.Visible = 1

                Label31.Visible = 1
                Label27.Visible = 1
                Label28.Visible = 1
                Label29.Visible = 1
                Label1.Visible = 1
                Label2.Visible = 1
                Label5.Visible = 1
                If Define.ControlType = 9030 Then
                    If (Define.ModConfig(17) = 4) Or (Define.ModConfig(17) = 5) Then
                        Label30.Visible = 0
                        Label35.Visible = 0
                    Else
                        Label30.Visible = 1
                        Label35.Visible = 1
                    End If

                Else
                    Label30.Visible = 1
                    Label35.Visible = 1
                End If
            Else

                ' Each configurable slot reads two ModConfig entries, and both must be nonzero for
                ' the slot to show. The lower entry is passed as the sensor type code. Both
                ' entries, and the first Get_Sensor_String argument, step by 35 per slot. For
                ' example, the second slot uses ModConfig(169) and ModConfig(168),
                ' Get_Sensor_String(35, 33) and data word 7.
                Label40.Visible = 0
                Label41.Visible = 0
                Panel6.Visible = 0

                If (Define.ModConfig(134) = 0) Or (Define.ModConfig(133) = 0) Then
                    Label30.Visible = 0
                    Label35.Visible = 0
                Else
                    ' Get_Sensor_String supplies the caption from the slot's configuration, which
                    ' replaces the built-in captions written in the fixed branch.
                    Label30.Text = Get_Sensor_String(0, 32, True) '冷却水位
                    Label35.Text = Get_Sensor_DisData(Define.ModConfig(133), Define.RealTimeData(6))
                    Label30.Visible = 1
                    Label35.Visible = 1
                End If

                If (Define.ModConfig(169) = 0) Or (Define.ModConfig(168) = 0) Then
                    Label31.Visible = 0
                    Label36.Visible = 0
                Else
                    Label31.Text = Get_Sensor_String(35, 33, True) '机油温度
                    Label36.Text = Get_Sensor_DisData(Define.ModConfig(168), Define.RealTimeData(7))
                    Label31.Visible = 1
                    Label36.Visible = 1
                End If

                If (Define.ModConfig(204) = 0) Or (Define.ModConfig(203) = 0) Then
                    Label27.Visible = 0
                    Label32.Visible = 0
                Else
                    Label27.Text = Get_Sensor_String(70, 34, True) '水压
                    Label32.Text = Get_Sensor_DisData(Define.ModConfig(203), Define.RealTimeData(8))
                    Label27.Visible = 1
                    Label32.Visible = 1
                End If

                If (Define.ModConfig(239) = 0) Or (Define.ModConfig(238) = 0) Then
                    Label28.Visible = 0
                    Label33.Visible = 0
                Else
                    Label28.Text = Get_Sensor_String(105, 35, True) '机油压力
                    Label33.Text = Get_Sensor_DisData(Define.ModConfig(238), Define.RealTimeData(9))
                    Label28.Visible = 1
                    Label33.Visible = 1
                End If

                If (Define.ModConfig(274) = 0) Or (Define.ModConfig(273) = 0) Then
                    Label29.Visible = 0
                    Label34.Visible = 0
                Else
                    Label29.Text = Get_Sensor_String(140, 36, True) '机油温度
                    ' Slots reading words 10 to 13 format the value according to control type.
                    ' Under 9060, type code 4 is formatted as code 8. Under 9030, the 9000A
                    ' formatter is used with a unit from SensorType5_8_Unit. Other types pass the
                    ' configured code unchanged.
                    If (Define.ControlType = 9060) And (Define.ModConfig(273) = 4) Then
                        Label34.Text = Get_Sensor_DisData(8, Define.RealTimeData(10))
                    ElseIf Define.ControlType = 9030 Then
                        Label34.Text = Get_Sensor_DisData_9000A(Define.ModConfig(273), Define.RealTimeData(10)) + SensorType5_8_Unit(Define.ModConfig(273))
                    Else
                        Label34.Text = Get_Sensor_DisData(Define.ModConfig(273), Define.RealTimeData(10))
                    End If
                    Label29.Visible = 1
                    Label34.Visible = 1
                End If

                If (Define.ModConfig(309) = 0) Or (Define.ModConfig(308) = 0) Then
                    Label1.Visible = 0
                    Label3.Visible = 0
                Else
                    Label1.Text = Get_Sensor_String(175, 37, True) '疲劳变温
                    If (Define.ControlType = 9060) And (Define.ModConfig(308) = 4) Then
                        Label3.Text = Get_Sensor_DisData(8, Define.RealTimeData(11))
                    ElseIf Define.ControlType = 9030 Then
                        Label3.Text = Get_Sensor_DisData_9000A(Define.ModConfig(308), Define.RealTimeData(11)) + SensorType5_8_Unit(Define.ModConfig(308))
                    Else
                        Label3.Text = Get_Sensor_DisData(Define.ModConfig(308), Define.RealTimeData(11))
                    End If
                    Label1.Visible = 1
                    Label3.Visible = 1
                End If

                If (Define.ModConfig(344) = 0) Or (Define.ModConfig(343) = 0) Then
                    Label2.Visible = 0
                    Label4.Visible = 0
                Else
                    Label2.Text = Get_Sensor_String(210, 38, True) '疲劳变温
                    If (Define.ControlType = 9060) And (Define.ModConfig(343) = 4) Then
                        Label4.Text = Get_Sensor_DisData(8, Define.RealTimeData(12))
                    ElseIf Define.ControlType = 9030 Then
                        Label4.Text = Get_Sensor_DisData_9000A(Define.ModConfig(343), Define.RealTimeData(12)) + SensorType5_8_Unit(Define.ModConfig(343))
                    Else
                        Label4.Text = Get_Sensor_DisData(Define.ModConfig(343), Define.RealTimeData(12))
                    End If
                    Label2.Visible = 1
                    Label4.Visible = 1
                End If

                If (Define.ModConfig(379) = 0) Or (Define.ModConfig(378) = 0) Then
                    Label5.Visible = 0
                    Label6.Visible = 0
                Else
                    Label5.Text = Get_Sensor_String(245, 39, True) '疲劳变温
                    If (Define.ControlType = 9060) And (Define.ModConfig(378) = 4) Then
                        Label6.Text = Get_Sensor_DisData(8, Define.RealTimeData(13))
                    ElseIf Define.ControlType = 9030 Then
                        Label6.Text = Get_Sensor_DisData_9000A(Define.ModConfig(378), Define.RealTimeData(13)) + SensorType5_8_Unit(Define.ModConfig(378))
                    Else
                        Label6.Text = Get_Sensor_DisData(Define.ModConfig(378), Define.RealTimeData(13))
                    End If

                    Label5.Visible = 1
                    Label6.Visible = 1
                End If

                ' The last two slots also require both ModConfig entries to be nonzero, but always
                ' format their value with type code 2. Their caption indexes are 269 and 270, and
                ' they read data words 20 and 25 rather than continuing the sequence of the
                ' earlier slots.
                If (Define.ModConfig(414) = 0) Or (Define.ModConfig(413) = 0) Then
                    Label22.Visible = 0
                    Label21.Visible = 0
                Else
                    Label22.Text = Get_Sensor_String(280, 269, True)  '中冷器后
                    Label21.Text = Get_Sensor_DisData(2, Define.RealTimeData(20))
                    Label22.Visible = 1
                    Label21.Visible = 1
                End If

                If (Define.ModConfig(449) = 0) Or (Define.ModConfig(448) = 0) Then
                    Label24.Visible = 0
                    Label23.Visible = 0
                Else
                    Label24.Text = Get_Sensor_String(315, 270, True)
                    Label23.Text = Get_Sensor_DisData(2, Define.RealTimeData(25))
                    Label24.Visible = 1
                    Label23.Visible = 1
                End If
            End If
            ' Language 0 writes Chinese status text and language 1 English. Any other InitValue(1)
            ' leaves these four labels with their previous text.
            If Define.InitValue(1) = 0 Then '中文
                ' Word 14 is the same word shown as a voltage above. A value of zero reports no
                ' main power, whatever the bits say. Otherwise bit 6 or bit 8 of BitData(21) marks
                ' it abnormal. The backup check below uses word 15 with bits 7 and 9.
                If Define.RealTimeData(14) = 0 Then
                    Label10.Text = "主电无电"
                Else
                    If BitDataN(Define.BitData(21), 6) Or BitDataN(Define.BitData(21), 8) Then
                        Label10.Text = "主电异常"
                    Else
                        Label10.Text = "主电正常"
                    End If
                End If

                If Define.RealTimeData(15) = 0 Then
                    Label136.Text = "备电无电"
                Else
                    If BitDataN(Define.BitData(21), 7) Or BitDataN(Define.BitData(21), 9) Then
                        Label136.Text = "备电异常"
                    Else
                        Label136.Text = "备电正常"
                    End If
                End If

                ' EngState_C is indexed with i + 1, but RemoteStartState_C is indexed with i
                ' itself. For codes 0, 2, 8, 9 and 14 no seconds are added. Otherwise word 18 is
                ' appended, so i = 3 with word 18 at 12 gives EngState_C(4) followed by " 12s".
                ' CByte throws OverflowException if the word is outside 0 to 255.
                i = CByte(Define.RealTimeData(17))   '0.28
                Label132.Text = EngState_C(i + 1)
                If (i = 0) Or (i = 2) Or (i = 8) Or (i = 9) Or (i = 14) Then
                Else
                    Label132.Text = Label132.Text + " " + CStr(Define.RealTimeData(18)) + "s"
                End If

                ' Seconds are added only when both the state code and word 68 are nonzero. Word 68
                ' is in tenths and Int rounds down, so 125 gives " 12s".
                i = CByte(Define.RealTimeData(67))  '7.15
                Label134.Text = RemoteStartState_C(i)
                If (i = 0) Or (Define.RealTimeData(68) = 0) Then
                Else
                    Label134.Text = Label134.Text + " " + CStr(Int(Define.RealTimeData(68) / 10)) + "s"
                End If

            ElseIf Define.InitValue(1) = 1 Then '英文

                If Define.RealTimeData(14) = 0 Then
                    Label10.Text = "No"
                Else
                    If BitDataN(Define.BitData(21), 6) Or BitDataN(Define.BitData(21), 8) Then
                        Label10.Text = "Abnormal"
                    Else
                        Label10.Text = "Normal"
                    End If
                End If

                If Define.RealTimeData(15) = 0 Then
                    Label136.Text = "No"
                Else
                    If BitDataN(Define.BitData(21), 7) Or BitDataN(Define.BitData(21), 9) Then
                        Label136.Text = "Abnormal"
                    Else
                        Label136.Text = "Normal"
                    End If
                End If


                ' Same as the Chinese branch, including the i + 1 offset and the list of codes
                ' that get no seconds.
                i = CByte(Define.RealTimeData(17))   '0.28
                Label132.Text = EngState_E(i + 1)
                If (i = 0) Or (i = 2) Or (i = 8) Or (i = 9) Or (i = 14) Then
                Else
                    Label132.Text = Label132.Text + " " + CStr(Define.RealTimeData(18)) + "s"
                End If

                i = CByte(Define.RealTimeData(67))  '7.15
                ' Same rules as the Chinese branch: direct index, and seconds from Int(word 68 /
                ' 10) only when both values are nonzero.
                Label134.Text = RemoteStartState_E(i)
                If (i = 0) Or (Define.RealTimeData(68) = 0) Then
                Else
                    Label134.Text = Label134.Text + " " + CStr(Int(Define.RealTimeData(68) / 10)) + "s"
                End If

            End If

            '五个LED电源开关指示灯: 0.9 0.8 0.10 0.11
            LedDisplayN_Green(PictureBox26, Define.BitData(0), 9)   '备电
            ' Each LedDisplayN call is given a data word and a bit number, and the colour is
            ' chosen by which helper is called. These seven lamps read bits of BitData(0), while
            ' the lamps below read RealTimeData(1).
            LedDisplayN_Green(PictureBox27, Define.BitData(0), 8)   '主电
            LedDisplayN_Red(PictureBox28, Define.BitData(0), 10)     '停车急停
            LedDisplayN_Green(PictureBox29, Define.BitData(0), 11)  '远程启动
            LedDisplayN_Red(PictureBox30, Define.BitData(0), 0)      '预润滑
            LedDisplayN_Yellow(PictureBox31, Define.BitData(0), 2)  '发电机绕组加热
            LedDisplayN_Red(PictureBox32, Define.BitData(0), 1)      '遥控急停

            '怠速 
            LedDisplayN_Green(PictureBox33, Define.RealTimeData(1), 10)

            ' Bit 7 of RealTimeData(1), together with control type 9030, makes Label37 and
            ' PictureBox1 visible. Nothing in this method hides them again, so once shown they
            ' stay visible.
            LedDisplayN_Green(PictureBox1, Define.RealTimeData(1), 5)
            If BitDataN(Define.RealTimeData(1), 7) And Define.ControlType = 9030 Then
                Label37.Visible = True
                PictureBox1.Visible = True
                LedDisplayN_Green(PictureBox1, Define.RealTimeData(1), 5)
            End If

            ' Label39 and its lamp for bit 12 are shown only for 9030 and 9060. Nothing here hides
            ' them for other types.
            If Define.ControlType = 9030 Or Define.ControlType = 9060 Then
                Label39.Visible = True
                PictureBox2.Visible = True
                LedDisplayN_Red(PictureBox2, Define.RealTimeData(1), 12)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' One handler serves nine buttons and dispatches on the control's Name, so renaming a button
    ''' in the designer silently drops it from its case. Each case sets RemoteContorlFlag to 1 and a
    ''' command code. For example, Button17 gives 2, Button21 gives 6 and Button1 gives 20.
    ''' </summary>
    Private Sub ButtonNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click, Button18.Click, Button19.Click, Button20.Click, Button21.Click, Button22.Click, Button23.Click, Button2.Click, Button1.Click

        ' Every event in the Handles list is a Button click, so the cast from sender always
        ' succeeds.
        Dim Bu As Button = CType(sender, Button)
        Select Case Bu.Name
            Case "Button17"    '紧急停机
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 2
            Case "Button18"  '启动             
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 4            '启动时间table[88]
            Case "Button19"  '停机             
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 5            '冷却时间table[89]
            Case "Button20"    '故障复位
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 1
            Case "Button21"  '合主开关     
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 6
            Case "Button22"  '分主开关    
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 7
            Case "Button23"    '怠速
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 13
            Case "Button2"    '升档
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 19
            Case "Button1"    '降档
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 20
        End Select
        ' WorkNum is set to 3 after the Select even when no case matched, because there is no Case
        ' Else.
        WorkNum = 3
    End Sub


End Class
