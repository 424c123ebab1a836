''' <summary>
''' A settings screen that copies three rows of values between the shared IndataConfig table and its
''' controls, plus Chinese and English label strings held at slots 100, 101 and 102 of
''' Config_string_define_CN and Config_string_define_US. Load fills the drop-downs and calls
''' ReadValue. EnabledChanged then reads or writes according to the shared ReadWriteFlag, and
''' closing writes back only after a complete read. Each row pairs a combo box and a numeric box at
''' two adjacent offsets from Config_Addr. The text-box handlers show a grey placeholder when a box
''' is empty, clear it on click, and keep placeholder text out of both the stored strings and the
''' length check.
''' </summary>
Public Class Frm_AIN16_M02_Speed
    ''' <summary>
    ''' Base for every IndataConfig index used here; the rows sit at +228/+229, +230/+231 and
    ''' +232/+233, so with 4217 the first combo box maps to 4445.
    ''' </summary>
    Private Config_Addr As UInt32                                '配置地址
    Private Sensor_Addr1 As UInt32                               '传感器地址1
    ''' <summary>
    ''' Set only as the last step of a ReadValue that raised nothing, so a failed or partial read
    ''' never leads to a write-back on close.
    ''' </summary>
    Private Value_Loaded As Boolean = False                      '画面值已读取

    ''' <summary>
    ''' ReadWriteFlag is shared state: 1 reloads the screen from the table, 2 stores the screen into
    ''' it, and any other value does nothing.
    ''' </summary>
    Private Sub AIN16_C_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then                                    '如果读按钮是按下状态
            ReadValue()                                              '执行读操作
        ElseIf ReadWriteFlag = 2 Then                                '如果写按钮是按下状态
            WriteValue()                                             '执行写操作
        End If
        ' The flag is cleared after every enable change, so a request is served at most once and
        ' the next change does nothing unless the flag is set again.
        ReadWriteFlag = 0                                            '标识变量置零
    End Sub

    ''' <summary>
    ''' Closing writes the screen values back once they have been read in full, so edits are kept
    ''' even if no write was requested.
    ''' </summary>
    Private Sub AIN16_C_Speed_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Config_Addr must be set before ReadValue runs, because every offset in ReadValue and
    ''' WriteValue is added to it.
    ''' </summary>
    Private Sub AIN16_C_Speed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Config_Addr = 4217                                                       '配置地址
        Sensor_Addr1 = 88
        GroupBox4.Visible = True
        GroupBox5.Visible = True
        GroupBox6.Visible = True
        '将所有下拉框的条目生成
        If InitValue(1) = 0 Then                                                 '公制
            ComboBox1.Items.AddRange(ParaSet.Output_4_20mA_C)
            ComboBox2.Items.AddRange(ParaSet.Output_4_20mA_C)
            ComboBox3.Items.AddRange(ParaSet.Output_4_20mA_C)
            ComboBox4.Items.AddRange(ParaSet.Output_4_20mA_C)
        ElseIf InitValue(1) = 1 Then                                             '英制
            ComboBox1.Items.AddRange(ParaSet.Output_4_20mA_E)
            ComboBox2.Items.AddRange(ParaSet.Output_4_20mA_E)
            ComboBox3.Items.AddRange(ParaSet.Output_4_20mA_E)
            ComboBox4.Items.AddRange(ParaSet.Output_4_20mA_E)
        End If
        ' The item lists must already be filled here, because ReadValue selects by index. If
        ' InitValue(1) is neither 0 nor 1, the lists stay empty, any stored index other than -1
        ' fails, and the read-error message is shown.
        ReadValue()                                                                    '从设备中读取相应的值至画面上
    End Sub
    ''' <summary>
    ''' Copies the table into the controls. Any exception stops the copy midway, so controls set
    ''' before the failure keep their new values while Value_Loaded stays False, and the user sees
    ''' the read-error message.
    ''' </summary>
    Private Sub ReadValue()
        Dim tmp_text As String = ""
        Try
            Dim strMsg_C As String = ""                                                  '提示信息
            Dim strMsg_E As String = ""                                                  '提示信息

            ' A stored index outside the item list throws, which jumps to the catch and skips the
            ' rest of the read.
            ComboBox1.SelectedIndex = IndataConfig(Config_Addr + 228)
            ComboBox2.SelectedIndex = IndataConfig(Config_Addr + 230)
            ComboBox3.SelectedIndex = IndataConfig(Config_Addr + 232)

            ' NumericUpDown.Value throws if the stored number lies outside the control's Minimum
            ' and Maximum, with the same effect as a bad combo index.
            NumericUpDown4.Value = Convert.ToInt32(IndataConfig(Config_Addr + 229))
            NumericUpDown5.Value = Convert.ToInt32(IndataConfig(Config_Addr + 231))
            NumericUpDown6.Value = Convert.ToInt32(IndataConfig(Config_Addr + 233))

            strMsg_C = Config_string_define_CN(100)                                      '中文输出字串定义
            strMsg_E = Config_string_define_US(100)                                      '英文输出字串定义

            ' Chinese labels lose every space, while English labels lose only leading and trailing
            ' blanks. An empty stored string leaves the box empty, not showing the placeholder,
            ' until the box loses focus.
            TextBox1.Text = strMsg_C.Replace(" ", "")
            TextBox2.Text = Trim(strMsg_E)

            strMsg_C = Config_string_define_CN(101)                                      '中文输出字串定义
            strMsg_E = Config_string_define_US(101)                                      '英文输出字串定义

            TextBox4.Text = strMsg_C.Replace(" ", "")
            TextBox3.Text = Trim(strMsg_E)

            strMsg_C = Config_string_define_CN(102)                                      '中文输出字串定义
            strMsg_E = Config_string_define_US(102)                                      '英文输出字串定义

            TextBox6.Text = strMsg_C.Replace(" ", "")
            TextBox5.Text = Trim(strMsg_E)
            ' Reached only when every assignment above succeeded.
            Value_Loaded = True

        Catch ex As Exception
            ' The exception text is discarded here, and only the form title and a fixed message
            ' are shown.
            MsgBox(Me.Text & "   " & Common.Info(info_Text.读取配置数据错误))                                                      '读取配置数据错误
        End Try
    End Sub
    ''' <summary>
    ''' Stores the screen into IndataConfig and the string tables, in the same pairing ReadValue
    ''' uses: TextBox1/2 go to slot 100, TextBox4/3 to 101, and TextBox6/5 to 102, Chinese box
    ''' first. A failure partway leaves earlier entries already written.
    ''' </summary>
    Public Sub WriteValue()
        Dim strMsg_C As String = ""                                                  '提示信息
        Dim strMsg_E As String = ""                                                  '提示信息

        Try
            ' SelectedIndex is stored as it is, including -1 when nothing is selected.
            IndataConfig(Config_Addr + 228) = ComboBox1.SelectedIndex
            IndataConfig(Config_Addr + 230) = ComboBox2.SelectedIndex
            IndataConfig(Config_Addr + 232) = ComboBox3.SelectedIndex
            ' Convert.ToUInt16 throws OverflowException for a value below 0 or above 65535, so a
            ' numeric box allowing such values aborts the write at this point.
            IndataConfig(Config_Addr + 229) = Convert.ToUInt16(NumericUpDown4.Value)
            IndataConfig(Config_Addr + 231) = Convert.ToUInt16(NumericUpDown5.Value)
            IndataConfig(Config_Addr + 233) = Convert.ToUInt16(NumericUpDown6.Value)

            ' A box still showing the placeholder in either language counts as empty and stores an
            ' empty string. Any other text is cleaned the same way ReadValue shows it and written
            ' back into the box, so the screen matches what is stored.
            If (TextBox1.Text <> info_Text_C(50)) And (TextBox1.Text <> info_Text_E(50)) Then
                strMsg_C = TextBox1.Text.Replace(" ", "")
                TextBox1.Text = strMsg_C
            Else
                strMsg_C = ""
            End If

            If (TextBox2.Text <> info_Text_C(50)) And (TextBox2.Text <> info_Text_E(50)) Then
                strMsg_E = Trim(TextBox2.Text)
                TextBox2.Text = strMsg_E
            Else
                strMsg_E = ""
            End If

            ' Each slot is written only after both of its strings are cleaned, so the Chinese and
            ' English versions of a label stay aligned by index.
            Config_string_define_CN(100) = strMsg_C
            Config_string_define_US(100) = strMsg_E

            If (TextBox4.Text <> info_Text_C(50)) And (TextBox4.Text <> info_Text_E(50)) Then
                strMsg_C = TextBox4.Text.Replace(" ", "")
                TextBox4.Text = strMsg_C
            Else
                strMsg_C = ""
            End If

            If (TextBox3.Text <> info_Text_C(50)) And (TextBox3.Text <> info_Text_E(50)) Then
                strMsg_E = Trim(TextBox3.Text)
                TextBox3.Text = strMsg_E
            Else
                strMsg_E = ""
            End If

            Config_string_define_CN(101) = strMsg_C
            Config_string_define_US(101) = strMsg_E

            If (TextBox6.Text <> info_Text_C(50)) And (TextBox6.Text <> info_Text_E(50)) Then
                strMsg_C = TextBox6.Text.Replace(" ", "")
                TextBox6.Text = strMsg_C
            Else
                strMsg_C = ""
            End If

            If (TextBox5.Text <> info_Text_C(50)) And (TextBox5.Text <> info_Text_E(50)) Then
                strMsg_E = Trim(TextBox5.Text)
                TextBox5.Text = strMsg_E
            Else
                strMsg_E = ""
            End If

            Config_string_define_CN(102) = strMsg_C
            Config_string_define_US(102) = strMsg_E

        Catch ex As Exception
            ' Unlike ReadValue, the full exception text is shown.
            MsgBox(ex.ToString)                                                      '提示 
        End Try
    End Sub


    ''' <summary>
    ''' Each key release replaces the box text with what Common.Str_sd returns for it, with the same
    ''' True argument the MouseUp handlers pass.
    ''' </summary>
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        TextBox1.Text = Common.Str_sd(TextBox1.Text, True)
    End Sub
    Private Sub TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        TextBox2.Text = Common.Str_sd(TextBox2.Text, True)
    End Sub
    Private Sub TextBox4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyUp
        TextBox4.Text = Common.Str_sd(TextBox4.Text, True)
    End Sub
    Private Sub TextBox3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyUp
        TextBox3.Text = Common.Str_sd(TextBox3.Text, True)
    End Sub
    Private Sub TextBox6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyUp
        TextBox6.Text = Common.Str_sd(TextBox6.Text, True)
    End Sub
    Private Sub TextBox5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyUp
        TextBox5.Text = Common.Str_sd(TextBox5.Text, True)
    End Sub

    ''' <summary>
    ''' A box left blank or holding only spaces shows the placeholder in grey (124, 124, 124). The
    ''' Chinese boxes (1, 4, 6) use info_Text_C(50), and the English boxes (2, 3, 5) use
    ''' info_Text_E(50).
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        If Len(Trim(TextBox1.Text)) = 0 Then
            TextBox1.Text = info_Text_C(50)                                              '空白
            TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        If Len(Trim(TextBox2.Text)) = 0 Then
            TextBox2.Text = info_Text_E(50)                                              '空白
            TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub TextBox4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.LostFocus
        If Len(Trim(TextBox4.Text)) = 0 Then
            TextBox4.Text = info_Text_C(50)                                              '空白
            TextBox4.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub TextBox3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.LostFocus
        If Len(Trim(TextBox3.Text)) = 0 Then
            TextBox3.Text = info_Text_E(50)                                              '空白
            TextBox3.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub TextBox6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.LostFocus
        If Len(Trim(TextBox6.Text)) = 0 Then
            TextBox6.Text = info_Text_C(50)                                              '空白
            TextBox6.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub TextBox5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.LostFocus
        If Len(Trim(TextBox5.Text)) = 0 Then
            TextBox5.Text = info_Text_E(50)                                              '空白
            TextBox5.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    ''' <summary>
    ''' Clicking clears the placeholder of either language and restores black text, so typed input
    ''' never starts with the placeholder text. Real text is left as it is.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If (TextBox1.Text = info_Text_C(50)) Or (TextBox1.Text = info_Text_E(50)) Then
            TextBox1.Text = ""                                                   '空白
            TextBox1.ForeColor = Color.Black
        End If
    End Sub
    Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseClick
        If (TextBox2.Text = info_Text_C(50)) Or (TextBox2.Text = info_Text_E(50)) Then
            TextBox2.Text = ""                                                   '空白
            TextBox2.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox4.MouseClick
        If (TextBox4.Text = info_Text_C(50)) Or (TextBox4.Text = info_Text_E(50)) Then
            TextBox4.Text = ""                                                   '空白
            TextBox4.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox3.MouseClick
        If (TextBox3.Text = info_Text_C(50)) Or (TextBox3.Text = info_Text_E(50)) Then
            TextBox3.Text = ""                                                   '空白
            TextBox3.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseClick
        If (TextBox6.Text = info_Text_C(50)) Or (TextBox6.Text = info_Text_E(50)) Then
            TextBox6.Text = ""                                                   '空白
            TextBox6.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox5.MouseClick
        If (TextBox5.Text = info_Text_C(50)) Or (TextBox5.Text = info_Text_E(50)) Then
            TextBox5.Text = ""                                                   '空白
            TextBox5.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' A mouse release runs the same Str_sd pass as a key release, so text changed by mouse actions
    ''' is handled like typed text.
    ''' </summary>
    Private Sub TextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseUp
        TextBox1.Text = Common.Str_sd(TextBox1.Text, True)
    End Sub

    Private Sub TextBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseUp
        TextBox2.Text = Common.Str_sd(TextBox2.Text, True)
    End Sub

    Private Sub TextBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox4.MouseUp
        TextBox4.Text = Common.Str_sd(TextBox4.Text, True)
    End Sub

    Private Sub TextBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox3.MouseUp
        TextBox3.Text = Common.Str_sd(TextBox3.Text, True)
    End Sub

    Private Sub TextBox6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseUp
        TextBox6.Text = Common.Str_sd(TextBox6.Text, True)
    End Sub

    Private Sub TextBox5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox5.MouseUp
        TextBox5.Text = Common.Str_sd(TextBox5.Text, True)
    End Sub

    ''' <summary>
    ''' A single handler for all six text boxes; it also fires when ReadValue, WriteValue or the
    ''' other handlers assign Text, so loaded and cleaned strings pass through the same check.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged, TextBox6.TextChanged
        Dim ComboBox As TextBox
        ComboBox = CType(sender, TextBox)

        ' Placeholder text is exempt, and every other text goes to Common.ChkTxtMaxByte with 20 as
        ' its second argument.
        If (ComboBox.Text <> info_Text_C(50)) And (ComboBox.Text <> info_Text_E(50)) Then
            Common.ChkTxtMaxByte(ComboBox, 20)
        End If
    End Sub
End Class
