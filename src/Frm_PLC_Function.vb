''' <summary>
''' Dialog for editing twenty PLC function entries, each shown in its own UC_PLC_Function control
''' and spread four per tab page over five tab pages. On load it fills every control's four
''' drop-down lists and captions in the language chosen by InitValue(1), with the function list also
''' depending on the model name in InitValue(0). ReadValue then copies the current settings from the
''' shared PLC_Function_Data byte array and the Config_string_define text table into the controls.
''' Button1 runs WriteValue, which packs the controls back into the same array bytes and table
''' entries, and then closes the form. Button2 closes without writing, so the shared data stays
''' unchanged.
''' </summary>
Public Class Frm_PLC_Function
    ''' <summary>
    ''' Holds the twenty function controls in function order, so position i here is function i+1 and
    ''' owns the 30-byte block starting at i*30 in PLC_Function_Data. The array is built in the Load
    ''' handler, and ReadValue and WriteValue index it as 0 to 19.
    ''' </summary>
    Private UC_Funs() As UC_PLC_Function
    ''' <summary>
    ''' Closes the dialog without calling WriteValue, so edits made in the controls are dropped and
    ''' the shared arrays keep their earlier contents.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The order of steps matters here. The array is built first, then the item lists and captions
    ''' are filled, and only then does ReadValue run. The stored values are applied as
    ''' SelectedIndex, which must fall inside the list that has already been loaded.
    ''' </summary>
    Private Sub Frm_PLC_Function_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Lists the designer controls explicitly so the loops in ReadValue and WriteValue can
        ' reach them by number. The order must match the tab captions, for example
        ' UC_PLC_Function5 at position 4 is the first entry on the "5-8" page.
        UC_Funs = {UC_PLC_Function1, UC_PLC_Function2, UC_PLC_Function3, UC_PLC_Function4, UC_PLC_Function5, UC_PLC_Function6, UC_PLC_Function7, UC_PLC_Function8, UC_PLC_Function9, UC_PLC_Function10, _
                   UC_PLC_Function11, UC_PLC_Function12, UC_PLC_Function13, UC_PLC_Function14, UC_PLC_Function15, UC_PLC_Function16, UC_PLC_Function17, UC_PLC_Function18, UC_PLC_Function19, UC_PLC_Function20}
        ' Every control gets the same lists and captions. Only the stored selections loaded later
        ' by ReadValue differ between entries.
        For Each fun As UC_PLC_Function In UC_Funs
            ' InitValue(1) selects the language of the texts. A value of 0 gives simplified
            ' Chinese captions, 3 gives the traditional Chinese forms of the same words, and any
            ' other value falls through to the English branch.
            If InitValue(1) = 0 Then
                ' Items are cleared before AddRange so that the lists hold exactly one copy of
                ' each entry and list positions line up with the stored numbers.
                fun.ComboBox1.Items.Clear()
                ' The function list also depends on the model name. EVRILINA and EVRILINS each
                ' have their own Chinese list, and every other model uses the general Input_C
                ' list.
                If InitValue(0) = "EVRILINA" Then
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_EVRILINA_C)
                ElseIf InitValue(0) = "EVRILINS" Then
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_EVRILINS_C)
                Else
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_C)
                End If

                ' The other three lists do not depend on the model. Only ComboBox1 varies with
                ' InitValue(0).
                fun.ComboBox2.Items.Clear()
                fun.ComboBox2.Items.AddRange(ParaSet.InputAv_C)

                fun.ComboBox3.Items.Clear()
                fun.ComboBox3.Items.AddRange(ParaSet.Action_C)

                fun.ComboBox4.Items.Clear()
                fun.ComboBox4.Items.AddRange(ParaSet.InputRanage_C)

                fun.Label1.Text = "功能"
                fun.Label2.Text = "极性"
                fun.Label3.Text = "动作"
                fun.Label4.Text = "报警"
                fun.Label5.Text = "显示内容"
                fun.Label6.Text = "延时"
            ElseIf InitValue(1) = 3 Then
                ' Uses the same lists as the value-0 branch. Only the caption characters further
                ' down differ, so a list change in one Chinese branch has to be repeated in the
                ' other.
                fun.ComboBox1.Items.Clear()
                If InitValue(0) = "EVRILINA" Then
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_EVRILINA_C)
                ElseIf InitValue(0) = "EVRILINS" Then
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_EVRILINS_C)
                Else
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_C)
                End If

                ' ComboBox2 shares the InputAv_C list with the simplified branch.
                fun.ComboBox2.Items.Clear()
                fun.ComboBox2.Items.AddRange(ParaSet.InputAv_C)

                fun.ComboBox3.Items.Clear()
                fun.ComboBox3.Items.AddRange(ParaSet.Action_C)

                fun.ComboBox4.Items.Clear()
                fun.ComboBox4.Items.AddRange(ParaSet.InputRanage_C)

                fun.Label1.Text = "功能"
                ' Traditional forms of the captions set in the value-0 branch.
                fun.Label2.Text = "極性"
                fun.Label3.Text = "動作"
                fun.Label4.Text = "報警"
                fun.Label5.Text = "顯示內容"
                fun.Label6.Text = "延時"
            Else
                ' Only EVRILINA has its own English function list here. Every other model,
                ' EVRILINS included, gets Input_E.
                fun.ComboBox1.Items.Clear()
                ' Unlike the Chinese branches, no separate EVRILINS list exists here. See the
                ' existing note above.
                If InitValue(0) = "EVRILINA" Then
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_EVRILINA_E)
                Else
                    fun.ComboBox1.Items.AddRange(ParaSet.Input_E)
                End If

                ' English branch lists, using the _E counterparts of the Chinese arrays.
                fun.ComboBox2.Items.Clear()
                fun.ComboBox2.Items.AddRange(ParaSet.InputAv_E)

                fun.ComboBox3.Items.Clear()
                fun.ComboBox3.Items.AddRange(ParaSet.Action_E)

                fun.ComboBox4.Items.Clear()
                fun.ComboBox4.Items.AddRange(ParaSet.InputRanage_E)

                ' Captions for the six fields of each function control in English.
                fun.Label1.Text = "Function"
                fun.Label2.Text = "Polarity"
                fun.Label3.Text = "Action"
                fun.Label4.Text = "Arming"
                fun.Label5.Text = "LCD Display"
                fun.Label6.Text = "Delay"
            End If
        Next fun

        ' Window, tab and button captions follow the same three-way language choice as the
        ' per-control texts above.
        If InitValue(1) = 0 Then
            Me.Text = "功能函数"
            ' Each tab caption names the four function numbers it holds, which matches the
            ' grouping of UC_Funs in fours.
            TabPage1.Text = "功能函数1-4"
            TabPage2.Text = "功能函数5-8"
            TabPage3.Text = "功能函数9-12"
            TabPage4.Text = "功能函数13-16"
            TabPage5.Text = "功能函数17-20"
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf InitValue(1) = 3 Then
            ' Traditional Chinese window caption. The button texts that follow use the traditional
            ' forms as well.
            Me.Text = "功能函數"
            TabPage1.Text = "功能函數1-4"
            TabPage2.Text = "功能函數5-8"
            TabPage3.Text = "功能函數9-12"
            TabPage4.Text = "功能函數13-16"
            TabPage5.Text = "功能函數17-20"
            Button1.Text = "確定"
            Button2.Text = "取消"
        Else
            ' English window and tab captions for every InitValue(1) other than 0 or 3.
            Me.Text = "Function"
            TabPage1.Text = "PLC Function 1-4"
            TabPage2.Text = "PLC Function 5-8"
            TabPage3.Text = "PLC Function 9-12"
            TabPage4.Text = "PLC Function 13-16"
            TabPage5.Text = "PLC Function 17-20"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If

        ' Runs last, once every list is populated, so each stored index maps onto an existing
        ' item.
        ReadValue()
    End Sub


    ''' <summary>
    ''' Fills each of the twenty controls from PLC_Function_Data and from the text table. Each
    ''' function uses bytes i*30 to i*30+9 as five 16-bit little-endian values: offsets 0-1 for
    ''' ComboBox1, 2-3 for ComboBox2, 4-5 for ComboBox4, 6-7 for ComboBox3 and 8-9 for TrackBar1.
    ''' Offsets 10 to 29 of each block are not touched by this form.
    ''' </summary>
    Private Sub ReadValue()
        Dim i As Integer = 0
        Dim DataIndex As Integer = 0
        Dim str As String = ""

        ' Covers exactly the twenty controls in UC_Funs. The highest byte read is 19*30+9 = 579.
        For i = 0 To 19
            ' Combines the low byte and the high byte. For i = 2 the block starts at 60, so bytes
            ' 60 = 5 and 61 = 1 give 5 + 1*256 = 261.
            UC_Funs(i).ComboBox1.SelectedIndex = PLC_Function_Data(i * 30) + PLC_Function_Data((i * 30) + 1) * 256
            UC_Funs(i).ComboBox2.SelectedIndex = PLC_Function_Data((i * 30) + 2) + PLC_Function_Data((i * 30) + 3) * 256
            ' ComboBox3 reads offsets 6-7 and ComboBox4 reads offsets 4-5, so control numbering
            ' and byte order differ here. WriteValue uses the same mapping.
            UC_Funs(i).ComboBox3.SelectedIndex = PLC_Function_Data((i * 30) + 6) + PLC_Function_Data((i * 30) + 7) * 256
            UC_Funs(i).ComboBox4.SelectedIndex = PLC_Function_Data((i * 30) + 4) + PLC_Function_Data((i * 30) + 5) * 256
            ' Same two-byte decoding, applied to the slider position instead of a list index.
            UC_Funs(i).TrackBar1.Value = PLC_Function_Data((i * 30) + 8) + PLC_Function_Data((i * 30) + 9) * 256

            ' Fetches this entry's local display text from Config_string_define(279 + i) through
            ' GetStr.
            str = GetStr(CByte(i))
            ' A string that is empty or only whitespace counts as blank. In that case the prompt
            ' text Info(info_Text.输入显示内容) is shown in grey instead.
            If Len(Trim(str)) = 0 Then
                UC_Funs(i).TextBox1.Text = Info(info_Text.输入显示内容)
                ' The grey colour marks the prompt. SetStr recognises that exact prompt text and
                ' stores an empty string instead of the prompt.
                UC_Funs(i).TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                ' Stored text is shown trimmed and in black so that it looks different from the
                ' grey prompt.
                UC_Funs(i).TextBox1.Text = Trim(str)
                UC_Funs(i).TextBox1.ForeColor = Color.Black
            End If

            ' English display text is handled only for EVRILINA, and only when the reported
            ' software version is at least AddEnStrVersion_9000A or a communication error flag is
            ' set. WriteValue tests the same condition. Keep both tests identical so that only
            ' texts loaded here are written back.
            If InitValue(0) = "EVRILINA" Then
                ' When this test fails, TextBox2 is left as the designer set it, and WriteValue
                ' will not save it either.
                If (RealTimeData(RealTime.软件版本号) >= AddEnStrVersion_9000A) Or (ComData_Err Or Com_Err) Then
                    str = ""
                    ' Reads the English text for this entry from Config_string_define(299 + i). No
                    ' grey prompt is used here, so a blank entry simply shows an empty box.
                    str = GetEnStr(CByte(i))
                    UC_Funs(i).TextBox2.Text = Trim(str)
                    UC_Funs(i).TextBox2.ForeColor = Color.Black
                End If
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Maps function index 0..19 to its local display text in Config_string_define, which is entry
    ''' 279 + index. For example, index 5 reads entry 284.
    ''' </summary>
    Private Function GetStr(ByVal index As Byte) As String
        If index = 0 Then
            Return Config_string_define(279)
        ElseIf index = 1 Then
            Return Config_string_define(280)
        ElseIf index = 2 Then
            Return Config_string_define(281)
        ElseIf index = 3 Then
            Return Config_string_define(282)
        ElseIf index = 4 Then
            Return Config_string_define(283)
        ElseIf index = 5 Then
            Return Config_string_define(284)
        ElseIf index = 6 Then
            Return Config_string_define(285)
        ElseIf index = 7 Then
            Return Config_string_define(286)
        ElseIf index = 8 Then
            Return Config_string_define(287)
        ElseIf index = 9 Then
            Return Config_string_define(288)
        ElseIf index = 10 Then
            Return Config_string_define(289)
        ElseIf index = 11 Then
            Return Config_string_define(290)
        ElseIf index = 12 Then
            Return Config_string_define(291)
        ElseIf index = 13 Then
            Return Config_string_define(292)
        ElseIf index = 14 Then
            Return Config_string_define(293)
        ElseIf index = 15 Then
            Return Config_string_define(294)
        ElseIf index = 16 Then
            Return Config_string_define(295)
        ElseIf index = 17 Then
            Return Config_string_define(296)
        ElseIf index = 18 Then
            Return Config_string_define(297)
        ElseIf index = 19 Then
            Return Config_string_define(298)
        End If
        ' Reached only for an index above 19. ReadValue passes only 0 to 19.
        Return ""
    End Function

    ''' <summary>
    ''' English counterpart of GetStr. Index 0..19 reads Config_string_define(299 + index), so index
    ''' 5 reads entry 304. Each entry's English text sits 20 slots after its local text.
    ''' </summary>
    Private Function GetEnStr(ByVal index As Byte) As String
        If index = 0 Then
            Return Config_string_define(299)
        ElseIf index = 1 Then
            Return Config_string_define(300)
        ElseIf index = 2 Then
            Return Config_string_define(301)
        ElseIf index = 3 Then
            Return Config_string_define(302)
        ElseIf index = 4 Then
            Return Config_string_define(303)
        ElseIf index = 5 Then
            Return Config_string_define(304)
        ElseIf index = 6 Then
            Return Config_string_define(305)
        ElseIf index = 7 Then
            Return Config_string_define(306)
        ElseIf index = 8 Then
            Return Config_string_define(307)
        ElseIf index = 9 Then
            Return Config_string_define(308)
        ElseIf index = 10 Then
            Return Config_string_define(309)
        ElseIf index = 11 Then
            Return Config_string_define(310)
        ElseIf index = 12 Then
            Return Config_string_define(311)
        ElseIf index = 13 Then
            Return Config_string_define(312)
        ElseIf index = 14 Then
            Return Config_string_define(313)
        ElseIf index = 15 Then
            Return Config_string_define(314)
        ElseIf index = 16 Then
            Return Config_string_define(315)
        ElseIf index = 17 Then
            Return Config_string_define(316)
        ElseIf index = 18 Then
            Return Config_string_define(317)
        ElseIf index = 19 Then
            Return Config_string_define(318)
        End If
        ' Empty string for any index outside 0..19.
        Return ""
    End Function

    ''' <summary>
    ''' Reverse of ReadValue. It splits each control value into a low byte and a high byte at the
    ''' same offsets, then saves the display texts. It only updates the shared PLC_Function_Data and
    ''' Config_string_define arrays and sends nothing itself.
    ''' </summary>
    Private Sub WriteValue()
        Dim i As Integer = 0
        Dim DataIndex As Integer = 0

        For i = 0 To 19
            ' Low byte from the mask and high byte from the shift. An index of 261 gives 261 And
            ' &HFF = 5 at offset 0 and 261 >> 8 = 1 at offset 1, which is the same pair ReadValue
            ' decodes.
            PLC_Function_Data(i * 30) = CByte(UC_Funs(i).ComboBox1.SelectedIndex And &HFF)
            PLC_Function_Data((i * 30) + 1) = CByte((UC_Funs(i).ComboBox1.SelectedIndex >> 8))

            PLC_Function_Data((i * 30) + 2) = CByte(UC_Funs(i).ComboBox2.SelectedIndex And &HFF)
            PLC_Function_Data((i * 30) + 3) = CByte((UC_Funs(i).ComboBox2.SelectedIndex >> 8))

            ' ComboBox3 goes to offsets 6-7 and ComboBox4 to offsets 4-5, matching the crossed
            ' mapping in ReadValue.
            PLC_Function_Data((i * 30) + 6) = CByte(UC_Funs(i).ComboBox3.SelectedIndex And &HFF)
            PLC_Function_Data((i * 30) + 7) = CByte((UC_Funs(i).ComboBox3.SelectedIndex >> 8))

            PLC_Function_Data((i * 30) + 4) = CByte(UC_Funs(i).ComboBox4.SelectedIndex And &HFF)
            PLC_Function_Data((i * 30) + 5) = CByte((UC_Funs(i).ComboBox4.SelectedIndex >> 8))

            ' Stores the slider position in offsets 8-9 of the block.
            PLC_Function_Data((i * 30) + 8) = CByte(UC_Funs(i).TrackBar1.Value And &HFF)
            PLC_Function_Data((i * 30) + 9) = CByte((UC_Funs(i).TrackBar1.Value >> 8))

            ' The local text is saved for every model, whatever the language or version.
            SetStr(i)


            ' Same condition as in ReadValue, so English texts are written only when they were
            ' loaded into TextBox2.
            If InitValue(0) = "EVRILINA" Then
                If (RealTimeData(RealTime.软件版本号) >= AddEnStrVersion_9000A) Or (ComData_Err Or Com_Err) Then
                    SetENStr(i)
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Copies TextBox1 of entry index into Config_string_define(279 + index). An empty box, or one
    ''' still showing the grey prompt, is stored as "" so that the prompt never becomes real data.
    ''' Non-blank text is stored as typed, without trimming, although ReadValue trims it when shown.
    ''' </summary>
    Private Sub SetStr(ByVal index As Integer)
        If index = 0 Then
            ' The check compares the exact text. A box holding only spaces is not equal to "" and
            ' is stored as entered.
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(279) = ""
            Else
                Config_string_define(279) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 1 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(280) = ""
            Else
                Config_string_define(280) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 2 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(281) = ""
            Else
                Config_string_define(281) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 3 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(282) = ""
            Else
                Config_string_define(282) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 4 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(283) = ""
            Else
                Config_string_define(283) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 5 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(284) = ""
            Else
                Config_string_define(284) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 6 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(285) = ""
            Else
                Config_string_define(285) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 7 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(286) = ""
            Else
                Config_string_define(286) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 8 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(287) = ""
            Else
                Config_string_define(287) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 9 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(288) = ""
            Else
                Config_string_define(288) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 10 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(289) = ""
            Else
                Config_string_define(289) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 11 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(290) = ""
            Else
                Config_string_define(290) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 12 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(291) = ""
            Else
                Config_string_define(291) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 13 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(292) = ""
            Else
                Config_string_define(292) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 14 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(293) = ""
            Else
                Config_string_define(293) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 15 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(294) = ""
            Else
                Config_string_define(294) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 16 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(295) = ""
            Else
                Config_string_define(295) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 17 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(296) = ""
            Else
                Config_string_define(296) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 18 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(297) = ""
            Else
                Config_string_define(297) = UC_Funs(index).TextBox1.Text
            End If
        ElseIf index = 19 Then
            If (UC_Funs(index).TextBox1.Text = "") Or (UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)) Then
                Config_string_define(298) = ""
            Else
                Config_string_define(298) = UC_Funs(index).TextBox1.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies TextBox2 of entry index into Config_string_define(299 + index). Text that is empty or
    ''' equal to info_Text_E(81) is stored as "". Any other text is trimmed before storing, so
    ''' surrounding spaces are not saved, unlike SetStr.
    ''' </summary>
    Private Sub SetENStr(ByVal index As Integer)
        If index = 0 Then
            ' The blank test runs on the untrimmed text, so a box holding only spaces fails both
            ' checks and then trims to "" when stored.
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(299) = ""
            Else
                Config_string_define(299) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 1 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(300) = ""
            Else
                Config_string_define(300) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 2 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(301) = ""
            Else
                Config_string_define(301) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 3 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(302) = ""
            Else
                Config_string_define(302) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 4 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(303) = ""
            Else
                Config_string_define(303) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 5 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(304) = ""
            Else
                Config_string_define(304) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 6 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(305) = ""
            Else
                Config_string_define(305) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 7 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(306) = ""
            Else
                Config_string_define(306) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 8 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(307) = ""
            Else
                Config_string_define(307) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 9 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(308) = ""
            Else
                Config_string_define(308) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 10 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(309) = ""
            Else
                Config_string_define(309) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 11 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(310) = ""
            Else
                Config_string_define(310) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 12 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(311) = ""
            Else
                Config_string_define(311) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 13 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(312) = ""
            Else
                Config_string_define(312) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 14 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(313) = ""
            Else
                Config_string_define(313) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 15 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(314) = ""
            Else
                Config_string_define(314) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 16 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(315) = ""
            Else
                Config_string_define(315) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 17 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(316) = ""
            Else
                Config_string_define(316) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 18 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(317) = ""
            Else
                Config_string_define(317) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        ElseIf index = 19 Then
            If (UC_Funs(index).TextBox2.Text = "") Or (UC_Funs(index).TextBox2.Text = info_Text_E(81)) Then
                Config_string_define(318) = ""
            Else
                Config_string_define(318) = UC_Funs(index).TextBox2.Text.Trim()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves every control into the shared arrays before the form closes. This is the only path
    ''' that commits the edits.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteValue()
        Me.Close()
    End Sub
End Class
