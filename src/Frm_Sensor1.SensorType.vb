' Builds the range list, curve type and unit display for one sensor page, choosing among ParaSet
' arrays by page-number band, model string and language flag. The first half of Sensor_select
' fills ComboBox2 and sets the shared Curve_Type field. The second half reads Curve_Type back to
' set slider and number-box maxima, unit labels and panel visibility. ComboBox2.Tag carries the
' index to select across the Clear, and TrackBar9's current position is the full scale for the
' pressure, percentage and type-10 layouts. DeleteOnePoint and AddOnePoint switch the two
' return-value boxes between whole units and tenths, matching the factor TrackBarNum_Scroll and
' MultiNumericUpDown_ValueChanged apply.
Partial Public Class Frm_Sensor1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the range list (ComboBox2) for the current sensor number, model (InitValue(0)),
    ''' language list set (InitValue(1)) and range type (ComboBox1). It then sets Curve_Type and
    ''' uses it to set the slider and input limits and the unit labels. Panels and the group box are
    ''' reset at the top because later branches hide or shrink them. Same routine as
    ''' Frm_AIN8_2.Sensor_select; this page has no value/range labels or input boxes for the
    ''' TrackBar7/5/16/3/9 setpoints, so only Label4/5/28/31/38/48 and NumericUpDown6/9 are written.
    ''' </summary>
    Private Sub Sensor_select()
        GroupBox1.Enabled = True
        ' The current selection is saved before Clear empties the list. The restore at the end of
        ' this routine puts it back unless a branch below writes its own index into Tag. Example:
        ' sensor 2 with type index 0 and range 3 selected keeps range 3 after the rebuild, while
        ' type index 1 always moves to entry 4. The saved index must exist in the rebuilt list.
        ComboBox2.Tag = ComboBox2.SelectedIndex
        ' Clear also resets SelectedIndex to -1, so each branch adds its items before selecting
        ' one.
        ComboBox2.Items.Clear()
        Panel8.Visible = True
        Panel7.Visible = True
        Panel9.Visible = True

        ' 640 is the full height. Only the Curve_Type 0 branch for sensors 1-4 shrinks it to 290,
        ' together with hiding Panel7, Panel8 and Panel9.
        GroupBox1.Size = New Size(730, 640)

        ' Pages 1 to 4. InitValue(1) 0 picks the _C arrays and 1 the _E arrays; any other value
        ' adds no items and leaves Curve_Type at whatever the previous call set.
        If Sensor_Frm_Num <= 4 Then
            If InitValue(1) = 0 Then
                Select Case ComboBox1.SelectedIndex
                    ' Type indexes 0 and 2 both use the temperature list with Curve_Type 2 and
                    ' select nothing, so the selection saved in Tag survives the rebuild.
                    Case 0
                        ComboBox2.Items.AddRange(ParaSet.Temperature_C)
                        Curve_Type = 2
                    Case 1
                        ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                        Curve_Type = 1
                        ' Pressure preselects entry 4 and copies it into Tag, so the final restore
                        ' keeps 4 instead of the old selection.
                        ComboBox2.SelectedIndex = 4
                        ComboBox2.Tag = ComboBox2.SelectedIndex
                    Case 2
                        ComboBox2.Items.AddRange(ParaSet.Temperature_C)
                        Curve_Type = 2
                    Case 3
                        ComboBox2.Items.AddRange(ParaSet.Percentage_C)
                        Curve_Type = 3
                        ComboBox2.SelectedIndex = 4
                        ComboBox2.Tag = ComboBox2.SelectedIndex
                    ' Type index 4 and above has no curve. Curve_Type 0 reaches the Case Else of
                    ' the unit Select further down, which hides Panel10 and Panel7, and the group
                    ' box drops to its short height.
                    Case Else
                        ComboBox2.Items.AddRange(ParaSet.Temperature_C)
                        Curve_Type = 0
                        Panel8.Visible = False
                        Panel7.Visible = False
                        Panel9.Visible = False
                        GroupBox1.Size = New Size(730, 290)
                End Select
            ElseIf InitValue(1) = 1 Then
                ' Same mapping as the branch above, using the _E arrays.
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        ComboBox2.Items.AddRange(ParaSet.Temperature_E)
                        Curve_Type = 2
                    Case 1
                        ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                        Curve_Type = 1
                        ComboBox2.SelectedIndex = 4
                        ComboBox2.Tag = ComboBox2.SelectedIndex
                    Case 2
                        ComboBox2.Items.AddRange(ParaSet.Temperature_E)
                        Curve_Type = 2
                    Case 3
                        ComboBox2.Items.AddRange(ParaSet.Percentage_E)
                        Curve_Type = 3
                        ComboBox2.SelectedIndex = 4
                        ComboBox2.Tag = ComboBox2.SelectedIndex
                    Case Else
                        ComboBox2.Items.AddRange(ParaSet.Temperature_E)
                        Curve_Type = 0
                        Panel8.Visible = False
                        Panel7.Visible = False
                        Panel9.Visible = False
                        GroupBox1.Size = New Size(730, 290)
                End Select
            End If

        ElseIf Sensor_Frm_Num <= 8 Then
            ' For 5-8 only EVRILINS handles ComboBox1 indexes above 3 (Case Else). For the other
            ' models those indexes add nothing, and setting index 1 on the empty list throws.
            If InitValue(0) = "EVRILINS" Then
                ' Type indexes 0 and 1 are pressure (Curve_Type 1). Index 2 uses the pressure list
                ' but Curve_Type 10, which keeps °C labels in the unit Select. Index 3 is
                ' percentage. Index 4 and above use the percentage list with Curve_Type 2, which
                ' the unit Select turns into the r/min speed layout for index 4 and the °C layout
                ' for higher indexes.
                If InitValue(1) = 0 Then
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        Case 1
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        Case 2
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 10
                        Case 3
                            ComboBox2.Items.AddRange(ParaSet.Percentage_C)
                            Curve_Type = 3
                        Case Else
                            ComboBox2.Items.AddRange(ParaSet.Percentage_C)
                            Curve_Type = 2
                    End Select
                ElseIf InitValue(1) = 1 Then
                    ' Same mapping with the _E arrays.
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        Case 1
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        Case 2
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 10
                        Case 3
                            ComboBox2.Items.AddRange(ParaSet.Percentage_E)
                            Curve_Type = 3
                        Case Else
                            ComboBox2.Items.AddRange(ParaSet.Percentage_E)
                            Curve_Type = 2
                    End Select
                End If
                ' The list is fixed at entry 1 and locked. Writing 1 into Tag makes the final
                ' restore keep it rather than the pre-Clear selection.
                ComboBox2.SelectedIndex = 1
                ComboBox2.Tag = ComboBox2.SelectedIndex
                ComboBox2.Enabled = False
            ElseIf InitValue(0) = "EVRILINA" Then
                ' Type indexes 0 to 3 map exactly as in the EVRILINS branch above.
                If InitValue(1) = 0 Then
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        Case 1
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        Case 2
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 10
                        Case 3
                            ComboBox2.Items.AddRange(ParaSet.Percentage_C)
                            Curve_Type = 3
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        Case 1
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        Case 2
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 10
                        Case 3
                            ComboBox2.Items.AddRange(ParaSet.Percentage_E)
                            Curve_Type = 3
                    End Select
                End If
                ' Same fixed, locked entry 1 as the EVRILINS branch.
                ComboBox2.SelectedIndex = 1
                ComboBox2.Tag = ComboBox2.SelectedIndex
                ComboBox2.Enabled = False
            Else
                '标准为摄氏度的情况    
                If InitValue(1) = 0 Then
                    ' Every model other than EVRILINS and EVRILINA gets the same table as
                    ' EVRILINA.
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        Case 1
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        Case 2
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 10
                        Case 3
                            ComboBox2.Items.AddRange(ParaSet.Percentage_C)
                            Curve_Type = 3
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        Case 1
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        Case 2
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 10
                        Case 3
                            ComboBox2.Items.AddRange(ParaSet.Percentage_E)
                            Curve_Type = 3
                    End Select
                End If
                ComboBox2.SelectedIndex = 1
                ComboBox2.Tag = ComboBox2.SelectedIndex
                ComboBox2.Enabled = False
            End If

        ElseIf Sensor_Frm_Num <= 10 Then
            ' Pages 9 and 10 are K-type only. Type indexes 0 and 1 both give the K_type list with
            ' Curve_Type 2, and higher indexes add nothing.
            If InitValue(1) = 0 Then
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        ComboBox2.Items.AddRange(ParaSet.K_type_C)
                        Curve_Type = 2
                    Case 1
                        ComboBox2.Items.AddRange(ParaSet.K_type_C)
                        Curve_Type = 2
                End Select
            ElseIf InitValue(1) = 1 Then
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        ComboBox2.Items.AddRange(ParaSet.K_type_E)
                        Curve_Type = 2
                    Case 1
                        ComboBox2.Items.AddRange(ParaSet.K_type_E)
                        Curve_Type = 2
                End Select
            End If
            ' Entry 1 is forced and locked, and Button1 is disabled so the curve editor cannot be
            ' opened for these pages.
            ComboBox2.SelectedIndex = 1
            ComboBox2.Tag = ComboBox2.SelectedIndex
            Button1.Enabled = False
            ComboBox2.Enabled = False

        ElseIf Sensor_Frm_Num >= 20 Then
            ' Reached for pages 20 and up; pages 11 to 19 match no branch of this If, leaving
            ' ComboBox2 empty and Curve_Type unchanged. For a type index other than 0, some bands
            ' force the index: 182-220 (except 201) get 2, 141-180 get 3, and 101-140 get 2. Pages
            ' 181, 201, 221 and up, and 20-100 keep it. Example: page 150 with index 1 becomes
            ' index 3, so it gets the K_type list with Curve_Type 2.
            If ComboBox1.SelectedIndex <> 0 Then
                '原先第一个量程的单位是摄氏度的，“B”型传感器只能摄氏度
                If Sensor_Frm_Num = 181 Or Sensor_Frm_Num = 201 Or Sensor_Frm_Num = 231 Then
                ElseIf Sensor_Frm_Num > 230 Then
                    ' Each jump lands on the label that directly follows this If, so these bands
                    ' behave as if no branch had matched.
                    GoTo gototo1
                ElseIf Sensor_Frm_Num > 220 Then
                    GoTo gototo1
                ElseIf Sensor_Frm_Num > 180 Then
                    ' Assigning ComboBox1.SelectedIndex raises ComboBox1's SelectedIndexChanged
                    ' when the value actually changes.
                    ComboBox1.SelectedIndex = 2
                ElseIf Sensor_Frm_Num > 140 Then
                    ComboBox1.SelectedIndex = 3
                ElseIf Sensor_Frm_Num > 100 Then
                    ComboBox1.SelectedIndex = 2
                ElseIf Sensor_Frm_Num > 60 Then
                    GoTo gototo1
                End If
            End If
