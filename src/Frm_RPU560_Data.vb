''' <summary>
''' Refreshes a live status form for a terminal board on each tick of TmrDisplay, reading shared
''' word arrays filled elsewhere (RealTimeData, IndataConfig, ModConfig) and turning raw values,
''' reserved codes and bit flags into label text and images. Load enables the timer, sets which rows
''' are visible for the model named in InitValue(0) and saves the two alarm captions; FormClosing
''' stops the timer. For ControlType 570 each tick also turns bit fields into shutdown and warning
''' messages through GetAlarmStr and BitByteN, then hands the lists to DisplayAlarm, which updates
''' the list boxes and blinks their captions. InitValue(1) = 0 selects Chinese text, any other value
''' English.
''' </summary>
Public Class Frm_RPU560_Data
    ''' <summary>
    ''' Runs on every timer tick. If either error flag is set, the main readings are blanked with
    ''' dashes, PictureBox1 to PictureBox5 get the 开关_断 image and the LEDs the unlit image, so those
    ''' readings don't keep their last values; otherwise everything is formatted from the current
    ''' words.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick

        If (ComData_Err Or Com_Err) = True Then
            Label12.Text = "- - -"
            Label70.Text = "- - -"
            Label2.Text = "- - -"
            Label4.Text = "- - -"
            Label19.Text = "- - -"
            Label10.Text = "- - -"
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            PictureBox6.Image = My.Resources.急停_合
            PictureBox14.Image = My.Resources.LED_Ulight_G
            PictureBox15.Image = My.Resources.LED_Ulight_G
            PictureBox16.Image = My.Resources.LED_Ulight_G
            PictureBox17.Image = My.Resources.LED_Ulight_G
            PictureBox18.Image = My.Resources.LED_Ulight_G
            Label13.Text = "- - -"
            Label15.Text = "- - -"
            Label14.Text = "- - -"
            Label16.Text = "- - -"
            Label19.Text = "- - -"
            Label10.Text = "- - -"
        Else

            ' If none of these conditions holds, the tick changes nothing on the form, because the
            ' alarm block below needs ControlType 570, which already satisfies this test.
            If ModConfig(99) = 1 Or ControlType = 560 Or ControlType = 570 Then    '如果是RPU560或RPU560B的话或升级版的话，显示端子板数据

                '-----------------转速/电压----------------------------------
                If RealTimeData(176) = 32767 Then
                    ' 32767 and 32766 are reserved codes shown as ++++ and #### instead of a
                    ' number; every reading below checks the same two codes before formatting.
                    Label12.Text = "++++V"
                ElseIf RealTimeData(176) = 32766 Then
                    Label12.Text = "####V"
                Else
                    ' Words 176 and 177 hold tenths of a volt, so a raw 245 shows as 24.5V.
                    Label12.Text = Format(RealTimeData(176) / 10, "###0.0") + "V"
                End If

                If RealTimeData(177) = 32767 Then
                    Label70.Text = "++++V"
                ElseIf RealTimeData(177) = 32766 Then
                    Label70.Text = "####V"
                Else
                    Label70.Text = Format(RealTimeData(177) / 10, "###0.0") + "V"
                End If

                If RealTimeData(178) = 32767 Then
                    Label2.Text = "++++r/min"
                ElseIf RealTimeData(178) = 32766 Then
                    Label2.Text = "####r/min"
                Else
                    ' Speed is shown as a whole number with no scaling.
                    Label2.Text = Format(RealTimeData(178), "###0") + "r/min"
                End If

                ' Words 187 and 188 are decoded per model: RPU560B takes each unit code from
                ' IndataConfig(2499) and (2534), EVRILINA from live words 94 and 95, and any other
                ' model prints the raw number.
                If InitValue(0) = "RPU560B" Then

                    ' Either config word being zero hides the reading as ####, the same text as
                    ' code 32766. Unit code 2 means temperature, 1 pressure, anything else a
                    ' percentage.
                    If (IndataConfig(2499) = 0) Or (IndataConfig(2500) = 0) Then
                        Label19.Text = "####"
                    ElseIf RealTimeData(187) = 32767 Then
                        Label19.Text = "++++"
                    ElseIf RealTimeData(187) = 32766 Then
                        Label19.Text = "####"
                    Else
                        ' value1 is an Integer, so the formatted text is turned back into a whole
                        ' number before the unit arithmetic.
                        value1 = Format(RealTimeData(187), "###0")
                        If IndataConfig(2499) = 2 Then
                            ' Example: a reading of 100 shows as 100°C,212°F, since 32 + 100 × 1.8
                            ' = 212.
                            Label19.Text = value1 & "°C," & Format(32 + value1 * 1.8, "###") & "°F"
                        ElseIf IndataConfig(2499) = 1 Then
                            ' Example: 200 shows as 200kPa,29.00Psi,2.00Bar, using 1 kPa ≈ 0.145
                            ' psi and 100 kPa = 1 bar.
                            Label19.Text = value1 & "kPa," & Format(value1 * 0.145, "0.00") & "Psi," & Format(value1 / 100, "0.00") & "Bar"
                        Else
                            Label19.Text = value1 & "%"
                        End If
                    End If

                    If (IndataConfig(2534) = 0) Or (IndataConfig(2535) = 0) Then
                        Label10.Text = "####"
                    ElseIf RealTimeData(188) = 32767 Then
                        Label10.Text = "++++"
                    ElseIf RealTimeData(188) = 32766 Then
                        Label10.Text = "####"
                    Else
                        value1 = Format(RealTimeData(188), "###0")
                        ' Same decoding as for word 187, with IndataConfig(2534) as the unit code.
                        If IndataConfig(2534) = 2 Then
                            Label10.Text = value1 & "°C," & Format(32 + value1 * 1.8, "###") & "°F"
                        ElseIf IndataConfig(2534) = 1 Then
                            Label10.Text = value1 & "kPa," & Format(value1 * 0.145, "0.00") & "Psi," & Format(value1 / 100, "0.00") & "Bar"
                        Else
                            Label10.Text = value1 & "%"
                        End If
                    End If

                ElseIf InitValue(0) = "EVRILINA" Then

                    ' For EVRILINA the unit code comes from live words 94 and 95 rather than from
                    ' the config. A zero hides the reading.
                    If RealTimeData(94) = 0 Then
                        Label19.Text = "####"
                    ElseIf RealTimeData(187) = 32767 Then
                        Label19.Text = "++++"
                    ElseIf RealTimeData(187) = 32766 Then
                        Label19.Text = "####"
                    Else
                        value1 = Format(RealTimeData(187), "###0")
                        If RealTimeData(94) = 2 Then
                            Label19.Text = value1 & "°C," & Format(32 + value1 * 1.8, "###") & "°F"
                        ElseIf RealTimeData(94) = 1 Then
                            Label19.Text = value1 & "kPa," & Format(value1 * 0.145, "0.00") & "Psi," & Format(value1 / 100, "0.00") & "Bar"
                        Else
                            Label19.Text = value1 & "%"
                        End If
                    End If

                    If RealTimeData(95) = 0 Then
                        Label10.Text = "####"
                    ElseIf RealTimeData(188) = 32767 Then
                        Label10.Text = "++++"
                    ElseIf RealTimeData(188) = 32766 Then
                        Label10.Text = "####"
                    Else
                        value1 = Format(RealTimeData(188), "###0")
                        If RealTimeData(95) = 2 Then
                            Label10.Text = value1 & "°C," & Format(32 + value1 * 1.8, "###") & "°F"
                        ElseIf RealTimeData(95) = 1 Then
                            Label10.Text = value1 & "kPa," & Format(value1 * 0.145, "0.00") & "Psi," & Format(value1 / 100, "0.00") & "Bar"
                        Else
                            Label10.Text = value1 & "%"
                        End If
                    End If
                Else    '----------------指令电压 为了兼容EVRILIN，对于可控硅商业化的都显示指令电压
                    If RealTimeData(187) = 32767 Then
                        Label19.Text = "++++"
                    ElseIf RealTimeData(187) = 32766 Then
                        Label19.Text = "####"
                    Else
                        Label19.Text = Format(RealTimeData(187), "###0")
                    End If

                    If RealTimeData(188) = 32767 Then
                        Label10.Text = "++++"
                    ElseIf RealTimeData(188) = 32766 Then
                        Label10.Text = "####"
                    Else
                        Label10.Text = Format(RealTimeData(188), "###0")
                    End If
                End If


                '--------------------供电-----------------------//
                If InitValue(1) = 0 Then
                    ' Bit 5 (&H20) of word 180 picks the supply text: clear means standby, set
                    ' means main. Word 191 equal to zero means main protected mode, any other
                    ' value standby.
                    If (RealTimeData(180) And &H20) = 0 Then
                        Label4.Text = "备用电源供电"
                    Else
                        Label4.Text = "主用电源供电"
                    End If

                    If RealTimeData(191) = &H0 Then
                        Label7.Text = "安保主用"
                    Else
                        Label7.Text = "安保备用"
                    End If
                Else

                    If (RealTimeData(180) And &H20) = 0 Then
                        Label4.Text = "Standby Battery Power"
                    Else
                        Label4.Text = "Main Battery Power"
                    End If

                    If RealTimeData(191) = &H0 Then
                        Label7.Text = "Main protected mode"
                    Else
                        Label7.Text = "Standby protected mode"
                    End If
                End If
                '------------------------------------------//

                '====================端子板数据，及端子板的说明有变=================
                Label56.Text = Get_RPU560_Input_String(168)
                ' Word 179 packs the terminal inputs: bits 1 to 5 go to PictureBox1 to PictureBox5
                ' through DigitalDisplayN, and bit 0 drives PictureBox6 below.
                DigitalDisplayN(PictureBox1, RealTimeData(179), 1)
                Label66.Text = Get_RPU560_Input_String(169)
                DigitalDisplayN(PictureBox2, RealTimeData(179), 2)
                Label55.Text = Get_RPU560_Input_String(170)
                DigitalDisplayN(PictureBox3, RealTimeData(179), 3)
                Label54.Text = Get_RPU560_Input_String(171)
                DigitalDisplayN(PictureBox4, RealTimeData(179), 4)
                DigitalDisplayN(PictureBox5, RealTimeData(179), 5)

                ' Bit 0 set shows 急停_合, the same image used during a communication error; clear
                ' shows 急停_断. On ControlType 570 this bit also feeds the shutdown list.
                If BitDataN(RealTimeData(179), 0) Then
                    PictureBox6.Image = My.Resources.急停_合
                Else
                    PictureBox6.Image = My.Resources.急停_断
                End If

                ' Word 180 bits 0 to 4 drive the five LEDs; bit 5 of the same word is the supply
                ' flag read above.
                LedDisplayN_Green_L(PictureBox14, RealTimeData(180), 0)
                LedDisplayN_Green_L(PictureBox15, RealTimeData(180), 1)


                ' ControlType 570 maps bit 3 to PictureBox16 and bit 2 to PictureBox17, the
                ' reverse of 560, and also fills the second output caption and both sensor
                ' captions from config indexes 2486, 173 and 174.
                If ControlType = 560 Then
                    Label23.Text = Get_RPU560_Output_String(2469)
                    LedDisplayN_Green_L(PictureBox16, RealTimeData(180), 2)
                    LedDisplayN_Green_L(PictureBox17, RealTimeData(180), 3)
                ElseIf ControlType = 570 Then
                    Label22.Text = Get_RPU560B_Output_String(2469)
                    Label23.Text = Get_RPU560B_Output_String(2486)
                    LedDisplayN_Green_L(PictureBox16, RealTimeData(180), 3)
                    LedDisplayN_Green_L(PictureBox17, RealTimeData(180), 2)
                    Label11.Text = Get_RPU560_Sensor_String(173)
                    Label9.Text = Get_RPU560_Sensor_String(174)
                Else

                End If

                LedDisplayN_Green_L(PictureBox18, RealTimeData(180), 4)

                If ControlType = 560 Or ControlType = 570 Then
                    ' Word 181 is the model code reported by the board; until it reads 560 or 570
                    ' a checking message is shown.
                    If RealTimeData(181) = 560 Then
                        Label13.Text = "RPU560"
                    ElseIf RealTimeData(181) = 570 Then
                        Label13.Text = "RPU560B"
                    Else
                        Label13.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If

                    ' Words 182 and 183 are versions in tenths, so 12 shows as V 1.2.
                    Label14.Text = "V " + Format(RealTimeData(182) / 10, "0.0")
                    Label15.Text = "V " + Format(RealTimeData(183) / 10, "0.0")
                    ' Words 184 to 186 hold a two-digit year, month and day; the year gets a 20
                    ' prefix and each part is zero-padded to two digits.
                    Label16.Text = "20" + Format(RealTimeData(184), "00") + "-" + Format(RealTimeData(185), "00") + "-" + Format(RealTimeData(186), "00")
                    GroupBox12.Visible = True
                Else
                    ' Without the model and version box, GroupBox1 is set to a height of 285.
                    GroupBox12.Visible = False
                    GroupBox1.Height = 285
                End If
            Else

            End If

            ' Both lists are rebuilt from scratch each tick so cleared bits drop out. Each call
            ' scans an inclusive bit range: word 179 bit 0 only, word 202 bits 9 to 15 and word
            ' 205 bits 0 to 3 for shutdowns, word 203 bits 0 to 15 and word 204 bits 0 to 6 for
            ' warnings. During a communication error this block is skipped, so the boxes keep
            ' their last contents.
            If ControlType = 570 Then
                ListShutdown.Clear()
                ListWarning.Clear()
                '停机
                GetAlarmStr(ListShutdown, RealTimeData(179), &H0, &H0, ShutDown3_C, ShutDown3_E)
                GetAlarmStr(ListShutdown, RealTimeData(202), &H9, &HF, ShutDown1_C, ShutDown1_E)
                GetAlarmStr(ListShutdown, RealTimeData(205), &H0, &H3, ShutDown2_C, ShutDown2_E)
                '报警
                GetAlarmStr(ListWarning, RealTimeData(203), &H0, &HF, Alarm1_C, Alarm1_E)
                GetAlarmStr(ListWarning, RealTimeData(204), &H0, &H6, Alarm2_C, Alarm2_E)
                '显示停机和报警
                DisplayAlarm(ListShutdown, Label43, ListBox1, LabelShutdown, Color.Red)
                DisplayAlarm(ListWarning, Label46, ListBox4, LabelWarning, Color.Yellow)
            End If


        End If
    End Sub
    ''' <summary>
    ''' Appends one message per set bit from startID to endID inclusive, in bit order, from the
    ''' Chinese or English array chosen by InitValue(1). The bit number is the array index, so each
    ''' array needs at least endID + 1 entries.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As UInt16, _
                            ByVal startID As UInt16, ByVal endID As UInt16, ByVal Str_C() As String, ByVal Str_E() As String)

        For i As Byte = startID To endID
            If BitByteN(DataB, i) Then
                If InitValue(1) = 0 Then
                    StrList.Add(Str_C(i))
                Else
                    StrList.Add(Str_E(i))
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shifts the word right by the bit number masked to 0–15 and tests the low bit. Example: D =
    ''' &amp;H0204, d1 = 9 gives &amp;H0204 &gt;&gt; 9 = 1, so True; because of the mask, d1 = 16
    ''' would test bit 0.
    ''' </summary>
    Public Shared Function BitByteN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        BitByteN = IIf(((D >> (d1 And &HF)) And 1) = 1, True, False)
    End Function

    ''' <summary>
    ''' Hides the caption and list box when the list is empty; otherwise shows both, refreshes the
    ''' items and blinks the caption.
    ''' </summary>
    Private Sub DisplayAlarm(ByRef ListAlarm As List(Of String), ByRef lblAlarm As Label, ByRef listboxAlarm As ListBox, _
                             ByVal lblStr As String, ByVal colorAlarm As Color)
        If ListAlarm.Count = 0 Then
            lblAlarm.Visible = False
            listboxAlarm.Visible = False
        Else
            lblAlarm.Visible = True
            listboxAlarm.Visible = True

            ' The list box is only rebuilt when the count or some item text differs, so an
            ' unchanged alarm set keeps its selection and scroll position instead of being reset
            ' every tick.
            If ListAlarm.Count <> listboxAlarm.Items.Count Then
                listboxAlarm.Items.Clear()
                listboxAlarm.Items.AddRange(ListAlarm.ToArray)
            Else
                For i As Integer = 0 To ListAlarm.Count - 1
                    If ListAlarm(i) <> listboxAlarm.Items(i).ToString() Then
                        listboxAlarm.Items.Clear()
                        listboxAlarm.Items.AddRange(ListAlarm.ToArray)
                        Exit For
                    End If
                Next
            End If

            ' The caption is the base text saved in Load plus the count in brackets, so three
            ' entries append (3).
            lblAlarm.Text = lblStr & "(" & ListAlarm.Count & ")"
            ' Each call flips the background between colorAlarm and white, making the caption
            ' blink at the timer rate. Label46 keeps black text in both phases; other labels take
            ' whichever of colorAlarm and white is not the background.
            If lblAlarm.BackColor = colorAlarm Then
                lblAlarm.BackColor = Color.White
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = colorAlarm
                End If
            Else
                lblAlarm.BackColor = colorAlarm
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = Color.White
                End If
            End If
        End If
    End Sub

    Private Sub Frm_RPU560_Data_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer keeps Tick from running while the form closes.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_RPU560_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Timer events are handled on the UI thread, so Tick cannot run until Load returns, and
        ' the captions saved at the end are read before DisplayAlarm appends counts to them.
        TmrDisplay.Enabled = True
        ' RPU560B shows Label11, Label19, Label10 and Label9 and hides Label115, Label12, Label71,
        ' Label70, Label5 and Label4; EVRILINA shows all ten; other models show only the second
        ' group. GroupBox13 is shown for RPU560B, hidden for EVRILINA and left unchanged
        ' otherwise.
        If InitValue(0) = "RPU560B" Then
            Label11.Visible = True
            Label19.Visible = True
            Label10.Visible = True
            Label9.Visible = True
            Label115.Visible = False
            Label12.Visible = False
            Label71.Visible = False
            Label70.Visible = False
            Label5.Visible = False
            Label4.Visible = False
            If InitValue(1) = 0 Then
                Label22.Text = "输出口 1"
                Label23.Text = "输出口 2"
            Else
                Label22.Text = "Output 1"
                Label23.Text = "Output 2"
            End If
            GroupBox13.Visible = True
        ElseIf InitValue(0) = "EVRILINA" Then
            Label11.Visible = True
            Label19.Visible = True
            Label10.Visible = True
            Label9.Visible = True
            Label115.Visible = True
            Label12.Visible = True
            Label71.Visible = True
            Label70.Visible = True
            Label5.Visible = True
            Label4.Visible = True
            If InitValue(1) = 0 Then
                Label22.Text = "输出口 1"
                Label23.Text = "输出口 2"
            Else
                Label22.Text = "Output 1"
                Label23.Text = "Output 2"
            End If
            GroupBox13.Visible = False
        Else
            Label11.Visible = False
            Label19.Visible = False
            Label10.Visible = False
            Label9.Visible = False
            Label115.Visible = True
            Label12.Visible = True
            Label71.Visible = True
            Label70.Visible = True
            Label5.Visible = True
            Label4.Visible = True
        End If
        ' These are the base captions; DisplayAlarm rebuilds the label text from them every tick,
        ' so reading Label43.Text later would stack the counts.
        LabelShutdown = Label43.Text
        LabelWarning = Label46.Text
    End Sub
    ''' <summary>
    ''' Scratch value for the reading being decoded in Tick, shared by words 187 and 188.
    ''' </summary>
    Dim value1 As Integer

    ''' <summary>
    ''' Refilled on each ControlType 570 tick and passed to DisplayAlarm.
    ''' </summary>
    Private ListShutdown As New List(Of String)
    Private ListWarning As New List(Of String)
    ''' <summary>
    ''' Base captions for the two alarm labels, set once in Load.
    ''' </summary>
    Dim LabelShutdown, LabelWarning As String
End Class
