' Handles the input-port settings form: eight selector combo boxes each save their selection into
' Define.IndataConfig and show or hide their group's detail controls. Each selection is also
' stored in the shared selectindex array, at a slot worked out from Define.Input_Frm_Num and the
' group number. JC_ITEM compares every new choice against that array and rejects duplicates, using
' each combo's Tag as the value to roll back to. The detail name combo boxes show a grey
' placeholder while empty and clear it on click. InPortZK gathers the new non-ASCII characters in
' a combo's text into the Define character buffers.
Imports System.Windows.Forms

Partial Class Frm_Input
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Labels in each group's detail set, switched on and off together by
  ''' ComboBoxNum_SelectedIndexChanged; Label33 to Label48 are switched only when
  ''' Define.InitValue(0) is one of the two checked strings.
  ''' </summary>
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents Label30 As System.Windows.Forms.Label
  Friend WithEvents Label31 As System.Windows.Forms.Label
  Friend WithEvents Label48 As System.Windows.Forms.Label
  Friend WithEvents Label41 As System.Windows.Forms.Label
  Friend WithEvents Label42 As System.Windows.Forms.Label
  Friend WithEvents Label35 As System.Windows.Forms.Label
  Friend WithEvents Label47 As System.Windows.Forms.Label
  Friend WithEvents Label40 As System.Windows.Forms.Label
  Friend WithEvents Label46 As System.Windows.Forms.Label
  Friend WithEvents Label39 As System.Windows.Forms.Label
  Friend WithEvents Label45 As System.Windows.Forms.Label
  Friend WithEvents Label38 As System.Windows.Forms.Label
  Friend WithEvents Label44 As System.Windows.Forms.Label
  Friend WithEvents Label37 As System.Windows.Forms.Label
  Friend WithEvents Label43 As System.Windows.Forms.Label
  Friend WithEvents Label36 As System.Windows.Forms.Label
  Friend WithEvents Label34 As System.Windows.Forms.Label
  Friend WithEvents Label33 As System.Windows.Forms.Label

#Region "变量初始化"
  ''' <summary>
  ''' One slot per input holding its last recorded selection index, read by JC_ITEM; slots 0-17 are
  ''' the plain inputs, 18-33 DIN16_1 and 34 onward DIN16_2, following how JC_ITEM numbers them. It
  ''' must be allocated before any selector fires, because For Each over an unallocated array
  ''' throws.
  ''' </summary>
  Private selectindex() As UInteger

#End Region

#Region "控件事件"
  ''' <summary>
  ''' The group number i is set in each Case and is also used after the Select, both for the
  ''' IndataConfig slot and for the selectindex slot. Each group owns six IndataConfig entries
  ''' starting at Add_Start, and this handler writes only the first of them.
  ''' </summary>
  Private Sub ComboBoxNum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged, ComboBox32.SelectedIndexChanged, ComboBox7.SelectedIndexChanged, ComboBox12.SelectedIndexChanged, ComboBox17.SelectedIndexChanged, ComboBox22.SelectedIndexChanged, ComboBox27.SelectedIndexChanged, ComboBox37.SelectedIndexChanged
    Dim ComboBoxNum As ComboBox = CType(sender, ComboBox)
    Dim i As Byte
    Select Case ComboBoxNum.Name
      '第1组
      Case "ComboBox2"
        ' The detail controls of a group are shown only when index 1 is selected; every other
        ' index, including -1 for no selection, hides them.
        i = 0
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox2.SelectedIndex <> 1 Then
          Label1.Visible = False
          Label19.Visible = False
          TrackBar1.Visible = False
          ComboBox1.Visible = False
          ComboBox4.Visible = False
          ComboBox5.Visible = False
          Label18.Visible = False
        Else
          Label1.Visible = True
          Label19.Visible = True
          TrackBar1.Visible = True
          ComboBox1.Visible = True
          ComboBox4.Visible = True
          ComboBox5.Visible = True
          Label18.Visible = True
        End If
        ' For the two checked model strings, the extra combo and its two labels copy the
        ' visibility just given to the group's main detail combo, so they must be set after the If
        ' block above.
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox41.Visible = ComboBox1.Visible
          Label33.Visible = ComboBox1.Visible
          Label34.Visible = ComboBox1.Visible
        End If
        '第2组
      Case "ComboBox7"
        i = 2
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox7.SelectedIndex <> 1 Then
          Label2.Visible = False
          Label3.Visible = False
          TrackBar2.Visible = False
          ComboBox6.Visible = False
          ComboBox9.Visible = False
          ComboBox10.Visible = False
          Label20.Visible = False
        Else
          Label2.Visible = True
          Label3.Visible = True
          TrackBar2.Visible = True
          ComboBox6.Visible = True
          ComboBox9.Visible = True
          ComboBox10.Visible = True
          Label20.Visible = True
        End If
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox43.Visible = ComboBox6.Visible
          Label36.Visible = ComboBox6.Visible
          Label43.Visible = ComboBox6.Visible
        End If
        '第3组
      Case "ComboBox12"
        i = 3
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox12.SelectedIndex <> 1 Then
          Label4.Visible = False
          Label5.Visible = False
          TrackBar3.Visible = False
          ComboBox11.Visible = False
          ComboBox14.Visible = False
          ComboBox15.Visible = False
          Label21.Visible = False
        Else
          Label4.Visible = True
          Label5.Visible = True
          TrackBar3.Visible = True
          ComboBox11.Visible = True
          ComboBox14.Visible = True
          ComboBox15.Visible = True
          Label21.Visible = True
        End If
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox44.Visible = ComboBox11.Visible
          Label37.Visible = ComboBox11.Visible
          Label44.Visible = ComboBox11.Visible
        End If
        '第4组
      Case "ComboBox17"
        i = 4
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox17.SelectedIndex <> 1 Then
          Label6.Visible = False
          Label7.Visible = False
          TrackBar4.Visible = False
          ComboBox16.Visible = False
          ComboBox19.Visible = False
          ComboBox20.Visible = False
          Label22.Visible = False
        Else
          Label6.Visible = True
          Label7.Visible = True
          TrackBar4.Visible = True
          ComboBox16.Visible = True
          ComboBox19.Visible = True
          ComboBox20.Visible = True
          Label22.Visible = True
        End If
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox45.Visible = ComboBox16.Visible
          Label38.Visible = ComboBox16.Visible
          Label45.Visible = ComboBox16.Visible
        End If
        '第5组
      Case "ComboBox22"
        i = 5
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox22.SelectedIndex <> 1 Then
          Label8.Visible = False
          Label9.Visible = False
          TrackBar5.Visible = False
          ComboBox21.Visible = False
          ComboBox24.Visible = False
          ComboBox25.Visible = False
          Label23.Visible = False
        Else
          Label8.Visible = True
          Label9.Visible = True
          TrackBar5.Visible = True
          ComboBox21.Visible = True
          ComboBox24.Visible = True
          ComboBox25.Visible = True
          Label23.Visible = True
        End If
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox46.Visible = ComboBox21.Visible
          Label39.Visible = ComboBox21.Visible
          Label46.Visible = ComboBox21.Visible
        End If
        '第6组
      Case "ComboBox27"
        i = 6
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox27.SelectedIndex <> 1 Then
          Label10.Visible = False
          Label11.Visible = False
          TrackBar6.Visible = False
          ComboBox26.Visible = False
          ComboBox29.Visible = False
          ComboBox30.Visible = False
          Label24.Visible = False
        Else
          Label10.Visible = True
          Label11.Visible = True
          TrackBar6.Visible = True
          ComboBox26.Visible = True
          ComboBox29.Visible = True
          ComboBox30.Visible = True
          Label24.Visible = True
        End If
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox47.Visible = ComboBox26.Visible
          Label40.Visible = ComboBox26.Visible
          Label47.Visible = ComboBox26.Visible
        End If
        '第7组
      Case "ComboBox32"
        ' Even though it sits seventh here, ComboBox32 uses group slot 1, so its IndataConfig
        ' entry is at Add_Start + 6 and it comes before ComboBox7 (slot 2).
        i = 1
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox32.SelectedIndex <> 1 Then
          Label25.Visible = False
          Label27.Visible = False
          TrackBar7.Visible = False
          ComboBox31.Visible = False
          ComboBox34.Visible = False
          ComboBox35.Visible = False
          Label26.Visible = False
        Else
          Label25.Visible = True
          Label27.Visible = True
          TrackBar7.Visible = True
          ComboBox31.Visible = True
          ComboBox34.Visible = True
          ComboBox35.Visible = True
          Label26.Visible = True
        End If
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox42.Visible = ComboBox31.Visible
          Label35.Visible = ComboBox31.Visible
          Label42.Visible = ComboBox31.Visible
        End If
        '第8组
      Case "ComboBox37"
        i = 7
        Define.IndataConfig(Add_Start + 6 * i + 0) = ComboBoxNum.SelectedIndex '记录值
        If ComboBox37.SelectedIndex <> 1 Then
          Label30.Visible = False
          Label32.Visible = False
          TrackBar8.Visible = False
          ComboBox36.Visible = False
          ComboBox40.Visible = False
          ComboBox39.Visible = False
          Label31.Visible = False
        Else
          Label30.Visible = True
          Label32.Visible = True
          TrackBar8.Visible = True
          ComboBox36.Visible = True
          ComboBox40.Visible = True
          ComboBox39.Visible = True
          Label31.Visible = True
        End If
        If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
          ComboBox48.Visible = ComboBox36.Visible
          Label41.Visible = ComboBox36.Visible
          Label48.Visible = ComboBox36.Visible
        End If
    End Select

    '******************改变索引先注释说明*************************
    If Define.Input_Frm_Num = 1 Or Define.Input_Frm_Num = 9 Or Define.Input_Frm_Num = 17 Then
      ' The check must run before the new value is recorded, or JC_ITEM would find the input's own
      ' new value. Example: Input_Frm_Num 9 with ComboBox12 (i = 3) gives slot 9 - 1 + 3 = 11. If
      ' JC_ITEM rolls the combo back, setting SelectedIndex raises this handler again, which
      ' rewrites IndataConfig with the restored index, so the line below records the restored
      ' value.
      Call JC_ITEM(ComboBoxNum, Define.Input_Frm_Num - 1 + i) '检查是否重复 
      selectindex(Define.Input_Frm_Num - 1 + i) = Define.IndataConfig(Add_Start + 6 * i + 0) '记录有重复值时索引
    ElseIf Define.Input_Frm_Num = 21 Or Define.Input_Frm_Num = 29 Then
      '描述：DIN16_1[1-8]B
      Call JC_ITEM(ComboBoxNum, Define.Input_Frm_Num - 21 + 18 + i)
      ' DIN16_1 inputs start at slot 18; for example Input_Frm_Num 29 with ComboBox7 (i = 2) gives
      ' 29 - 21 + 18 + 2 = 28.
      selectindex(Define.Input_Frm_Num - 21 + 18 + i) = Define.IndataConfig(Add_Start + 6 * i + 0)
    ElseIf Define.Input_Frm_Num = 41 Or Define.Input_Frm_Num = 49 Then
      ' DIN16_2 inputs start at slot 34; for example Input_Frm_Num 49 with ComboBox37 (i = 7)
      ' gives 49 - 41 + 34 + 7 = 49.
      Call JC_ITEM(ComboBoxNum, Define.Input_Frm_Num - 41 + 34 + i)
      selectindex(Define.Input_Frm_Num - 41 + 34 + i) = Define.IndataConfig(Add_Start + 6 * i + 0)
    End If
    '*********************************************************
    ComboBoxNum.Tag = ComboBoxNum.SelectedIndex '记录上一个选择值
  End Sub
  ''' <summary>
  ''' Blank text and the placeholder text add nothing. Otherwise each character with code 247 or
  ''' above that is not already in StrWord, OtherStrWord or LabelStrWord is added once to
  ''' LabelStrWord. Its code also goes into LabelStrWordUcode, and ByteNum, Wi and WriteChinese are
  ''' updated.
  ''' </summary>
  Private Sub InPortZK(ByVal ComBox As ComboBox)
    Dim NoSelected As String = "", al As Integer, c As String
    If Len(Trim(ComBox.Text)) = 0 Then Exit Sub
    ' The placeholder is taken from the Chinese table when Define.InitValue(1) is 0 and from the
    ' English table otherwise.
    NoSelected = IIf(CDbl(Define.InitValue(1)) = 0, info_Text_C(47), info_Text_E(47)) 'V1.4.39 英文模式兼容
    If ComBox.Text <> NoSelected Then
      For al = 1 To Len(ComBox.Text)
        c = Mid(ComBox.Text, al, 1) '将字符串中的某个字符取出来赋予Chr
        '判断是否是汉字
        If AscW(c) < 0 Or AscW(c) >= 128 Then
          ' Codes 128 through 246 fall into this empty branch and are skipped, so only codes 247
          ' and above go on to the collection step.
          If AscW(c) = 128 Or AscW(c) < 247 Then
          Else
            '汉字
            If InStr(Define.StrWord, c, CompareMethod.Text) = 0 And InStr(Define.OtherStrWord, c, CompareMethod.Text) = 0 And InStr(Define.LabelStrWord, c, CompareMethod.Text) = 0 Then
              Define.LabelStrWord = Define.LabelStrWord + c
              ' Adding 65536 makes Hex return five digits, and taking digits 2-5 keeps the leading
              ' zeros: code &HF8 gives "100F8", from which "00F8" is taken, and &H4E2D gives
              ' "4E2D".
              Define.LabelStrWordUcode += Mid(Hex(AscW(c) + 65536), 2, 4)
              Define.ByteNum += WriteWordAndStr.GetZiku(c)
              Define.Wi += 1
              Define.WriteChinese = True
            End If
          End If
        End If
      Next
    End If
  End Sub
