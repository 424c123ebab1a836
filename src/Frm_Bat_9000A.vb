''' <summary>
''' Shows and edits battery voltage settings kept in the shared Define.IndataConfig array, for
''' either the main page (Define.Bat_Frm_Num = 1) or the standby page, whose entries sit in a
''' separate block of the array. ReadValue copies array entries into the editors and check boxes,
''' WriteValue copies them back, and Linguister sets Chinese or English captions from
''' Define.InitValue(1). The form reads values and sets captions on load. Later reads and writes are
''' requested from outside by setting Define.ReadWriteFlag and then toggling Enabled, and closing
''' writes back only after a successful read. Percent editors display their value together with a
''' voltage computed from the rated-voltage editor.
''' </summary>
Public Class Frm_Bat_9000A
    ''' <summary>
    ''' Becomes True once a ReadValue completes and is never reset; until then, closing the form
    ''' writes nothing back.
    ''' </summary>
    Private Value_Loaded As Boolean = False                      '画面值已读取

    Private Sub Frm_Volt_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        '说明：FrmVolt的读配置、写配置
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Cleared in every case, including unknown values, so a later Enabled change without a new
        ' request does nothing.
        Define.ReadWriteFlag = 0  '读或写完后标示清零
    End Sub

    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Skips the write when no read has completed, so controls that were never filled do not
        ' overwrite the array.
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Volt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Linguister changes only captions and texts, so calling it after the read leaves the
        ' loaded values as they are.
        ReadValue()
        Linguister()
    End Sub
    Sub Linguister()
        ' InitValue(1) = 0 picks Chinese captions and any other value picks English; only the
        ' English branch captions CheckBox5 and EditConfig_13.
        If Define.InitValue(1) = 0 Then
            GroupBox3.Text = "供电电源设置"
            EditConfig_1.CName = "电源额定电压"
            EditConfig_2.CName = "充电失败警告阈值"

            GroupBox1.Text = "主用电源设置"
            CheckBox1.Text = "过压警告使能"
            EditConfig_3.CName = "阈值"
            EditConfig_9.CName = "延时"
            CheckBox2.Text = "欠压警告使能"
            EditConfig_4.CName = "阈值"
            EditConfig_10.CName = "延时"
            EditConfig_5.CName = "主用电源返回电压"

            GroupBox2.Text = "备用电源设置"
            CheckBox3.Text = "过压警告使能"
            EditConfig_8.CName = "阈值"
            EditConfig_11.CName = "延时"
            CheckBox4.Text = "欠压警告使能"
            EditConfig_7.CName = "阈值"
            EditConfig_12.CName = "延时"
            EditConfig_6.CName = "备用电源切换电压"
        Else
            GroupBox3.Text = "Plant Power"
            EditConfig_1.CName = "Rated voltage"
            EditConfig_2.CName = "Charge Alt Fail Warn"

            GroupBox1.Text = "Main Battery"
            CheckBox1.Text = "Bat1 Over Volt"
            EditConfig_3.CName = "Setval"
            EditConfig_9.CName = "Delay"
            CheckBox2.Text = "Bat1 Under Volt"
            EditConfig_4.CName = "Setval"
            EditConfig_10.CName = "Delay"
            EditConfig_5.CName = "Used Volt"

            GroupBox2.Text = "Standby Battery"
            CheckBox3.Text = "Bat2 Over Volt"
            EditConfig_8.CName = "Setval"
            EditConfig_11.CName = "Delay"
            CheckBox4.Text = "Bat2 Under Volt"
            EditConfig_7.CName = "Setval"
            EditConfig_12.CName = "Delay"
            EditConfig_6.CName = "Used Volt"

            CheckBox5.Text = "Bat Failure"
            EditConfig_13.CName = "Delay"
        End If
    End Sub
   
    Private Sub ReadValue()
        Try
            '设置测量值 
            If Define.Bat_Frm_Num = 1 Then
                '主电源
                CheckBox1.Visible = True
                ' The main page shows the alarm-enable boxes and their delay editors. The standby
                ' branch hides them and EditConfig_2, leaving the rated voltage and five percent
                ' editors. CheckBox5 and EditConfig_13 keep their visibility on both pages.
                EditConfig_9.Visible = True
                CheckBox2.Visible = True
                EditConfig_10.Visible = True
                CheckBox3.Visible = True
                EditConfig_11.Visible = True
                CheckBox4.Visible = True
                EditConfig_12.Visible = True

                ' Main-page entries come from words 38 to 45 and 79 to 88; each enable flag at an
                ' odd index from 79 to 87 is followed by its delay at the next index.
                EditConfig_1.CValue = Define.IndataConfig(39)
                EditConfig_2.CValue = Define.IndataConfig(38)
                ' A box is checked only when its word is exactly 1, and any other value unchecks
                ' it. A change of Checked raises CheckedChanged, which enables or disables that
                ' box's panel.
                CheckBox1.Checked = IIf(Define.IndataConfig(79) = 1, True, False)
                EditConfig_3.CValue = Define.IndataConfig(40)
                EditConfig_9.CValue = Define.IndataConfig(80)
                CheckBox2.Checked = IIf(Define.IndataConfig(81) = 1, True, False)
                EditConfig_4.CValue = Define.IndataConfig(42)
                EditConfig_10.CValue = Define.IndataConfig(82)
                EditConfig_5.CValue = Define.IndataConfig(45)
                CheckBox3.Checked = IIf(Define.IndataConfig(83) = 1, True, False)
                EditConfig_8.CValue = Define.IndataConfig(41)
                EditConfig_11.CValue = Define.IndataConfig(84)
                CheckBox4.Checked = IIf(Define.IndataConfig(85) = 1, True, False)
                EditConfig_7.CValue = Define.IndataConfig(43)
                EditConfig_12.CValue = Define.IndataConfig(86)
                EditConfig_6.CValue = Define.IndataConfig(44)
                EditConfig_2.Visible = True
                CheckBox5.Checked = IIf(Define.IndataConfig(87) = 1, True, False)
                EditConfig_13.CValue = Define.IndataConfig(88)
            Else
                '备用电源
                CheckBox1.Visible = False
                EditConfig_9.Visible = False
                CheckBox2.Visible = False
                EditConfig_10.Visible = False
                CheckBox3.Visible = False
                EditConfig_11.Visible = False
                CheckBox4.Visible = False
                EditConfig_12.Visible = False

                EditConfig_2.Visible = False

                ' Standby entries sit in 2481 to 2487 and reuse the main page's rated and percent
                ' editors, so WriteValue stores each editor back to the same index it was read
                ' from here.
                EditConfig_1.CValue = Define.IndataConfig(2481)
                EditConfig_3.CValue = Define.IndataConfig(2482)
                EditConfig_4.CValue = Define.IndataConfig(2484)
                EditConfig_5.CValue = Define.IndataConfig(2487)
                EditConfig_8.CValue = Define.IndataConfig(2483)
                EditConfig_7.CValue = Define.IndataConfig(2485)
                EditConfig_6.CValue = Define.IndataConfig(2486)
              
            End If
            ' Reached only when every assignment above succeeded.
            Value_Loaded = True
        Catch ex As Exception
            ' For these two InitValue(0) names, a read failure on the standby page loads defaults
            ' into the standby block and reads again. The rated value 240 is 24.0 V in tenths, and
            ' the rest are percent of it. The main page reads no standby word, so it reports the error.
            If (Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS") And Define.Bat_Frm_Num <> 1 Then
                '读取数据错误，配置默认值
                Define.IndataConfig(2481) = 240
                Define.IndataConfig(2482) = 125
                Define.IndataConfig(2484) = 80
                Define.IndataConfig(2487) = 100

                Define.IndataConfig(2483) = 125

                Define.IndataConfig(2485) = 80
                Define.IndataConfig(2486) = 80
                ' The standby page reads only the entries just filled, so the retry succeeds.
                ReadValue()
            Else
                ' For other InitValue(0) names, or on the main page, the error is only shown.
                ' Value_Loaded keeps its previous value, so after a failed first read, closing
                ' writes nothing.
                MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
            End If
        End Try
       
    End Sub
    ''' <summary>
    ''' Public so that other code can request a write directly; it is also reached through the
    ''' EnabledChanged handler on flag 2 and on close.
    ''' </summary>
    Public Sub WriteValue()
        Try
            '设置测量值
            If Define.Bat_Frm_Num = 1 Then
                '主电源
                Define.IndataConfig(39) = CUShort(EditConfig_1.CValue)
                Define.IndataConfig(38) = CUShort(EditConfig_2.CValue)
                ' Check boxes are stored as 1 or 0, matching the test for exactly 1 in ReadValue.
                Define.IndataConfig(79) = IIf(CheckBox1.Checked, 1, 0)
                Define.IndataConfig(40) = CUShort(EditConfig_3.CValue)
                Define.IndataConfig(80) = CUShort(EditConfig_9.CValue)
                Define.IndataConfig(81) = IIf(CheckBox2.Checked, 1, 0)
                Define.IndataConfig(42) = CUShort(EditConfig_4.CValue)
                Define.IndataConfig(82) = CUShort(EditConfig_10.CValue)
                Define.IndataConfig(45) = CUShort(EditConfig_5.CValue)
                Define.IndataConfig(83) = IIf(CheckBox3.Checked, 1, 0)
                Define.IndataConfig(41) = CUShort(EditConfig_8.CValue)
                Define.IndataConfig(84) = CUShort(EditConfig_11.CValue)
                Define.IndataConfig(85) = IIf(CheckBox4.Checked, 1, 0)
                Define.IndataConfig(43) = CUShort(EditConfig_7.CValue)
                Define.IndataConfig(86) = CUShort(EditConfig_12.CValue)
                Define.IndataConfig(44) = CUShort(EditConfig_6.CValue)

                Define.IndataConfig(87) = IIf(CheckBox5.Checked, 1, 0)
                Define.IndataConfig(88) = CUShort(EditConfig_13.CValue)
            Else
                '备用电源
                Define.IndataConfig(2481) = CUShort(EditConfig_1.CValue)
                Define.IndataConfig(2482) = CUShort(EditConfig_3.CValue)
                Define.IndataConfig(2484) = CUShort(EditConfig_4.CValue)
                Define.IndataConfig(2487) = CUShort(EditConfig_5.CValue)
                Define.IndataConfig(2483) = CUShort(EditConfig_8.CValue)
                Define.IndataConfig(2485) = CUShort(EditConfig_7.CValue)
                Define.IndataConfig(2486) = CUShort(EditConfig_6.CValue)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
   
    ''' <summary>
    ''' Handles value changes of the rated-voltage editor and the six percent editors, and rebuilds
    ''' their display text as a percent followed by a voltage.
    ''' </summary>
    Private Sub TrackBarNum_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_5.CValueChange, EditConfig_6.CValueChange, EditConfig_7.CValueChange, EditConfig_8.CValueChange
        '更新当前显示
        Dim c As EditConfig_ = CType(sender, EditConfig_)
        Select Case EditConfig_1.Name
            Case "EditConfig_1"
                ' Each view shows the percent followed by rated value times percent divided by
                ' 1000. With rated 240 and threshold 125, 240 * 125 / 1000 = 30, shown as
                ' "125%(30.0V)". Val returns 0 for non-numeric rated text, which gives 0.0V.
                EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_3.CValue / 1000, "0.0") & "V)"
                EditConfig_4.CView = EditConfig_4.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_4.CValue / 1000, "0.0") & "V)"
                EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_5.CValue / 1000, "0.0") & "V)"

                EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_8.CValue / 1000, "0.0") & "V)"
                EditConfig_7.CView = EditConfig_7.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_7.CValue / 1000, "0.0") & "V)"
                EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_6.CValue / 1000, "0.0") & "V)"
            Case "EditConfig_3"
                ' The single-editor cases redo only that editor's view, using the same formula as
                ' above.
                EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_3.CValue / 1000, "0.0") & "V)"
            Case "EditConfig_4"
                EditConfig_4.CView = EditConfig_4.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_4.CValue / 1000, "0.0") & "V)"
            Case "EditConfig_5"
                EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_5.CValue / 1000, "0.0") & "V)"
            Case "EditConfig_8"
                EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_8.CValue / 1000, "0.0") & "V)"
            Case "EditConfig_7"
                EditConfig_7.CView = EditConfig_7.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_7.CValue / 1000, "0.0") & "V)"
            Case "EditConfig_6"
                EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format(Val(EditConfig_1.CValue) * EditConfig_6.CValue / 1000, "0.0") & "V)"
            Case Else
        End Select
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each enable box switches its own panel of settings; CheckBox5 has no such handler.
        Panel7.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel1.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

End Class
