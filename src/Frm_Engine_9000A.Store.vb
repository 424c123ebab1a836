' Copies the settings page's controls into fixed slots of the IndataConfig array and keeps the
' page's paired controls consistent. WriteValue reads check boxes, combo boxes, sliders and number
' boxes, packs two groups of sixteen check boxes into 16-bit words, and writes some slots only
' when RealTimeData(39) allows. The CheckBox9/CheckBox10 pair is mapped to a code 0 to 2 by
' startIndex and back by selectCheck. That code reaches slot 24 only through sucessIndex, so
' startIndex has to run before WriteValue. The ValueChanged handlers mirror each number box and
' its slider and redraw unit labels, and the Click handler enables panels from CheckBox3 and
' CheckBox1.
Imports System.Math
Partial Public Class Frm_Engine_9000A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Code for the CheckBox9/CheckBox10 pair: 0 means only CheckBox9, 1 means only CheckBox10, and
    ''' 2 means both. Only startIndex sets it, and WriteValue copies it into slot 24.
    ''' </summary>
    Dim sucessIndex As Integer
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TrackBar25 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar26 As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar10 As System.Windows.Forms.TrackBar
    Friend WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' 把设定的值存入字库
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WriteValue()
        ' Slot numbers do not follow the SET numbering in the trailing comments. Slot 24 gets
        ' sucessIndex while 25 and 26 get sliders. Any exception stops the copy part-way, so
        ' earlier slots hold new values and later ones keep their old values.
        Try
            Dim temp16bit As UInt16
            ' IIf returns Object, so the 1 or 0 is converted on assignment to whatever type the
            ' slot holds.
            IndataConfig(16) = IIf(CheckBox3.Checked, 1, 0)  'SET1
            IndataConfig(17) = ComboBox1.SelectedIndex  'SET2
            ' Only this combo box is stored as index plus one, so its first entry is saved as 1.
            ' With nothing selected, SelectedIndex is -1, which gives 0 here but -1 in the other
            ' combo slots.
            IndataConfig(18) = ComboBox2.SelectedIndex + 1  'SET3
            IndataConfig(19) = NumericUpDown1.Value  'SET4
            ' Slider values are written, not those of their paired number boxes. The two
            ' ValueChanged handlers below keep each pair equal, so either would give the same
            ' number.
            IndataConfig(20) = TrackBar1.Value  'SET6
            IndataConfig(21) = TrackBar2.Value  'SET7
            IndataConfig(22) = TrackBar3.Value  'SET8
            IndataConfig(23) = NumericUpDown2.Value  'SET9
            IndataConfig(25) = TrackBar25.Value  'SET10
            IndataConfig(26) = TrackBar26.Value  'SET11
            ' startIndex is the only place that refreshes sucessIndex. If it has not run since the
            ' boxes changed, this writes the earlier code.
            IndataConfig(24) = sucessIndex  'SET12
            IndataConfig(27) = ComboBox3.SelectedIndex  'SET13
            IndataConfig(49) = IIf(CheckBox2.Checked, 1, 0)  'SET14
            IndataConfig(65) = NumericUpDown8.Value 'SET18
            ' Slots 66 to 69 are written only when RealTimeData(39) is 0 or has reached the
            ' threshold, which is 29 for 66 and 67 and 37 for 68 and 69. For example, at 30 slots
            ' 66 and 67 are written while 68 and 69 keep their previous contents. These four read
            ' number boxes rather than sliders.
            If RealTimeData(39) >= 29 Or RealTimeData(39) = 0 Then
                IndataConfig(66) = NumericUpDown9.Value  'SET19
                IndataConfig(67) = NumericUpDown10.Value  'SET20
            End If
            If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                IndataConfig(68) = NumericUpDown13.Value  'SET21
                IndataConfig(69) = NumericUpDown12.Value  'SET22
            End If
            ' Builds a word with CheckBox20 in bit 0 up to CheckBox35 in bit 15. Since the word
            ' starts at 0, the And branches leave it unchanged, and IIf evaluates both branches
            ' every time. For example, with only CheckBox20 and CheckBox23 checked the word is &H1
            ' Or &H8, which is 9.
            temp16bit = 0
            temp16bit = IIf(CheckBox20.Checked, temp16bit Or &H1US, temp16bit And &HFFFEUS)  'CHECK35
            temp16bit = IIf(CheckBox21.Checked, temp16bit Or &H2US, temp16bit And &HFFFDUS)  'CHECK36
            temp16bit = IIf(CheckBox22.Checked, temp16bit Or &H4US, temp16bit And &HFFFBUS)  'CHECK37
            temp16bit = IIf(CheckBox23.Checked, temp16bit Or &H8US, temp16bit And &HFFF7US)  'CHECK38
            temp16bit = IIf(CheckBox24.Checked, temp16bit Or &H10US, temp16bit And &HFFEFUS)  'CHECK39
            temp16bit = IIf(CheckBox25.Checked, temp16bit Or &H20US, temp16bit And &HFFDFUS)  'CHECK40
            temp16bit = IIf(CheckBox26.Checked, temp16bit Or &H40US, temp16bit And &HFFBFUS)  'CHECK41
            temp16bit = IIf(CheckBox27.Checked, temp16bit Or &H80US, temp16bit And &HFF7FUS)  'CHECK42
            temp16bit = IIf(CheckBox28.Checked, temp16bit Or &H100US, temp16bit And &HFEFFUS)  'CHECK43
            temp16bit = IIf(CheckBox29.Checked, temp16bit Or &H200US, temp16bit And &HFDFFUS)  'CHECK44
            temp16bit = IIf(CheckBox30.Checked, temp16bit Or &H400US, temp16bit And &HFBFFUS)  'CHECK45
            temp16bit = IIf(CheckBox31.Checked, temp16bit Or &H800US, temp16bit And &HF7FFUS)  'CHECK46
            temp16bit = IIf(CheckBox32.Checked, temp16bit Or &H1000US, temp16bit And &HEFFFUS)  'CHECK47
            temp16bit = IIf(CheckBox33.Checked, temp16bit Or &H2000US, temp16bit And &HDFFFUS)   'CHECK48
            temp16bit = IIf(CheckBox34.Checked, temp16bit Or &H4000US, temp16bit And &HBFFFUS)  'CHECK19
            temp16bit = IIf(CheckBox35.Checked, temp16bit Or &H8000US, temp16bit And &H7FFFUS)  'CHECK50
            ' The whole word replaces slot 70, so every one of the sixteen bits is rewritten on
            ' each call.
            IndataConfig(70) = temp16bit  'SET218 34
            IndataConfig(73) = TrackBar6.Value  'SET5
            IndataConfig(74) = TrackBar9.Value  'SET23
            IndataConfig(89) = TrackBar10.Value  'SET24
            IndataConfig(72) = IIf(CheckBox4.Checked, 1, 0)  'SET42
            IndataConfig(75) = TrackBar11.Value  'SET43
            IndataConfig(76) = ComboBox4.SelectedIndex  'SET44
            ' These use the same gate as above with thresholds 77 and 80. Below them, slots 77 and
            ' 78 are left as they were.
            If RealTimeData(39) >= 77 Or RealTimeData(39) = 0 Then IndataConfig(77) = ComboBox10.SelectedIndex  'SET45
            If RealTimeData(39) >= 80 Or RealTimeData(39) = 0 Then IndataConfig(78) = ComboBox5.SelectedIndex  'SET46
            ' This writes slot 72 again from the same expression used a few lines earlier, so its
            ' value does not change.
            IndataConfig(72) = IIf(CheckBox4.Checked, 1, 0)  'SET42
            ' CheckBox6 to CheckBox8 take bits 0 to 2 and CheckBox11 to CheckBox19 take bits 3 to
            ' 11. The top four bits go to CheckBox37, CheckBox36, CheckBox39 and CheckBox38 in
            ' that order, not by number. With only CheckBox7 and CheckBox36 checked, the word is
            ' &H2 Or &H2000, which is &H2002 or 8194.
            temp16bit = 0
            temp16bit = IIf(CheckBox6.Checked, temp16bit Or &H1US, temp16bit And &HFFFEUS)   'CHECK51
            temp16bit = IIf(CheckBox7.Checked, temp16bit Or &H2US, temp16bit And &HFFFDUS)  'CHECK52
            temp16bit = IIf(CheckBox8.Checked, temp16bit Or &H4US, temp16bit And &HFFFBUS)  'CHECK53
            temp16bit = IIf(CheckBox11.Checked, temp16bit Or &H8US, temp16bit And &HFFF7US)  'CHECK54
            temp16bit = IIf(CheckBox12.Checked, temp16bit Or &H10US, temp16bit And &HFFEFUS)  'CHECK55
            temp16bit = IIf(CheckBox13.Checked, temp16bit Or &H20US, temp16bit And &HFFDFUS)  'CHECK56
            temp16bit = IIf(CheckBox14.Checked, temp16bit Or &H40US, temp16bit And &HFFBFUS)  'CHECK57
            temp16bit = IIf(CheckBox15.Checked, temp16bit Or &H80US, temp16bit And &HFF7FUS)  'CHECK58
            temp16bit = IIf(CheckBox16.Checked, temp16bit Or &H100US, temp16bit And &HFEFFUS)  'CHECK59
            temp16bit = IIf(CheckBox17.Checked, temp16bit Or &H200US, temp16bit And &HFDFFUS)  'CHECK60
            temp16bit = IIf(CheckBox18.Checked, temp16bit Or &H400US, temp16bit And &HFBFFUS)  'CHECK60
            temp16bit = IIf(CheckBox19.Checked, temp16bit Or &H800US, temp16bit And &HF7FFUS)  'CHECK61
            temp16bit = IIf(CheckBox37.Checked, temp16bit Or &H1000US, temp16bit And &HEFFFUS)  'check83
            temp16bit = IIf(CheckBox36.Checked, temp16bit Or &H2000US, temp16bit And &HDFFFUS)  'check82
            temp16bit = IIf(CheckBox39.Checked, temp16bit Or &H4000US, temp16bit And &HBFFFUS)  'check85
            temp16bit = IIf(CheckBox38.Checked, temp16bit Or &H8000US, temp16bit And &H7FFFUS)  'check84
            IndataConfig(71) = temp16bit  'SET219
            IndataConfig(92) = IIf(CheckBox40.Checked, 1, 0)  'SET64 bef
        Catch ex As Exception
            ' The message shows the full exception text with its stack trace. Nothing is rethrown,
            ' so the caller carries on as if the write had finished.
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' 依据字库设置选择控件
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub selectCheck()
        ' This is the inverse of startIndex. Val turns the slot into a number first. Any value
        ' other than 0, 1 or 2, such as 3, matches no case and leaves both boxes as they were.
        Select Case Val(IndataConfig(24))
            Case 0
                CheckBox9.Checked = True
                CheckBox10.Checked = False
            Case 1
                CheckBox10.Checked = True
                CheckBox9.Checked = False
            Case 2
                CheckBox10.Checked = True
                CheckBox9.Checked = True
        End Select
    End Sub
    Private Sub startIndex()
        ' These are three independent tests, and at most one can match. When both boxes are clear,
        ' none matches and sucessIndex keeps its previous value.
        If CheckBox9.Checked = True And CheckBox10.Checked = False Then sucessIndex = 0
        If CheckBox10.Checked = True And CheckBox9.Checked = False Then sucessIndex = 1
        If CheckBox10.Checked = True And CheckBox9.Checked = True Then sucessIndex = 2
    End Sub
    Private Sub GroupBox11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox11.MouseLeave
        ' When the pointer leaves GroupBox11 with both boxes clear, CheckBox9 is checked again, so
        ' startIndex finds one of its three cases. Until that leave event fires, both boxes can
        ' still be clear.
        If CheckBox10.Checked = False And CheckBox9.Checked = False Then
            CheckBox9.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Clicks on CheckBox1 and on CheckBox3 both land here, and the branch always depends on
    ''' CheckBox3. Setting CheckBox1.Checked in code raises CheckedChanged, not Click, so the
    ''' handler does not re-enter itself. Panel5 is left untouched when CheckBox3 is checked.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox3.Click
        If CheckBox3.Checked = True Then
            Panel6.Enabled = True
            CheckBox1.Checked = True
            Panel8.Enabled = True
            Panel9.Enabled = True
            Panel10.Enabled = True
            Panel11.Enabled = True
        Else

            ' With CheckBox3 clear, CheckBox1 drives SpeedFlag and NumericUpDown1. CheckBox9 and
            ' NumericUpDown6 follow CheckBox1 only while ComboBox1 has its first entry selected.
            ' With any other entry they keep their current state.
            SpeedFlag = CheckBox1.Checked
            NumericUpDown1.Enabled = CheckBox1.Checked
            If ComboBox1.SelectedIndex = 0 Then
                CheckBox9.Checked = CheckBox1.Checked
                CheckBox9.Enabled = CheckBox1.Checked
                NumericUpDown6.Enabled = CheckBox1.Checked
            End If
            Panel6.Enabled = False
            Panel5.Enabled = True
            Panel8.Enabled = False
            Panel9.Enabled = False
            Panel10.Enabled = False
            Panel11.Enabled = False
        End If
        ' This is set in both branches, so GroupBox1 is enabled exactly when CheckBox3 is checked.
        GroupBox1.Enabled = CheckBox3.Checked
    End Sub
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        ' Mono's TrackBar checks its range even between BeginInit and EndInit, so the designer's
        ' values are not mirrored while the page is being built.
        If Not IsHandleCreated Then Exit Sub
        ' The handler is wired only to number boxes, so the cast holds. NumericUpDown1,
        ' NumericUpDown2 and NumericUpDown8 are not listed and have no slider to mirror.
        Dim objNumericUpDown As NumericUpDown = CType(sender, NumericUpDown)
        ' Dispatch is by control Name string, so a renamed control falls through silently. Setting
        ' TrackBar.Value outside its Minimum to Maximum range throws, so each pair needs matching
        ' ranges. The slider's ValueChanged then refreshes its unit label.
        Select Case objNumericUpDown.Name
            Case "NumericUpDown3"
                ' Setting a slider from a number box converts the Decimal to Integer. For example,
                ' 1500 in NumericUpDown3 moves TrackBar1 to 1500. If the value is already 1500, no
                ' further event follows.
                TrackBar1.Value = NumericUpDown3.Value
            Case "NumericUpDown4"
                TrackBar2.Value = NumericUpDown4.Value
            Case "NumericUpDown5"
                TrackBar3.Value = NumericUpDown5.Value
            Case "NumericUpDown6"
                TrackBar25.Value = NumericUpDown6.Value
            Case "NumericUpDown7"
                TrackBar26.Value = NumericUpDown7.Value
            Case "NumericUpDown9"
                TrackBar4.Value = NumericUpDown9.Value
            Case "NumericUpDown10"
                TrackBar5.Value = NumericUpDown10.Value
            Case "NumericUpDown12"
                TrackBar7.Value = NumericUpDown12.Value
            Case "NumericUpDown13"
                TrackBar8.Value = NumericUpDown13.Value
            Case "NumericUpDown11"
                TrackBar6.Value = NumericUpDown11.Value
            Case "NumericUpDown14"
                TrackBar9.Value = NumericUpDown14.Value
            Case "NumericUpDown16"
                TrackBar11.Value = NumericUpDown16.Value
            Case "NumericUpDown15"
                TrackBar10.Value = NumericUpDown15.Value
        End Select
    End Sub
    ''' <summary>
    ''' Runs on every slider value change, by the user or by ReadValue. Writing the number box
    ''' raises its ValueChanged, which writes the same value back to the slider, and the round trip
    ''' stops there. NumericUpDown.Value also throws outside its own range.
    ''' </summary>
    Private Sub TrackBarObj_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar4.ValueChanged, TrackBar5.ValueChanged, TrackBar6.ValueChanged, TrackBar7.ValueChanged, TrackBar8.ValueChanged, TrackBar9.ValueChanged, TrackBar10.ValueChanged, TrackBar11.ValueChanged, TrackBar25.ValueChanged, TrackBar26.ValueChanged
        ' The handler is wired only to sliders. Dispatch below is by Name string, just as in the
        ' number-box handler.
        Dim objTrackBar As TrackBar = CType(sender, TrackBar)

        Select Case objTrackBar.Name
            Case "TrackBar1"
                ' TrackBar1 also redraws Label44 and Label10 because both show a percentage of
                ' TrackBar1's r/min. For example, TrackBar1 at 3000 with TrackBar2 at 80 gives
                ' "80%(2400r/min)". Format "0" rounds to a whole number, so 1234 at 33% shows
                ' "407".
                NumericUpDown3.Value = TrackBar1.Value
                Label42.Text = (TrackBar1.Value) & "r/min"
                Label44.Text = (TrackBar2.Value) & "%(" & Format(Val(TrackBar1.Value) * TrackBar2.Value / 100, "0") & "r/min)"
                Label10.Text = CStr(TrackBar25.Value) & "%(" & Format(Val(TrackBar1.Value) * TrackBar25.Value / 100, "0") & "r/min)"
            Case "TrackBar2"
                ' A TrackBar2 change redraws only its own percentage label. Label10 depends only
                ' on TrackBar1 and TrackBar25, so it is left alone.
                NumericUpDown4.Value = TrackBar2.Value
                Label44.Text = (TrackBar2.Value) & "%(" & Format(Val(TrackBar1.Value) * TrackBar2.Value / 100, "0") & "r/min)"
            Case "TrackBar3"
                ' The number box is set before the label. If that assignment throws because the
                ' value is outside the box's range, the label keeps its old text.
                NumericUpDown5.Value = TrackBar3.Value
                Label7.Text = (TrackBar3.Value) & "kPa"
            Case "TrackBar25"
                NumericUpDown6.Value = TrackBar25.Value
                ' This uses the same percentage formula as Label44, applied to TrackBar25. For
                ' example, 3000 at 50% shows "50%(1500r/min)".
                Label10.Text = (TrackBar25.Value) & "%(" & Format(Val(TrackBar1.Value) * TrackBar25.Value / 100, "0") & "r/min)"
            Case "TrackBar26"
                NumericUpDown7.Value = TrackBar26.Value
                Label12.Text = (TrackBar26.Value) & "kpa"
            Case "TrackBar4"
                NumericUpDown9.Value = TrackBar4.Value
                Label21.Text = (TrackBar4.Value) & "%"
            Case "TrackBar5"
                NumericUpDown10.Value = TrackBar5.Value
                Label27.Text = (TrackBar5.Value) & "s"
            Case "TrackBar8"
                NumericUpDown13.Value = TrackBar8.Value
                Label37.Text = (TrackBar8.Value) & "%"
            Case "TrackBar7"
                NumericUpDown12.Value = TrackBar7.Value
                Label35.Text = (TrackBar7.Value) & "%"
            Case "TrackBar6"
                NumericUpDown11.Value = TrackBar6.Value
                Label31.Text = (TrackBar6.Value) & "s"
            Case "TrackBar9"
                NumericUpDown14.Value = TrackBar9.Value
                ' This label shows the raw slider value in r/min, not a percentage of TrackBar1.
                ' It does not change when TrackBar1 moves.
                Label45.Text = (TrackBar9.Value) & "r/min"
            Case "TrackBar11"
                NumericUpDown16.Value = TrackBar11.Value
                Label51.Text = (TrackBar11.Value) & "s"
            Case "TrackBar10"
                NumericUpDown15.Value = TrackBar10.Value
                ' Each remaining case follows the same pattern: mirror to the paired number box,
                ' then append a fixed unit to the slider value.
                Label56.Text = (TrackBar10.Value) & "kpa"
        End Select
    End Sub
End Class