#End Region

#Region "子函数"
  '检查相同索引**********************************************end
  Private Sub JC_ITEM(ByRef ComBox1 As ComboBox, ByVal Num_copy As Byte)
    ' Selang1 is the position of the selectindex slot being checked, and ComBox1's own slot is
    ' Num_copy. The loop stops at the first other slot holding the same index.
    Dim Selang1 As Byte = 0 '对应主数组
    Dim ListData As Byte '对应子数组的值  0-1  1-2......
    Dim value_you As UInteger
    For Each value_you In selectindex
      If ComBox1.SelectedIndex = value_you And Num_copy <> Selang1 Then '遍历优化索引并检查和之前控件的值索引是否相同
        ' Indices 0 and 1 may be repeated across inputs; only choices of 2 and above count as
        ' duplicates.
        If ComBox1.SelectedIndex > 1 Then
          If Selang1 < 18 Then
            ' Positions become port numbers for the message: below 18 the number is position + 1,
            ' 18-33 is position - 17, and above that it is position - 33. For example, a match at
            ' position 20 reports DIN16_1 input 3.
            ListData = Selang1 + 1 '输出的索引值
            MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & ListData, MsgBoxStyle.Exclamation, Info(info_Text.警告)) 'V1.4.51 设置同一控件重复时提示
          ElseIf Selang1 < 34 Then
            ListData = Selang1 - 17
            MsgBox(Info(info_Text.同样的设置已经存在DIN16_1输入口) & " " & ListData, MsgBoxStyle.Exclamation, Info(info_Text.警告)) 'V1.4.8
          Else
            ListData = Selang1 - 33
            MsgBox(Info(info_Text.同样的设置已经存在DIN16_2输入口) & " " & ListData, MsgBoxStyle.Exclamation, Info(info_Text.警告)) 'V1.4.8
          End If
          ' CInt of an empty Tag gives 0. This assignment raises SelectedIndexChanged again for
          ' the restored value.
          ComBox1.SelectedIndex = CInt(ComBox1.Tag) '比较重复并返回之前值
          Exit Sub '检查是否输入相同优化完就退出
        End If
      End If
      Selang1 = Selang1 + 1
    Next
  End Sub
