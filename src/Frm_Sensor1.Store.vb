' Copies the sensor form's controls into shared configuration tables and keeps the form's controls
' consistent with the chosen sensor type. WriteValue writes combo-box, track-bar and check-box
' values as words at Define.Sensor_Addr in Define.IndataConfig. It then stores the name or unit
' text in the Config_string tables at an offset picked from Define.Sensor_Frm_Num. WriteZiKu
' gathers new characters from a text box into shared lists and counters. The ComboBox1 handler
' calls Sensor_select, then adjusts ComboBox2 and Button1 by sensor number.
Partial Public Class Frm_Sensor1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button

    Public Sub WriteValue()

        Dim strCn As String = ""
        Dim strUs As String = ""
        Dim strSensorName As String
        Dim nValue_hw1 As UInt16
        Dim nValue_hw As UInt16

        Dim index_ins As UInt16 = &H1FF
        Dim index_index As UInt16 = &H1FF
        Dim index_test As UInt16 = &H1FF
        nValue_hw = 0
        nValue_hw1 = 0

        strSensorName = ""
        Try
            ' Sensor numbers 141 to 180 store only 0 or 2: index 0 stores 0, and any other index,
            ' for example 1, stores 2. All other sensors store the raw index.
            If Define.Sensor_Frm_Num > 140 And Define.Sensor_Frm_Num < 181 Then
                If ComboBox1.SelectedIndex <> 0 Then
                    Define.IndataConfig(Define.Sensor_Addr + &H0) = 2
                Else
                    Define.IndataConfig(Define.Sensor_Addr + &H0) = 0
                End If

            Else
                Define.IndataConfig(Define.Sensor_Addr + &H0) = ComboBox1.SelectedIndex
            End If

            ' Slots 0 to &H12 from Sensor_Addr form one 19-word block. The offsets do not follow
            ' control order; for example, offset 4 takes ComboBox3.
            Define.IndataConfig(Define.Sensor_Addr + &H1) = ComboBox2.SelectedIndex
            Define.IndataConfig(Define.Sensor_Addr + &H4) = ComboBox3.SelectedIndex
            Define.IndataConfig(Define.Sensor_Addr + &H2) = TrackBar8.Value
            Define.IndataConfig(Define.Sensor_Addr + &H3) = TrackBar9.Value

            ' IIf returns Object, so CType turns the 1 or 0 into UInt16.
            Define.IndataConfig(Define.Sensor_Addr + &H5) = CType(IIf(CheckBox4.Checked, 1, 0), UInt16)
            Define.IndataConfig(Define.Sensor_Addr + &H6) = TrackBar7.Value
            Define.IndataConfig(Define.Sensor_Addr + &H7) = TrackBar6.Value
            Define.IndataConfig(Define.Sensor_Addr + &HB) = CType(IIf(CheckBox3.Checked, 1, 0), UInt16)
            Define.IndataConfig(Define.Sensor_Addr + &HC) = TrackBar16.Value
            Define.IndataConfig(Define.Sensor_Addr + &HD) = TrackBar15.Value
            Define.IndataConfig(Define.Sensor_Addr + &HE) = TrackBar14.Value
            Define.IndataConfig(Define.Sensor_Addr + &H8) = CType(IIf(CheckBox2.Checked, 1, 0), UInt16)
            Define.IndataConfig(Define.Sensor_Addr + &H9) = TrackBar5.Value
            Define.IndataConfig(Define.Sensor_Addr + &HA) = TrackBar4.Value
            Define.IndataConfig(Define.Sensor_Addr + &HF) = CType(IIf(CheckBox1.Checked, 1, 0), UInt16)
            Define.IndataConfig(Define.Sensor_Addr + &H10) = TrackBar3.Value
            Define.IndataConfig(Define.Sensor_Addr + &H11) = TrackBar2.Value
            Define.IndataConfig(Define.Sensor_Addr + &H12) = TrackBar1.Value

            ' VB And does not short-circuit, so all three tests always run. Only EVRILINA channels
            ' 220 to 229 store CheckBox5, and they store it outside the channel block.
            If Define.InitValue(0) = "EVRILINA" And Define.Sensor_Frm_Num >= 220 And Define.Sensor_Frm_Num < 230 Then
                ' The base is the fixed 5421 plus Sensor_Addr1, not Sensor_Addr.
                Define.IndataConfig(5421 + Define.Sensor_Addr1) = CType(IIf(CheckBox5.Checked, 1, 0), UInt16)
            End If

            ' Text equal to the info_Text_C(50) or info_Text_E(50) placeholder, in either
            ' language, counts as empty. The name loses every space, while the unit is only
            ' trimmed. Both cleaned values are written back to their text boxes.
            If (TextBox1.Text <> ParaSet.info_Text_C(50) And TextBox1.Text <> ParaSet.info_Text_E(50)) Then
                strSensorName = TextBox1.Text.Replace(" ", "")
                TextBox1.Text = strSensorName
            Else
                strSensorName = ""
            End If

            If (TextBox2.Text <> ParaSet.info_Text_C(50) And TextBox2.Text <> ParaSet.info_Text_E(50)) Then
                strUs = Trim(TextBox2.Text)
                TextBox2.Text = strUs
            Else
                strUs = ""
            End If

            ' The first matching branch sets the string-table base. For example, number 150 passes
            ' the "< 140" test and takes "< 160", giving 189. With Sensor_Addr1 = 3, the text
            ' lands at index 192. Numbers above 251 keep 0.
            Dim Ops_add As Integer = 0
            If Define.Sensor_Frm_Num < 9 Then
                Ops_add = 32
            ElseIf Define.Sensor_Frm_Num < 11 Then
                Ops_add = 261
            ElseIf Define.Sensor_Frm_Num < 20 Then
                Ops_add = 32
            ElseIf Define.Sensor_Frm_Num < 40 Then
                Ops_add = 72
            ElseIf Define.Sensor_Frm_Num < 60 Then
                Ops_add = 136
            ElseIf Define.Sensor_Frm_Num < 80 Then
                Ops_add = 173
            ElseIf Define.Sensor_Frm_Num < 100 Then
                Ops_add = 205
            ElseIf Define.Sensor_Frm_Num < 120 Then
                Ops_add = 189
            ElseIf Define.Sensor_Frm_Num < 140 Then
                Ops_add = 221
            ElseIf Define.Sensor_Frm_Num < 160 Then
                Ops_add = 189
            ElseIf Define.Sensor_Frm_Num < 180 Then
                Ops_add = 221
            ElseIf Define.Sensor_Frm_Num < 200 Then
                Ops_add = 237
            ElseIf Define.Sensor_Frm_Num < 220 Then
                Ops_add = 249
            ElseIf Define.Sensor_Frm_Num < 230 Then
                Ops_add = 271
            ElseIf Define.Sensor_Frm_Num < 250 Then
                Ops_add = 88
            ElseIf Define.Sensor_Frm_Num = 250 Then
                Ops_add = 173
            ElseIf Define.Sensor_Frm_Num = 251 Then
                Ops_add = 174
            End If

            ' InitValue(1) = 0 stores the name, and any other value stores the unit. For models
            ' other than EVRILINA, EVRILINS and RPU560B, the same slot is then overwritten with
            ' the name.
            If Define.InitValue(1) = 0 Then
                Define.Config_string_define(Ops_add + Define.Sensor_Addr1) = strSensorName
            Else
                Define.Config_string_define(Ops_add + Define.Sensor_Addr1) = strUs
            End If

            If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
                Define.Config_string_define_CN(Ops_add + Define.Sensor_Addr1) = strSensorName
                Define.Config_string_define_US(Ops_add + Define.Sensor_Addr1) = strUs

            ElseIf Define.InitValue(0) = "RPU560B" Then
                ' RPU560B writes at Ops_add alone, without Sensor_Addr1.
                Define.Config_string_define(Ops_add) = strSensorName
            Else
                Define.Config_string_define(Ops_add + Define.Sensor_Addr1) = strSensorName
            End If

            If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then

                Sensor_Tree_display()
                ' The upper bound is Count - 2, so every child under the third branch except the
                ' last is relabelled. Labels come from OPS_C or OPS_E by language, after
                ' Sensor_Tree_display has run.
                For sen_num As Integer = 0 To FrmMain.TreeView1.Nodes(0).Nodes(2).Nodes.Count - 1 - 1
                    If Define.InitValue(1) = 0 Then
                        FrmMain.TreeView1.Nodes(0).Nodes(2).Nodes(sen_num).Text = ParaSet.OPS_C(sen_num)
                    Else
                        FrmMain.TreeView1.Nodes(0).Nodes(2).Nodes(sen_num).Text = ParaSet.OPS_E(sen_num)

                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Shared fields carry the results: LabelStrWord, LabelStrWordUcode, ByteNum, Wi and
    ''' WriteChinese. Blank text, or text equal to the placeholder for the current language, adds
    ''' nothing.
    ''' </summary>
    Private Sub WriteZiKu(ByVal txt As TextBox)
        Dim strFdt As String = ""
        Dim idx1 As Integer
        Dim stri As String
        If Len(Trim(txt.Text)) = 0 Then Exit Sub
        strFdt = IIf(Define.InitValue(1) = 0, ParaSet.info_Text_C(50), ParaSet.info_Text_E(50))
        If (txt.Text <> strFdt) Then
            For idx1 = 1 To Len(txt.Text)
                stri = Mid(txt.Text, idx1, 1)
                If AscW(stri) < 0 Or AscW(stri) >= &H80 Then
                    ' Every code below &HF7 satisfies this empty branch, negative values included.
                    ' So only characters coded &HF7 or higher go on to the duplicate check.
                    If AscW(stri) = &H80 Or AscW(stri) < &HF7 Then
                    ElseIf InStr(StrWord, stri, CompareMethod.Text) = 0 And InStr(OtherStrWord, stri, CompareMethod.Text) = 0 And InStr(LabelStrWord, stri, CompareMethod.Text) = 0 Then
                        LabelStrWord = LabelStrWord & stri
                        ' Adding 65536 forces five hex digits, and Mid keeps the last four. For
                        ' example, &H4E2D becomes "14E2D", giving "4E2D", and &H100 becomes
                        ' "10100", giving "0100".
                        LabelStrWordUcode = LabelStrWordUcode + Mid(Hex(AscW(stri) + 65536), 2, 4)

                        ' ByteNum adds the count that GetZiku returns, Wi counts the added
                        ' characters, and WriteChinese records that at least one was added.
                        ByteNum = ByteNum + WriteWordAndStr.GetZiku(stri)
                        Wi = Wi + 1
                        WriteChinese = True
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' While flagcombobox1 is False, selection changes do nothing.
        If flagcombobox1 = False Then Exit Sub

        Sensor_select()
        ' Sensors below 5 relabel ComboBox2 item 1 by language, but only when Curve_Type is 1 or
        ' 3. Sensors 5 to 8 change nothing, and 9 and 10 disable Button1.
        If (Define.Sensor_Frm_Num < 5) Then
            If (Define.Curve_Type = 1 Or Define.Curve_Type = 3) Then

                If (Define.InitValue(1) = 0) Then
                    ComboBox2.Items(1) = "1 保留"
                ElseIf (Define.InitValue(1) = 1) Then
                    ComboBox2.Items(1) = "1 Reserved"
                End If

            End If
        ElseIf (Define.Sensor_Frm_Num < 9) Then
        ElseIf (Define.Sensor_Frm_Num < 11) Then
            Me.Button1.Enabled = False
        ElseIf Define.Sensor_Frm_Num = 250 Or Define.Sensor_Frm_Num = 251 Then
            ' For sensors 250 and 251, index 3 forces ComboBox2 to index 4, and Button1 is enabled
            ' whatever the index.
            If ComboBox1.SelectedIndex = 3 Then
                ComboBox2.SelectedIndex = 4
            End If
            Me.Button1.Enabled = True

        End If
        ' This test runs after the chain, so it can override it. Sensors 221 to 229 with index 3
        ' or 4 disable Button1, while 220 is excluded by the strict "> 220".
        If (Define.Sensor_Frm_Num > 220 And Define.Sensor_Frm_Num < 230 And (ComboBox1.SelectedIndex = 3 Or ComboBox1.SelectedIndex = 4)) Then
            Me.Button1.Enabled = False
        End If

    End Sub
End Class