gototo1:
            '20101022
            If InitValue(1) = 0 Then
                ' For pages 20 and up, each type index splits again by page band. Pages 250 and
                ' 251 also refill ComboBox3 with a unit list and select its first unit.
                Select Case ComboBox1.SelectedIndex
                    Case 0 '温度
                        ' Bands for index 0: 250-251 use the RPU560B list, 231-249 plain
                        ' temperature, and 221-230 AIN8 temperature. 181-220 use temperature,
                        ' 141-180 K-type, and 101-140 temperature. On 20-100 it is the pressure
                        ' list with Curve_Type 1, so index 0 on those pages is a pressure range.
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BTemperature_C)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitT)
                            ComboBox3.SelectedIndex = 0
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 230 Then
                            ComboBox2.Items.AddRange(ParaSet.Temperature_C)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 220 Then
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Temperature_C)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 180 Then
                            ComboBox2.Items.AddRange(ParaSet.Temperature_C)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 140 Then
                            ComboBox2.Items.AddRange(ParaSet.K_type_C)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 100 Then
                            ComboBox2.Items.AddRange(ParaSet.Temperature_C)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 60 Then
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        Else
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 1
                        End If


                    Case 1 '压力
                        ' Type index 1 is always Curve_Type 1. Only the list differs: RPU560B for
                        ' 250-251, AIN8 for 221-229, and plain pressure for all others, including
                        ' 230.
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BPressure_C)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitP)
                            ComboBox3.SelectedIndex = 0
                        ElseIf Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Pressure_C)
                        Else
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                        End If
                        Curve_Type = 1
                    Case 2 '温度
                        ' Index 2: pages 61-99 and 181, 201 use the pressure list with Curve_Type
                        ' 10 (pressure list, °C layout). Pages 221-229 use AIN8 temperature, and
                        ' the rest plain temperature with Curve_Type 2.
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BTemperature_C)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitT)
                            ComboBox3.SelectedIndex = 0
                            Curve_Type = 2
                        ElseIf (Sensor_Frm_Num > 60 And Sensor_Frm_Num < 100) Or Sensor_Frm_Num = 181 Or Sensor_Frm_Num = 201 Then
                            '对于EVRILINA来说，91开头的参数，第2类量程也是压力量程
                            ComboBox2.Items.AddRange(ParaSet.Pressure_C)
                            Curve_Type = 10
                        ElseIf (Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230) Then '20101118
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Temperature_C)
                            Curve_Type = 2
                        Else
                            ComboBox2.Items.AddRange(ParaSet.Temperature_C)
                            Curve_Type = 2
                        End If

                    Case 3 '湿度
                        ' Index 3: 250-251 use percentage with UnitL. 221-229 use the AIN8
                        ' pressure list with Curve_Type 1, which the unit Select relabels in
                        ' volts. 231-249 use percentage, and everything else, including 230, the
                        ' K-type list with Curve_Type 2.
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BPercentage_C)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitL)
                            ComboBox3.SelectedIndex = 0
                            Curve_Type = 3
                        ElseIf Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Pressure_C)
                            Curve_Type = 1
                        ElseIf Sensor_Frm_Num > 230 Then
                            ComboBox2.Items.AddRange(ParaSet.Percentage_C)
                            Curve_Type = 3
                        Else
                            ComboBox2.Items.AddRange(ParaSet.K_type_C)
                            Curve_Type = 2
                        End If
                    Case Else
                        ' Index 4 and above: AIN8 pages 221-229 use the pressure list with
                        ' Curve_Type 1, shown in tenths of an ampere for index 4. Pages 239-240
                        ' get five identical fixed entries, giving the later selection of entry 1
                        ' an item to land on, with Curve_Type 2 that EVRILINS turns into the speed
                        ' layout. All other pages use the K_type list.
                        If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then '20110829
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Pressure_C)
                            Curve_Type = 1
                        ElseIf Sensor_Frm_Num > 238 And Sensor_Frm_Num < 241 Then '20110901升级赋值问题
                            ComboBox2.Items.Add("K分度")
                            ComboBox2.Items.Add("K分度")
                            ComboBox2.Items.Add("K分度")
                            ComboBox2.Items.Add("K分度")
                            ComboBox2.Items.Add("K分度")
                            Curve_Type = 2
                        Else
                            ComboBox2.Items.AddRange(ParaSet.K_type_C)
                            Curve_Type = 2
                        End If

                End Select

            ElseIf InitValue(1) = 1 Then
                ' Same table as the _C branch, using the _E arrays and English fixed entries.
                Select Case ComboBox1.SelectedIndex
                    Case 0 '温度
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BTemperature_E)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitT)
                            ComboBox3.SelectedIndex = 0
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 230 Then
                            ComboBox2.Items.AddRange(ParaSet.Temperature_E)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 220 Then
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Temperature_E)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 180 Then
                            ComboBox2.Items.AddRange(ParaSet.Temperature_E)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 140 Then
                            ComboBox2.Items.AddRange(ParaSet.K_type_E)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 100 Then
                            ComboBox2.Items.AddRange(ParaSet.Temperature_E)
                            Curve_Type = 2
                        ElseIf Sensor_Frm_Num > 60 Then
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        Else
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 1
                        End If


                    Case 1 '压力
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BPressure_E)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitP)
                            ComboBox3.SelectedIndex = 0
                        ElseIf Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Pressure_E)
                        Else
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                        End If
                        Curve_Type = 1
                    Case 2 '温度
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BTemperature_E)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitT)
                            ComboBox3.SelectedIndex = 0
                            Curve_Type = 2
                        ElseIf (Sensor_Frm_Num > 60 And Sensor_Frm_Num < 100) Or Sensor_Frm_Num = 181 Or Sensor_Frm_Num = 201 Then
                            '对于EVRILINA来说，91开头的参数，第2类量程也是压力量程
                            ComboBox2.Items.AddRange(ParaSet.Pressure_E)
                            Curve_Type = 10
                        ElseIf Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then '20101118
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Temperature_E)
                            Curve_Type = 2
                        Else
                            ComboBox2.Items.AddRange(ParaSet.Temperature_E)
                            Curve_Type = 2
                        End If

                    Case 3 '湿度
                        If Sensor_Frm_Num > 249 Then
                            ComboBox2.Items.AddRange(ParaSet.RPU560BPercentage_E)
                            ComboBox3.Items.Clear()
                            ComboBox3.Items.AddRange(ParaSet.UnitL)
                            ComboBox3.SelectedIndex = 0
                            Curve_Type = 3
                        ElseIf Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Pressure_E)
                            Curve_Type = 1
                        ElseIf Sensor_Frm_Num > 230 Then
                            ComboBox2.Items.AddRange(ParaSet.Percentage_E)
                            Curve_Type = 3
                        Else
                            ComboBox2.Items.AddRange(ParaSet.K_type_E)
                            Curve_Type = 2
                        End If

                    Case Else
                        If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then '20110829
                            ComboBox2.Items.AddRange(ParaSet.AIN8_Pressure_E)
                            Curve_Type = 1
                        ElseIf Sensor_Frm_Num > 238 And Sensor_Frm_Num < 241 Then '20110901升级赋值问题
                            ComboBox2.Items.Add("K Division")
                            ComboBox2.Items.Add("K Division")
                            ComboBox2.Items.Add("K Division")
                            ComboBox2.Items.Add("K Division")
                            ComboBox2.Items.Add("K Division")
                            Curve_Type = 2
                        Else
                            ComboBox2.Items.AddRange(ParaSet.K_type_E)
                            Curve_Type = 2
                        End If

                End Select
            End If
            ' Every page from 20 up ends on entry 1, and Tag is set to match so the final restore
            ' keeps it. The curve editor button is off for type indexes 3 and 4; the AIN8 voltage
            ' branch of the unit Select turns it back on for index 3.
            ComboBox2.SelectedIndex = 1
            ComboBox2.Tag = ComboBox2.SelectedIndex
            If ComboBox1.SelectedIndex <> 3 And ComboBox1.SelectedIndex <> 4 Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If

            ' And binds tighter than Or here, so the test reads (221-229) Or (250 or 251): only
            ' AIN8 and RPU560B pages let the user pick another range.
            If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Or (Sensor_Frm_Num = 250 Or Sensor_Frm_Num = 251) Then
                ComboBox2.Enabled = True
            Else
                ComboBox2.Enabled = False
            End If
        End If


        ' Records the type index the list was built for, which may be the index forced above
        ' rather than the one the user chose.
        ComboBox1.Tag = ComboBox1.SelectedIndex
        ' Tag holds either the index a branch chose or, for branches that set none, the selection
        ' from before the Clear.
        ComboBox2.SelectedIndex = ComboBox2.Tag

        ' Type index 0 disables the setpoint panels; the ElseIf test is always true when reached,
        ' so it acts as a plain Else.
        If ComboBox1.SelectedIndex = 0 Then
            Panel6.Enabled = False
            Panel7.Enabled = False
            Panel9.Enabled = False
        ElseIf ComboBox1.SelectedIndex <> 0 Then
            Panel6.Enabled = True
            Panel7.Enabled = True
            Panel9.Enabled = True
        End If

        ' From here the layout depends on Curve_Type, plus model, page and type index for a few
        ' special cases. For Curve_Type 10, 1 and 3, TrackBar9's current position (not its
        ' Maximum) becomes the Maximum of the other sliders and both boxes. Example: with
        ' TrackBar9 at 1600, TrackBar15 runs to 1600 and Label48 reads (0-1600)kPa. A slider whose
        ' Value exceeds its new Maximum is clamped to it.
        Select Case Curve_Type
            Case 2
                ' Every Curve_Type 2 layout uses whole-unit boxes.
                DeleteOnePoint()
                '20130517
                If InitValue(0) = "EVRILINS" Then
                    '以下两个连续范围显示额定转速
                    If (Sensor_Frm_Num > 238 And Sensor_Frm_Num < 241 And ComboBox1.SelectedIndex = 4) Or (Sensor_Frm_Num > 4 And Sensor_Frm_Num < 9 And ComboBox1.SelectedIndex = 4) Then
                        TrackBar9.Maximum = 60000
                        TrackBar7.Maximum = TrackBar9.Value
                        TrackBar5.Maximum = TrackBar9.Value
                        TrackBar16.Maximum = TrackBar9.Value
                        TrackBar15.Maximum = TrackBar9.Value
                        TrackBar3.Maximum = TrackBar9.Value
                        TrackBar2.Maximum = TrackBar9.Value
                        NumericUpDown6.Maximum = TrackBar9.Value
                        NumericUpDown9.Maximum = TrackBar9.Value
                        Label4.Text = TrackBar15.Value & "r/min"
                        Label5.Text = TrackBar2.Value & "r/min"
                        Label48.Text = "(0-" & TrackBar15.Maximum & ")r/min"
                        Label38.Text = "(0-" & TrackBar2.Maximum & ")r/min"
                        Label28.Text = "r/min"
                        Label31.Text = "r/min"
                        Panel7.Visible = True
                        Panel11.Visible = True
                        Panel10.Visible = True
                    Else
                        ' Temperature layout: fixed limits of 6000 for the high sliders and 4000
                        ' for TrackBar5, TrackBar3, TrackBar2 and NumericUpDown9, independent of
                        ' TrackBar9's position.
                        TrackBar7.Maximum = 6000
                        TrackBar5.Maximum = 4000
                        TrackBar16.Maximum = 6000
                        TrackBar15.Maximum = 6000
                        TrackBar3.Maximum = 4000
                        TrackBar2.Maximum = 4000
                        NumericUpDown6.Maximum = 6000
                        NumericUpDown9.Maximum = 4000
                        TrackBar9.Maximum = 6000
                        ' The °F part is 32 + 1.8 x °C rounded by the "###" format: 100 gives
                        ' "100°C(212°F)".
                        Label4.Text = TrackBar15.Value & "°C(" & Format((32 + TrackBar15.Value * 1.8), "###") & "°F" & ")"
                        Label5.Text = TrackBar2.Value & "°C(" & Format((32 + TrackBar2.Value * 1.8), "###") & "°F" & ")"
                        Label48.Text = "(0-" & TrackBar15.Maximum & ")°C"
                        Label38.Text = "(0-" & TrackBar2.Maximum & ")°C"
                        Label28.Text = "°C"
                        Label31.Text = "°C"
                        Panel7.Visible = True
                        Panel11.Visible = False
                        Panel10.Visible = True
                    End If
                Else
                    ' Non-EVRILINS models always get this temperature layout for Curve_Type 2,
                    ' whatever the page or type index.
                    TrackBar7.Maximum = 6000
                    TrackBar5.Maximum = 4000
                    TrackBar16.Maximum = 6000
                    TrackBar15.Maximum = 6000
                    TrackBar3.Maximum = 4000
                    TrackBar2.Maximum = 4000
                    NumericUpDown6.Maximum = 6000
                    NumericUpDown9.Maximum = 4000
                    TrackBar9.Maximum = 6000
                    Label4.Text = TrackBar15.Value & "°C(" & Format((32 + TrackBar15.Value * 1.8), "###") & "°F" & ")"
                    Label5.Text = TrackBar2.Value & "°C(" & Format((32 + TrackBar2.Value * 1.8), "###") & "°F" & ")"
                    Label48.Text = "(0-" & TrackBar15.Maximum & ")°C"
                    Label38.Text = "(0-" & TrackBar2.Maximum & ")°C"
                    Label28.Text = "°C"
                    Label31.Text = "°C"
                    Panel7.Visible = True
                    Panel11.Visible = False
                    Panel10.Visible = True
                End If
            Case 10
                DeleteOnePoint()
                ' Curve_Type 10 keeps the pressure list but labels in °C. The setpoint maxima copy
                ' TrackBar9's position before TrackBar9's own range is set to 6000.
                TrackBar7.Maximum = TrackBar9.Value
                TrackBar5.Maximum = TrackBar9.Value
                TrackBar16.Maximum = TrackBar9.Value
                TrackBar15.Maximum = TrackBar9.Value
                TrackBar3.Maximum = TrackBar9.Value
                TrackBar2.Maximum = TrackBar9.Value
                NumericUpDown6.Maximum = TrackBar9.Value
                NumericUpDown9.Maximum = TrackBar9.Value
                TrackBar9.Maximum = 6000
                Label4.Text = TrackBar15.Value & "°C(" & Format((32 + TrackBar15.Value * 1.8), "###") & "°F" & ")"
                Label5.Text = TrackBar2.Value & "°C(" & Format((32 + TrackBar2.Value * 1.8), "###") & "°F" & ")"
                Label48.Text = "(0-" & TrackBar15.Maximum & ")°C"
                Label38.Text = "(0-" & TrackBar2.Maximum & ")°C"
                Label28.Text = "°C"
                Label31.Text = "°C"
                Panel7.Visible = True
                Panel11.Visible = False
                Panel10.Visible = True

                ' Panel11's final state is decided here, overriding the False set just above: it
                ' shows only when entry 1 is selected.
                If ComboBox2.SelectedIndex = 1 Then
                    Panel11.Visible = True
                Else
                    Panel11.Visible = False
                End If
                Panel10.Visible = True
            Case 1
                ' Curve_Type 1 leaves TrackBar9's own Maximum as it stands; only the other
                ' controls follow its position.
                TrackBar7.Maximum = TrackBar9.Value
                TrackBar5.Maximum = TrackBar9.Value
                TrackBar16.Maximum = TrackBar9.Value
                TrackBar15.Maximum = TrackBar9.Value
                TrackBar3.Maximum = TrackBar9.Value
                TrackBar2.Maximum = TrackBar9.Value
                NumericUpDown6.Maximum = TrackBar9.Value
                NumericUpDown9.Maximum = TrackBar9.Value
                ' Example: 250 kPa gives 250 x 0.145 = 36.25 Psi and 250 / 100 = 2.50 Bar, shown
                ' as "250kPa(36.25Psi,2.50Bar)".
                Label4.Text = TrackBar15.Value & "kPa(" & Format((TrackBar15.Value * 0.145), "0.00") & "Psi," & Format((TrackBar15.Value / 100), "0.00") & "Bar)" '压力转换，kPa->Psi，kPa->Bar
                Label5.Text = TrackBar2.Value & "kPa(" & Format((TrackBar2.Value * 0.145), "0.00") & "Psi," & Format((TrackBar2.Value / 100), "0.00") & "Bar)" '压力转换，kPa->Psi，kPa->Bar
                Label48.Text = "(0-" & TrackBar15.Maximum & ")kPa"
                Label38.Text = "(0-" & TrackBar2.Maximum & ")kPa"
                Label28.Text = "kPa"
                Label31.Text = "kPa"
                Panel10.Enabled = True

                Panel7.Visible = True
                If ComboBox2.SelectedIndex = 1 Then
                    Panel11.Visible = True
                Else
                    Panel11.Visible = False
                End If
                Panel10.Visible = True

                ' AIN8 pages 221-229 reuse the pressure limits but relabel by type index: 3 in
                ' volts and 4 in tenths of an ampere. Other indexes stay in kPa with whole-unit
                ' boxes.
                If Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 Then
                    If ComboBox1.SelectedIndex = 3 Then
                        '20110829
                        Label4.Text = TrackBar15.Value & "V"
                        Label5.Text = TrackBar2.Value & "V"
                        Label48.Text = "(0-" & TrackBar15.Maximum & ")V"
                        Label38.Text = "(0-" & TrackBar2.Maximum & ")V"
                        Label28.Text = "V"
                        Label31.Text = "V"

                        ' Re-enables the curve editor, which the page-20-and-up branch turned off
                        ' for index 3, and locks the range list.
                        Button1.Enabled = True
                        ComboBox2.Enabled = False

                        DeleteOnePoint()

                    ElseIf ComboBox1.SelectedIndex = 4 Then
                        ' The sliders store tenths: a slider at 150 reads "15.0A", and a Maximum
                        ' of 600 gives the range label (0-60.0)A.
                        Label4.Text = Format((TrackBar15.Value * 0.1), "0.0") & "A"
                        Label5.Text = Format((TrackBar2.Value * 0.1), "0.0") & "A"
                        Label48.Text = "(0-" & Format((TrackBar15.Maximum * 0.1), "0.0") & ")A"
                        Label38.Text = "(0-" & Format((TrackBar2.Maximum * 0.1), "0.0") & ")A"
                        Label28.Text = "A"
                        Label31.Text = "A"

                        ComboBox2.Enabled = False
                        ' Only path that puts the boxes in tenths mode, matching the x10 factor
                        ' MultiNumericUpDown_ValueChanged applies for AIN8 index 4.
                        AddOnePoint()

                    Else
                        DeleteOnePoint()
                    End If

                ElseIf Sensor_Frm_Num = 6 Or Sensor_Frm_Num = 7 Or Sensor_Frm_Num = 8 Then
                    ' Sensors 6-8 on EVRILINA raise full scale to 40000 kPa. The unit-only labels
                    ' keep their kPa text from above. On any other model sensors 6-8 keep the
                    ' limits set above and call neither point routine.
                    If InitValue(0) = "EVRILINA" Then
                        ' TrackBar9's range grows to 40000, but the setpoints still take
                        ' TrackBar9's current position as their limit, not 40000.
                        TrackBar9.Maximum = 40000
                        TrackBar7.Maximum = TrackBar9.Value
                        TrackBar5.Maximum = TrackBar9.Value
                        TrackBar16.Maximum = TrackBar9.Value
                        TrackBar15.Maximum = TrackBar9.Value
                        TrackBar3.Maximum = TrackBar9.Value
                        TrackBar2.Maximum = TrackBar9.Value
                        NumericUpDown6.Maximum = TrackBar9.Value
                        NumericUpDown9.Maximum = TrackBar9.Value
                        Label4.Text = TrackBar15.Value & "kPa(" & Format((TrackBar15.Value * 0.145), "0.00") & "Psi," & Format((TrackBar15.Value / 100), "0.00") & "Bar)" '压力转换，kPa->Psi，kPa->Bar
                        Label5.Text = TrackBar2.Value & "kPa(" & Format((TrackBar2.Value * 0.145), "0.00") & "Psi," & Format((TrackBar2.Value / 100), "0.00") & "Bar)" '压力转换，kPa->Psi，kPa->Bar
                        Label48.Text = "(0-" & TrackBar15.Maximum & ")kPa"
                        Label38.Text = "(0-" & TrackBar2.Maximum & ")kPa"
                        Panel10.Enabled = True
                        Panel7.Visible = True
                    End If
                Else
                    ' All other pages with Curve_Type 1 use whole-unit boxes.
                    DeleteOnePoint()
                End If
            Case 3
                ' Percentage layout: TrackBar9's range is set to 6000 before the setpoints copy
                ' its position, and Panel10 is hidden.
                DeleteOnePoint()
                TrackBar9.Maximum = 6000
                TrackBar7.Maximum = TrackBar9.Value
                TrackBar5.Maximum = TrackBar9.Value
                TrackBar16.Maximum = TrackBar9.Value
                TrackBar15.Maximum = TrackBar9.Value
                TrackBar3.Maximum = TrackBar9.Value
                TrackBar2.Maximum = TrackBar9.Value
                NumericUpDown6.Maximum = TrackBar9.Value
                NumericUpDown9.Maximum = TrackBar9.Value
                Label4.Text = TrackBar15.Value & "%"
                Label5.Text = TrackBar2.Value & "%"
                Label48.Text = "(0-" & TrackBar15.Maximum & ")%"
                Label38.Text = "(0-" & TrackBar2.Maximum & ")%"
                Label28.Text = "%"
                Label31.Text = "%"
                If ComboBox2.SelectedIndex = 1 Then
                    Panel11.Visible = True
                Else
                    Panel11.Visible = False
                End If
                Panel10.Visible = False
            Case Else
                ' Covers Curve_Type 0 (sensors 1-4, type index 4 and up) and any value not handled
                ' above: whole-unit boxes and no setpoint panels.
                DeleteOnePoint()
                Panel10.Visible = False
                Panel7.Visible = False
        End Select

    End Sub 'Sensor_select

    ''' <summary>
    ''' Whole-unit mode, the counterpart of AddOnePoint: each box takes its slider's value
    ''' unchanged, so 23 stays 23. When the value changes, MultiNumericUpDown_ValueChanged sends the
    ''' same number back to the slider, since its factor is 1 outside AIN8 index 4.
    ''' </summary>
    Private Sub DeleteOnePoint()
        NumericUpDown6.DecimalPlaces = 0
        NumericUpDown6.Increment = 1
        NumericUpDown6.Value = TrackBar15.Value
        NumericUpDown9.DecimalPlaces = 0
        NumericUpDown9.Increment = 1
        NumericUpDown9.Value = TrackBar2.Value
    End Sub

    ''' <summary>
    ''' Switches the tenth-mode boxes to one decimal place and derives each value from its slider.
    ''' For example, a slider value of 23 gives 2.3.
    ''' </summary>
    Private Sub AddOnePoint()
        NumericUpDown6.DecimalPlaces = 1
        NumericUpDown6.Increment = 0.1
        ' Writing Value raises MultiNumericUpDown_ValueChanged, which multiplies by 10 under the
        ' same AIN8 index-4 condition, so the slider receives its own value back: 150 becomes 15.0
        ' and then 150 again.
        NumericUpDown6.Value = TrackBar15.Value * 0.1
        NumericUpDown9.DecimalPlaces = 1
        NumericUpDown9.Increment = 0.1
        NumericUpDown9.Value = TrackBar2.Value * 0.1
    End Sub
End Class