#End Region

#Region "测试输入处理子函数"
  ''' <summary>
  ''' Clears the placeholder, in either language, when the user clicks into the field and turns the
  ''' text black for typing; real text is left as it is.
  ''' </summary>
  Private Sub ComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Click, ComboBox31.Click, ComboBox6.Click, ComboBox11.Click, ComboBox16.Click, ComboBox21.Click, ComboBox26.Click, ComboBox36.Click
    Dim Comtxt As ComboBox = CType(sender, ComboBox)
    If Comtxt.Text <> info_Text_C(47) And Comtxt.Text <> info_Text_E(47) Then 'V1.4.39 中英兼容
      Exit Sub
    End If
    Comtxt.Text = ""
    Comtxt.ForeColor = Color.Black
  End Sub
  Private Sub ComboBox41_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox41.Click, ComboBox42.Click, ComboBox43.Click, ComboBox44.Click, ComboBox45.Click, ComboBox46.Click, ComboBox47.Click, ComboBox48.Click
    Dim Comtxt As ComboBox = CType(sender, ComboBox)
    If Comtxt.Text <> info_Text_C(47) And Comtxt.Text <> info_Text_E(47) Then 'V1.4.39 中英兼容
      Exit Sub
    End If
    Comtxt.Text = ""
    Comtxt.ForeColor = Color.Black
  End Sub
  ''' <summary>
  ''' Every key release runs the typed text through Str_sd with True and writes the result back into
  ''' the field.
  ''' </summary>
  Private Sub ComboBox1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyUp, ComboBox31.KeyUp, ComboBox6.KeyUp, ComboBox11.KeyUp, ComboBox16.KeyUp, ComboBox21.KeyUp, ComboBox26.KeyUp, ComboBox36.KeyUp
    Dim ComTxt As ComboBox = CType(sender, ComboBox)
    ComTxt.Text = Str_sd(ComTxt.Text, True)
  End Sub
  Private Sub ComboBox41_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox41.KeyUp, ComboBox42.KeyUp, ComboBox43.KeyUp, ComboBox44.KeyUp, ComboBox45.KeyUp, ComboBox46.KeyUp, ComboBox47.KeyUp, ComboBox48.KeyUp
    Dim ComTxt As ComboBox = CType(sender, ComboBox)
    ComTxt.Text = Str_sd(ComTxt.Text, True)
  End Sub
  ''' <summary>
  ''' The same Str_sd pass runs on mouse release too, so text changed by mouse is also processed.
  ''' </summary>
  Private Sub ComboBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox1.MouseUp, ComboBox31.MouseUp, ComboBox6.MouseUp, ComboBox11.MouseUp, ComboBox16.MouseUp, ComboBox21.MouseUp, ComboBox26.MouseUp, ComboBox36.MouseUp
    Dim ComTxt As ComboBox = CType(sender, ComboBox)
    ComTxt.Text = Str_sd(ComTxt.Text, True)
  End Sub
  Private Sub ComboBox41_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox41.MouseUp, ComboBox42.MouseUp, ComboBox43.MouseUp, ComboBox44.MouseUp, ComboBox45.MouseUp, ComboBox46.MouseUp, ComboBox47.MouseUp, ComboBox48.MouseUp
    Dim ComTxt As ComboBox = CType(sender, ComboBox)
    ComTxt.Text = Str_sd(ComTxt.Text, True)
  End Sub
  ''' <summary>
  ''' When the field is left blank, the grey placeholder comes back. This set of combos uses the
  ''' Chinese table entry, while the ComboBox41 set below uses the English one.
  ''' </summary>
  Private Sub ComboBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus, ComboBox31.LostFocus, ComboBox6.LostFocus, ComboBox11.LostFocus, ComboBox16.LostFocus, ComboBox21.LostFocus, ComboBox26.LostFocus, ComboBox36.LostFocus
    Dim Comtxt As ComboBox = CType(sender, ComboBox)
    If Len(Trim(Comtxt.Text)) = 0 Then
      Comtxt.Text = info_Text_C(47)
      Comtxt.ForeColor = Color.FromArgb(124, 124, 124)
    End If
  End Sub
  ''' <summary>
  ''' Same as the handler above but for the extra combos, and it fills in info_Text_E(47).
  ''' </summary>
  Private Sub ComboBox41_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox41.LostFocus, ComboBox42.LostFocus, ComboBox43.LostFocus, ComboBox44.LostFocus, ComboBox45.LostFocus, ComboBox46.LostFocus, ComboBox47.LostFocus, ComboBox48.LostFocus
    Dim Comtxt As ComboBox = CType(sender, ComboBox)
    If Len(Trim(Comtxt.Text)) = 0 Then
      Comtxt.Text = info_Text_E(47)
      Comtxt.ForeColor = Color.FromArgb(124, 124, 124)
    End If
  End Sub
  '模拟量选择过程中的单击事件
  Private Sub MultiComboBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

  End Sub
  ''' <summary>
  ''' Placeholder text in either language is skipped. Any other text is passed to
  ''' Common.ChkTxtMaxByte with a limit of 20.
  ''' </summary>
  Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged, ComboBox31.TextChanged, ComboBox6.TextChanged, ComboBox11.TextChanged, ComboBox16.TextChanged, ComboBox21.TextChanged, ComboBox26.TextChanged, ComboBox36.TextChanged, ComboBox41.TextChanged, ComboBox42.TextChanged, ComboBox43.TextChanged, ComboBox44.TextChanged, ComboBox45.TextChanged, ComboBox46.TextChanged, ComboBox47.TextChanged, ComboBox48.TextChanged
    Dim Comtxt As ComboBox = CType(sender, ComboBox)
    If Comtxt.Text <> info_Text_C(47) And Comtxt.Text <> info_Text_E(47) Then Common.ChkTxtMaxByte(Comtxt, 20) 'V1.4.31
  End Sub
#End Region

End Class
