' Edits one page of eight digital inputs and copies them between the shared IndataConfig words and
' the page's controls. Each input has a six-word record in IndataConfig and name strings in the
' Config_string_define tables. Load works out the page's first word from Input_Frm_Num, fills the
' choice lists, records every input's function in selectindex, then calls ReadValue. Setting
' ReadWriteFlag to 1 or 2 before Enabled changes makes the form reload or save. Closing saves only
' after a read has finished. Each channel uses five boxes in a fixed order (name, then words 0-3),
' a track bar for word 4 and, on page 1, a check box for word 5.
Partial Class Frm_Input
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index in IndataConfig of word 0 of the page's first input; the other channels are found by
    ''' adding 6 per channel.
    ''' </summary>
    Dim Add_Start As UInteger
    ''' <summary>
    ''' Set only at the end of a ReadValue that raised no exception, so FormClosing does not write
    ''' back boxes that failed to load.
    ''' </summary>
    Dim Value_Loaded As Boolean = False                          '画面值已读取

    ''' <summary>
    ''' The boxes come in groups of four per channel (function word then words 1-3), each followed
    ''' by the label and track bar for that channel's word 4.
    ''' </summary>
    Public WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Public WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Public WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Public WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Public WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Public WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Public WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Public WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox39 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox40 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Check boxes for word 5 of inputs 1-6; ReadValue and WriteValue touch them only when
    ''' Input_Frm_Num is 1.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Name boxes for the primary or Chinese string of each channel, in the order the page shows
    ''' them.
    ''' </summary>
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Second name box for each channel, used for the US string or, when InitValue(1) is not 0, for
    ''' the single name.
    ''' </summary>
    Friend WithEvents ComboBox48 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox42 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox47 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox46 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox45 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox44 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox43 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox41 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Input records are six words from 483 (inputs 1-18, EVRILIN_PY4), 1249 (DIN16-1, PY7) and
    ''' 2129 (DIN16-2, PY11); pages start at input 1/9/17, 21/29 and 41/49. selectindex gets the
    ''' function of all 50 inputs (slots 0-17, 18-33, 34-49) for the duplicate check.
    ''' </summary>
    Private Sub Frm_Input_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Bases As Integer() = {EVRILIN_PY4, EVRILIN_PY7, EVRILIN_PY11}
        ' C chooses the _C lists when InitValue(1) is 0 and the _E lists otherwise; the same flag
        ' decides which name box WriteValue uses.
        Dim C As Boolean = (InitValue(1) = 0)
        ' Only the function list depends on the model in InitValue(0); Lists(k) is later added to
        ' box n+k of every channel.
        Dim Lists As String()() = {If(InitValue(0) = "EVRILINA", If(C, Input_EVRILINA_C, Input_EVRILINA_E), If(InitValue(0) = "EVRILINS", If(C, Input_EVRILINS_C, Input_EVRILINS_E), If(C, Input_C, Input_E))), _
                                   If(C, InputAv_C, InputAv_E), If(C, InputRanage_C, InputRanage_E), If(C, Action_C, Action_E)}
        Dim i, k As Integer
        ' Example: Input_Frm_Num 29 gives 29 \ 20 = 1, so Bases(1), plus (29 Mod 20 - 1) * 6 = 48,
        ' which is the record of input 29. Page 1 gives Bases(0) + 0.
        Add_Start = Bases(Input_Frm_Num \ 20) + (Input_Frm_Num Mod 20 - 1) * 6
        ' Holds 50 slots, one per input of all three blocks, and not just this page.
        ReDim selectindex(49)
        For i = 0 To 49
            ' Example: slot 20 falls in the second block, so it reads Bases(1) + (20 - 18) * 6 =
            ' Bases(1) + 12, word 0 of input 23.
            selectindex(i) = IndataConfig(If(i < 18, Bases(0) + i * 6, If(i < 34, Bases(1) + (i - 18) * 6, Bases(2) + (i - 34) * 6)))
        Next
        ' Each channel's function box n is followed by its polarity, arming and action boxes n+1..n+3.
        For Each n As Integer In {2, 32, 7, 12, 17, 22, 27, 37}
            For k = 0 To 3
                ' Find searches nested containers. The items must exist before ReadValue sets
                ' SelectedIndex, or the index would be out of range.
                CType(Controls.Find("ComboBox" & (n + k), True)(0), ComboBox).Items.AddRange(Lists(k))
            Next
        Next
        ' Runs after the lists are filled, for the reason above.
        ReadValue()
    End Sub

    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag is a shared request. A value of 1 reloads the boxes from the tables and 2
        ' stores the boxes into them.
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Cleared after every change of Enabled, so the request acts once even though Enabled is
        ' toggled off and back on.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Input_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A page whose read failed is closed without overwriting the tables.
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Fills every control on the page from IndataConfig and the name tables. Any exception stops
    ''' the fill, shows one error message and leaves Value_Loaded unchanged.
    ''' </summary>
    Private Sub ReadValue()
        Dim iL As Byte = 0
        Dim iDatatypeValue As Byte
        Dim iChn As Byte

        ' Five boxes per channel in page order: position 0 is the name box and positions 1-4 hold
        ' words 0-3.
        Dim Boxs As ComboBox() = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, _
                                                    ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, _
                                                    ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10, _
                                                    ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, _
                                                    ComboBox16, ComboBox17, ComboBox18, ComboBox19, ComboBox20, _
                                                    ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, _
                                                    ComboBox26, ComboBox27, ComboBox28, ComboBox29, ComboBox30, _
                                                    ComboBox36, ComboBox37, ComboBox38, ComboBox39, ComboBox40}

        Dim Trackbars As TrackBar() = {TrackBar1, TrackBar7, TrackBar2, TrackBar3, TrackBar4, TrackBar5, TrackBar6, TrackBar8}
        ' Each second name box is repeated five times so that Boxs_2(iL) lines up with Boxs(iL);
        ' it is read only at the name position.
        Dim Boxs_2 As ComboBox() = {ComboBox41, ComboBox41, ComboBox41, ComboBox41, ComboBox41, _
                                                    ComboBox42, ComboBox42, ComboBox42, ComboBox42, ComboBox42, _
                                                    ComboBox43, ComboBox43, ComboBox43, ComboBox43, ComboBox43, _
                                                    ComboBox44, ComboBox44, ComboBox44, ComboBox44, ComboBox44, _
                                                    ComboBox45, ComboBox45, ComboBox45, ComboBox45, ComboBox45, _
                                                    ComboBox46, ComboBox46, ComboBox46, ComboBox46, ComboBox46, _
                                                    ComboBox47, ComboBox47, ComboBox47, ComboBox47, ComboBox47, _
                                                    ComboBox48, ComboBox48, ComboBox48, ComboBox48, ComboBox48}
        Dim trkBar As TrackBar
        Try
            For Each Combox As ComboBox In Boxs
                ' Position within the channel (0 is the name, 1-4 are words 0-3) and channel
                ' number 0-7. Example: iL 13 gives position 3, channel 2.
                iDatatypeValue = iL Mod 5
                iChn = iL \ 5
                ' True only when the input number is 19. Page 17 therefore fills inputs 17 and 18
                ' and stops; pages from 21 up never reach 19.
                If Input_Frm_Num + iChn > 18 And Input_Frm_Num + iChn < 20 Then
                    Exit For
                ElseIf iDatatypeValue = 1 Then
                    ' The stored word is used directly as the list position. A value past the end
                    ' of the list throws and ends the read in the Catch.
                    Combox.SelectedIndex = IndataConfig(Add_Start + iChn * 6 + 0)

                ElseIf iDatatypeValue = 2 Then
                    Combox.SelectedIndex = IndataConfig(Add_Start + iChn * 6 + 1)
                ElseIf iDatatypeValue = 3 Then
                    Combox.SelectedIndex = IndataConfig(Add_Start + iChn * 6 + 2)
                ElseIf iDatatypeValue = 4 Then
                    Combox.SelectedIndex = IndataConfig(Add_Start + iChn * 6 + 3)

                Else
                    ' For the two EVRILIN models, the name depends on RealTimeData(39). At 0 or at
                    ' least the model's threshold (73 here, 37 below), both strings are shown,
                    ' Chinese in the first box and US in the second. Otherwise one primary string
                    ' goes to the box that InitValue(1) selects.
                    If InitValue(0) = "EVRILINA" Then
                        If RealTimeData(39) >= 73 Or RealTimeData(39) = 0 Then
                            ReadValue(Combox, Input_Frm_Num + iChn, 1)
                            ReadValue(Boxs_2(iL), Input_Frm_Num + iChn, 2)
                        Else
                            If InitValue(1) = 0 Then
                                ReadValue(Combox, Input_Frm_Num + iChn)
                            Else
                                ReadValue(Boxs_2(iL), Input_Frm_Num + iChn)
                            End If
                        End If
                    ElseIf InitValue(0) = "EVRILINS" Then
                        If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                            ReadValue(Combox, Input_Frm_Num + iChn, 1)
                            ReadValue(Boxs_2(iL), Input_Frm_Num + iChn, 2)
                        Else
                            If InitValue(1) = 0 Then
                                ReadValue(Combox, Input_Frm_Num + iChn)
                            Else
                                ReadValue(Boxs_2(iL), Input_Frm_Num + iChn)
                            End If
                        End If
                    Else
                        ReadValue(Combox, Input_Frm_Num + iChn)
                    End If

                End If
                iL += 1
            Next Combox
            ' Track bars show word 4 of each channel, in the order of the Trackbars array.
            iChn = 0
            For Each trkBar In Trackbars
                trkBar.Value = IndataConfig(Add_Start + iChn * 6 + 4)
                iChn += 1
                ' The counter is tested after it is incremented, so on page 17 the loop exits once
                ' it reaches 3.
                If Input_Frm_Num = 17 And iChn > 2 Then
                    Exit For
                End If
            Next

            ' Only page 1 has check boxes. They map to word 5 of inputs 1-6 in the order
            ' CheckBox1, 7, 2, 3, 4, 5.
            If Input_Frm_Num = 1 Then
                ' A nonzero word converts to True and checks the box.
                CheckBox1.Checked = IndataConfig(Add_Start + 0 + 5)
                CheckBox7.Checked = IndataConfig(Add_Start + 6 + 5)
                CheckBox2.Checked = IndataConfig(Add_Start + 12 + 5)
                CheckBox3.Checked = IndataConfig(Add_Start + 18 + 5)
                CheckBox4.Checked = IndataConfig(Add_Start + 24 + 5)
                CheckBox5.Checked = IndataConfig(Add_Start + 30 + 5)
            End If
            ' Reached only if every assignment above succeeded.
            Value_Loaded = True
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Copies one input's name from the table chosen by flag (1 Chinese, 2 US, otherwise primary)
    ''' into a box. Inputs below 20 start at element 0, 21-39 at 40 and 41-59 at 104. Example: input
    ''' 23 gives 40 + 23 - 21 = 42.
    ''' </summary>
    Private Sub ReadValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer, Optional ByVal flag As Integer = 0)
        Dim IndataBand As String = ""
        If flag = 1 Then
            If inputindex < 20 Then
                IndataBand = Config_string_define_CN(0 + inputindex - 1)
            ElseIf inputindex < 40 Then
                IndataBand = Config_string_define_CN(40 + inputindex - 21)
            ElseIf inputindex < 60 Then
                IndataBand = Config_string_define_CN(104 + inputindex - 41)
            End If
        ElseIf flag = 2 Then
            If inputindex < 20 Then
                IndataBand = Config_string_define_US(0 + inputindex - 1)
            ElseIf inputindex < 40 Then
                IndataBand = Config_string_define_US(40 + inputindex - 21)
            ElseIf inputindex < 60 Then
                IndataBand = Config_string_define_US(104 + inputindex - 41)
            End If
        Else
            If inputindex < 20 Then
                IndataBand = Config_string_define(0 + inputindex - 1)
            ElseIf inputindex < 40 Then
                IndataBand = Config_string_define(40 + inputindex - 21)
            ElseIf inputindex < 60 Then
                IndataBand = Config_string_define(104 + inputindex - 41)
            End If
        End If
        ' An input of 60 or more matches no branch and leaves the box empty.
        ComBox.Text = Trim(IndataBand)

    End Sub
    ''' <summary>
    ''' Mirror of ReadValue that writes the boxes, track bars and check boxes back into IndataConfig
    ''' and the name tables. It has the same page-17 limits. Unlike ReadValue, it ignores
    ''' RealTimeData(39) and shows the full exception text.
    ''' </summary>
    Public Sub WriteValue()
        Dim iL As Integer = 0
        Dim iDatatypeValue As Byte
        Dim iChn As Byte

        Dim Boxs As ComboBox() = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, _
                                                    ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, _
                                                    ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10, _
                                                    ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, _
                                                    ComboBox16, ComboBox17, ComboBox18, ComboBox19, ComboBox20, _
                                                    ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, _
                                                    ComboBox26, ComboBox27, ComboBox28, ComboBox29, ComboBox30, _
                                                    ComboBox36, ComboBox37, ComboBox38, ComboBox39, ComboBox40}
        Dim Boxs_2 As ComboBox() = {ComboBox41, ComboBox41, ComboBox41, ComboBox41, ComboBox41, _
                                                    ComboBox42, ComboBox42, ComboBox42, ComboBox42, ComboBox42, _
                                                    ComboBox43, ComboBox43, ComboBox43, ComboBox43, ComboBox43, _
                                                    ComboBox44, ComboBox44, ComboBox44, ComboBox44, ComboBox44, _
                                                    ComboBox45, ComboBox45, ComboBox45, ComboBox45, ComboBox45, _
                                                    ComboBox46, ComboBox46, ComboBox46, ComboBox46, ComboBox46, _
                                                    ComboBox47, ComboBox47, ComboBox47, ComboBox47, ComboBox47, _
                                                    ComboBox48, ComboBox48, ComboBox48, ComboBox48, ComboBox48}
        Dim Trackbars As TrackBar() = {TrackBar1, TrackBar7, TrackBar2, TrackBar3, TrackBar4, TrackBar5, TrackBar6, TrackBar8}
        Dim trkBar As TrackBar
        Try
            For Each Combox As ComboBox In Boxs
                iDatatypeValue = iL Mod 5
                iChn = iL \ 5
                If Input_Frm_Num + iChn > 18 And Input_Frm_Num + iChn < 20 Then
                    Exit For
                ElseIf iDatatypeValue = 1 Then
                    ' SelectedIndex is -1 when nothing is chosen, and that value is stored as it
                    ' is.
                    IndataConfig(Add_Start + iChn * 6 + 0) = Combox.SelectedIndex

                ElseIf iDatatypeValue = 2 Then
                    IndataConfig(Add_Start + iChn * 6 + 1) = Combox.SelectedIndex
                ElseIf iDatatypeValue = 3 Then
                    IndataConfig(Add_Start + iChn * 6 + 2) = Combox.SelectedIndex
                ElseIf iDatatypeValue = 4 Then
                    IndataConfig(Add_Start + iChn * 6 + 3) = Combox.SelectedIndex

                Else
                    ' For either EVRILIN model, the primary string comes from the box InitValue(1)
                    ' selects (0 for the first, 1 for the second; other values skip it). The
                    ' Chinese and US tables are then always written from the first and second
                    ' boxes.
                    If InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
                        If InitValue(1) = 0 Then
                            WriteValue(Combox, Input_Frm_Num + iChn)
                        ElseIf InitValue(1) = 1 Then
                            WriteValue(Boxs_2(iL), Input_Frm_Num + iChn)
                        End If
                        WriteValue(Combox, Input_Frm_Num + iChn, 1)
                        WriteValue(Boxs_2(iL), Input_Frm_Num + iChn, 2)
                    Else
                        WriteValue(Combox, Input_Frm_Num + iChn)
                    End If

                End If
                iL += 1
            Next Combox
            iChn = 0
            For Each trkBar In Trackbars
                ' Stores each track bar's value in word 4 of its channel.
                IndataConfig(Add_Start + iChn * 6 + 4) = trkBar.Value
                iChn += 1
                If Input_Frm_Num = 17 And iChn > 2 Then
                    Exit For
                End If
            Next

            If Input_Frm_Num = 1 Then
                ' Each box becomes 1 or 0 in word 5 of its input.
                IndataConfig(Add_Start + 0 + 5) = IIf(CheckBox1.Checked = True, 1, 0)
                IndataConfig(Add_Start + 6 + 5) = IIf(CheckBox7.Checked = True, 1, 0)
                IndataConfig(Add_Start + 12 + 5) = IIf(CheckBox2.Checked = True, 1, 0)
                IndataConfig(Add_Start + 18 + 5) = IIf(CheckBox3.Checked = True, 1, 0)
                IndataConfig(Add_Start + 24 + 5) = IIf(CheckBox4.Checked = True, 1, 0)
                IndataConfig(Add_Start + 30 + 5) = IIf(CheckBox5.Checked = True, 1, 0)
            End If
        Catch ex As Exception
            ' The exception ends the save, and any words already assigned stay changed.
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Stores one box's name in the table chosen by flag, using the same index mapping as the
    ''' ReadValue overload. Inputs of 60 or more are not stored.
    ''' </summary>
    Private Sub WriteValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer, Optional ByVal flag As Integer = 0)
        Dim IndataBand As String
        ' Text equal to entry 47 of either info text table is stored as an empty string; anything
        ' else is trimmed.
        If ComBox.Text <> ParaSet.info_Text_C(47) And ComBox.Text <> ParaSet.info_Text_E(47) Then
            IndataBand = Trim(ComBox.Text)
            ' The box shows the trimmed text, so the screen matches what was stored.
            ComBox.Text = IndataBand
        Else
            IndataBand = ""
        End If
        If flag = 1 Then
            If inputindex < 20 Then
                Config_string_define_CN(0 + inputindex - 1) = IndataBand
            ElseIf inputindex < 40 Then
                Config_string_define_CN(40 + inputindex - 21) = IndataBand
            ElseIf inputindex < 60 Then
                Config_string_define_CN(104 + inputindex - 41) = IndataBand
            End If
        ElseIf flag = 2 Then
            If inputindex < 20 Then
                Config_string_define_US(0 + inputindex - 1) = IndataBand
            ElseIf inputindex < 40 Then
                Config_string_define_US(40 + inputindex - 21) = IndataBand
            ElseIf inputindex < 60 Then
                Config_string_define_US(104 + inputindex - 41) = IndataBand
            End If
        Else
            If inputindex < 20 Then
                Config_string_define(0 + inputindex - 1) = IndataBand
            ElseIf inputindex < 40 Then
                Config_string_define(40 + inputindex - 21) = IndataBand
            ElseIf inputindex < 60 Then
                Config_string_define(104 + inputindex - 41) = IndataBand
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles ValueChanged for all eight bars and shows the value in tenths of a second. Example:
    ''' 25 becomes "2.5s". The case names pair each bar with its channel's label.
    ''' </summary>
    Private Sub TrackBarNum_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar4.ValueChanged, TrackBar5.ValueChanged, TrackBar6.ValueChanged, TrackBar7.ValueChanged, TrackBar8.ValueChanged
        Dim TrBar As TrackBar
        TrBar = sender
        Dim Datafrom As String
        Datafrom = TrBar.Name

        Select Case Datafrom
            Case "TrackBar1"
                Label19.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
            Case "TrackBar7"
                Label27.Text = Format(TrackBar7.Value / 10, "0.0") + "s"
            Case "TrackBar2"
                Label3.Text = Format(TrackBar2.Value / 10, "0.0") + "s"
            Case "TrackBar3"
                Label5.Text = Format(TrackBar3.Value / 10, "0.0") + "s"
            Case "TrackBar4"
                Label7.Text = Format(TrackBar4.Value / 10, "0.0") + "s"
            Case "TrackBar5"
                Label9.Text = Format(TrackBar5.Value / 10, "0.0") + "s"
            Case "TrackBar6"
                Label11.Text = Format(TrackBar6.Value / 10, "0.0") + "s"
            Case "TrackBar8"
                Label32.Text = Format(TrackBar8.Value / 10, "0.0") + "s"
        End Select
    End Sub
End Class
