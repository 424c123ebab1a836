' Copies the engine settings shown on this form into the shared IndataConfig array, and keeps
' paired controls in step. WriteValue reads each control into a fixed slot, and it picks the slots
' by the model string in InitValue(0) and by RealTimeData(39). It also packs groups of check boxes
' into 16-bit masks. selectCheck and startIndex convert slot 24 to and from the
' CheckBox9/CheckBox10 pair through the sucessIndex field, while the click and mouse-leave
' handlers enable panels and keep that pair from being left empty. MultiNumericUpDown_ValueChanged
' copies numeric boxes into track bars, which matters because WriteValue reads several values from
' the track bars rather than from the boxes.
Imports AxTeeChartLib
Imports EVRILIN.Define
Imports System.Threading.Thread
Partial Public Class Frm_Engine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-made controls. WithEvents is what lets the Handles clauses below attach to them.
    ''' </summary>
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar25 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar26 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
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
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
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
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar10 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Writes the current control state into IndataConfig in a fixed order. Later model- and
    ''' version-gated blocks overwrite slots set earlier, so the last write to a slot wins. Slots
    ''' that no block writes for the running model and RealTimeData(39) keep whatever they held
    ''' before. Slot 24 takes sucessIndex as last set by startIndex, which this method does not call
    ''' itself.
    ''' </summary>
    Private Sub WriteValue()
        ' Any exception is shown in a message box and swallowed. Slots written before the failing
        ' line keep their new values, so IndataConfig can end up only partly updated.
        Try
            '--FIFO--
            IndataConfig(16) = IIf(CheckBox3.Checked, 1, 0)
            IndataConfig(17) = ComboBox1.SelectedIndex
            ' Stored one-based: the first item gives 1, and no selection (SelectedIndex -1) gives
            ' 0. The other combo slots store SelectedIndex as is, so they get -1 when nothing is
            ' selected.
            IndataConfig(18) = ComboBox2.SelectedIndex + 1
            IndataConfig(19) = NumericUpDown1.Value
            IndataConfig(20) = TrackBar1.Value
            IndataConfig(21) = TrackBar2.Value
            IndataConfig(22) = TrackBar3.Value
            IndataConfig(23) = NumericUpDown2.Value
            IndataConfig(25) = TrackBar25.Value
            IndataConfig(26) = TrackBar26.Value
            IndataConfig(24) = sucessIndex
            IndataConfig(27) = ComboBox3.SelectedIndex

            '--CDMA--
            IndataConfig(49) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(65) = NumericUpDown8.Value
            ' A RealTimeData(39) of exactly 0 passes every version test in this method, just like
            ' a value at or above the threshold. VB's And does not short-circuit, so both sides
            ' are evaluated.
            If InitValue(0) = "EVRILINA" And (RealTimeData(39) >= 29 Or RealTimeData(39) = 0) Then
                '此控制
                IndataConfig(66) = NumericUpDown9.Value
                IndataConfig(67) = NumericUpDown10.Value
                '64QAM控制加1.3.4
            End If
            If InitValue(0) = "EVRILINA" And (RealTimeData(39) >= 37 Or RealTimeData(39) = 0) Then '6.26                
                ' EVRILINA puts NumericUpDown13 in 68 and NumericUpDown12 in 69. The EVRILINS
                ' block below uses 69 and 70 for them, and 68 for CheckBox5.
                IndataConfig(68) = NumericUpDown13.Value
                IndataConfig(69) = NumericUpDown12.Value
            End If
            ' Builds a 16-bit mask with CheckBox20 as bit 0 (1) through CheckBox35 as bit 15
            ' (32768). Because sercom starts at 0, the And branches only clear bits that are
            ' already clear, and only the Or branches change the result. Example: CheckBox20 and
            ' CheckBox22 checked, all others clear, gives 1 + 4 = 5.
            Dim sercom As UShort = 0
            sercom = IIf(CheckBox20.Checked, sercom Or 1US, sercom And 65534US)
            sercom = IIf(CheckBox21.Checked, sercom Or 2US, sercom And 65533US)
            sercom = IIf(CheckBox22.Checked, sercom Or 4US, sercom And 65531US)
            sercom = IIf(CheckBox23.Checked, sercom Or 8US, sercom And 65527US)
            sercom = IIf(CheckBox24.Checked, sercom Or 16US, sercom And 65519US)
            sercom = IIf(CheckBox25.Checked, sercom Or 32US, sercom And 65503US)
            sercom = IIf(CheckBox26.Checked, sercom Or 64US, sercom And 65471US)
            sercom = IIf(CheckBox27.Checked, sercom Or 128US, sercom And 65407US)
            sercom = IIf(CheckBox28.Checked, sercom Or 256US, sercom And 65279US)
            sercom = IIf(CheckBox29.Checked, sercom Or 512US, sercom And 65023US)
            sercom = IIf(CheckBox30.Checked, sercom Or 1024US, sercom And 64511US)
            sercom = IIf(CheckBox31.Checked, sercom Or 2048US, sercom And 63487US)
            sercom = IIf(CheckBox32.Checked, sercom Or 4096US, sercom And 61439US)
            sercom = IIf(CheckBox33.Checked, sercom Or 8192US, sercom And 57343US)
            sercom = IIf(CheckBox34.Checked, sercom Or 16384US, sercom And 49151US)
            sercom = IIf(CheckBox35.Checked, sercom Or 32768US, sercom And 32767US)
            IndataConfig(70) = sercom

            ' TrackBar6 follows NumericUpDown11 through MultiNumericUpDown_ValueChanged, so typing
            ' in that box reaches this slot.
            IndataConfig(73) = TrackBar6.Value
            ' The model changes the slot layout. EVRILINS puts TrackBar9 in 75 and TrackBar10 in
            ' 74; other models put TrackBar9 in 74 and TrackBar10 in 89.
            If InitValue(0) = "EVRILINS" Then  '6.24
                IndataConfig(75) = TrackBar9.Value
                IndataConfig(74) = TrackBar10.Value
            Else                               '6.24
                IndataConfig(74) = TrackBar9.Value
                IndataConfig(89) = TrackBar10.Value
            End If

            ' Written for every model. The EVRILINS block below may replace it with a mask.
            IndataConfig(72) = IIf(CheckBox4.Checked, 1, 0)

            ' For EVRILINA, the else branch above has already put TrackBar9 in 74, so slot 75 here
            ' takes TrackBar11. Slots 77 and 78 are written only when RealTimeData(39) reaches 77
            ' and 80 respectively, or is 0.
            If InitValue(0) = "EVRILINA" Then
                '--Satcom--5.29
                IndataConfig(75) = TrackBar11.Value

                IndataConfig(76) = ComboBox4.SelectedIndex
                If RealTimeData(39) >= 77 Or RealTimeData(39) = 0 Then '6.26
                    IndataConfig(77) = ComboBox10.SelectedIndex
                End If

                If RealTimeData(39) >= 80 Or RealTimeData(39) = 0 Then '6.26
                    IndataConfig(78) = ComboBox5.SelectedIndex
                End If
            End If
            '6.21
            '09.8.8"


            If InitValue(0) = "EVRILINS" And (RealTimeData(39) >= 37 Or RealTimeData(39) = 0) Then '6.26

                ' For EVRILINS on firmware 37 or later, or 0, this block runs after the general
                ' writes and overwrites some of their slots. Slot 70 becomes NumericUpDown12 in
                ' place of the CheckBox20–35 mask, and that mask moves to 71. Slot 73 becomes
                ' CheckBox4 in place of TrackBar6. Keep this block after those writes.
                IndataConfig(66) = NumericUpDown9.Value
                IndataConfig(67) = NumericUpDown10.Value

                IndataConfig(69) = NumericUpDown13.Value '6.26
                IndataConfig(70) = NumericUpDown12.Value '6.26

                IndataConfig(73) = IIf(CheckBox4.Checked, 1, 0)
                IndataConfig(68) = IIf(CheckBox5.Checked, 1, 0)

                sercom = 0
                sercom = IIf(CheckBox20.Checked, sercom Or 1US, sercom And 65534US)
                sercom = IIf(CheckBox21.Checked, sercom Or 2US, sercom And 65533US)
                sercom = IIf(CheckBox22.Checked, sercom Or 4US, sercom And 65531US)
                sercom = IIf(CheckBox23.Checked, sercom Or 8US, sercom And 65527US)
                sercom = IIf(CheckBox24.Checked, sercom Or 16US, sercom And 65519US)
                sercom = IIf(CheckBox25.Checked, sercom Or 32US, sercom And 65503US)
                sercom = IIf(CheckBox26.Checked, sercom Or 64US, sercom And 65471US)
                sercom = IIf(CheckBox27.Checked, sercom Or 128US, sercom And 65407US)
                sercom = IIf(CheckBox28.Checked, sercom Or 256US, sercom And 65279US)
                sercom = IIf(CheckBox29.Checked, sercom Or 512US, sercom And 65023US)
                sercom = IIf(CheckBox30.Checked, sercom Or 1024US, sercom And 64511US)
                sercom = IIf(CheckBox31.Checked, sercom Or 2048US, sercom And 63487US)
                sercom = IIf(CheckBox32.Checked, sercom Or 4096US, sercom And 61439US)
                sercom = IIf(CheckBox33.Checked, sercom Or 8192US, sercom And 57343US)
                sercom = IIf(CheckBox34.Checked, sercom Or 16384US, sercom And 49151US)
                sercom = IIf(CheckBox35.Checked, sercom Or 32768US, sercom And 32767US)
                IndataConfig(71) = sercom

                ' Second mask: bits 0 to 2 come from CheckBox6, CheckBox7 and CheckBox8, and bits
                ' 3 to 15 are always set, so the value is never below 65528. Example: only
                ' CheckBox7 checked gives 65528 + 2 = 65530. It replaces the CheckBox4 flag
                ' written to slot 72 earlier.
                sercom = 0
                sercom = IIf(CheckBox6.Checked, sercom Or 1US, sercom And 65534US)
                sercom = IIf(CheckBox7.Checked, sercom Or 2US, sercom And 65533US)
                sercom = IIf(CheckBox8.Checked, sercom Or 4US, sercom And 65531US)
                sercom = IIf(True, sercom Or 8US, sercom And 65527US)
                sercom = IIf(True, sercom Or 16US, sercom And 65519US)
                sercom = IIf(True, sercom Or 32US, sercom And 65503US)
                sercom = IIf(True, sercom Or 64US, sercom And 65471US)
                sercom = IIf(True, sercom Or 128US, sercom And 65407US)
                sercom = IIf(True, sercom Or 256US, sercom And 65279US)
                sercom = IIf(True, sercom Or 512US, sercom And 65023US)
                sercom = IIf(True, sercom Or 1024US, sercom And 64511US)
                sercom = IIf(True, sercom Or 2048US, sercom And 63487US)
                sercom = IIf(True, sercom Or 4096US, sercom And 61439US)
                sercom = IIf(True, sercom Or 8192US, sercom And 57343US)
                sercom = IIf(True, sercom Or 16384US, sercom And 49151US)
                sercom = IIf(True, sercom Or 32768US, sercom And 32767US)
                IndataConfig(72) = sercom
            Else
                ' Same value as the earlier slot 72 write. For EVRILINS below version 37, slot 72
                ' therefore stays this flag rather than a mask.
                IndataConfig(72) = IIf(CheckBox4.Checked, 1, 0)
            End If

            ' EVRILINA at 74 or above, or 0, gets its own mask in slot 71. Bits 0 to 6 come from
            ' CheckBox6, 7, 8, 11, 12, 13 and 14, and bits 7 to 15 are always set, giving a base
            ' of 65408. Example: CheckBox6 and CheckBox14 checked gives 65408 + 1 + 64 = 65473.
            ' The model tests exclude each other, so this never meets the EVRILINS write to slot
            ' 71.
            If InitValue(0) = "EVRILINA" And (RealTimeData(39) >= 74 Or RealTimeData(39) = 0) Then '6.26
                sercom = 0
                sercom = IIf(CheckBox6.Checked, sercom Or 1US, sercom And 65534US)
                sercom = IIf(CheckBox7.Checked, sercom Or 2US, sercom And 65533US)
                sercom = IIf(CheckBox8.Checked, sercom Or 4US, sercom And 65531US)
                sercom = IIf(CheckBox11.Checked, sercom Or 8US, sercom And 65527US)
                sercom = IIf(CheckBox12.Checked, sercom Or 16US, sercom And 65519US)
                sercom = IIf(CheckBox13.Checked, sercom Or 32US, sercom And 65503US)
                sercom = IIf(CheckBox14.Checked, sercom Or 64US, sercom And 65471US)
                sercom = IIf(True, sercom Or 128US, sercom And 65407US)
                sercom = IIf(True, sercom Or 256US, sercom And 65279US)
                sercom = IIf(True, sercom Or 512US, sercom And 65023US)
                sercom = IIf(True, sercom Or 1024US, sercom And 64511US)
                sercom = IIf(True, sercom Or 2048US, sercom And 63487US)
                sercom = IIf(True, sercom Or 4096US, sercom And 61439US)
                sercom = IIf(True, sercom Or 8192US, sercom And 57343US)
                sercom = IIf(True, sercom Or 16384US, sercom And 49151US)
                sercom = IIf(True, sercom Or 32768US, sercom And 32767US)
                IndataConfig(71) = sercom
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Code for the CheckBox9/CheckBox10 pair: 0 means only CheckBox9, 1 only CheckBox10, 2 both.
    ''' startIndex sets it and WriteValue stores it in slot 24.
    ''' </summary>
    Dim sucessIndex As Integer
    ''' <summary>
    ''' Sets the CheckBox9/CheckBox10 pair from slot 24, the inverse of startIndex: 0 checks only
    ''' CheckBox9, 1 only CheckBox10, 2 both. Any other value leaves both boxes as they were. Val
    ''' turns text that does not start with a number into 0, so such a slot selects CheckBox9.
    ''' </summary>
    Private Sub selectCheck()
        Dim SelectIndex As Double = Val(IndataConfig(24))
        If SelectIndex = 0 Then
            CheckBox9.Checked = True
            CheckBox10.Checked = False
        ElseIf SelectIndex = 1 Then
            CheckBox10.Checked = True
            CheckBox9.Checked = False
        ElseIf SelectIndex = 2 Then
            CheckBox10.Checked = True
            CheckBox9.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Maps the pair back to sucessIndex using the same 0/1/2 codes. With both boxes clear, no
    ''' branch matches and sucessIndex keeps its previous value, which is 0 if it was never set.
    ''' </summary>
    Private Sub startIndex()
        If CheckBox9.Checked = True And CheckBox10.Checked = False Then
            sucessIndex = 0
        ElseIf CheckBox10.Checked = True And CheckBox9.Checked = False Then
            sucessIndex = 1
        ElseIf CheckBox10.Checked = True And CheckBox9.Checked = True Then
            sucessIndex = 2
        End If
    End Sub
    ''' <summary>
    ''' Re-checks CheckBox9 when the pointer leaves the group with neither box checked, which gives
    ''' code 0 in startIndex. Nothing restores the pair until the pointer leaves.
    ''' </summary>
    Private Sub GroupBox11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox11.MouseLeave
        If CheckBox10.Checked = False And CheckBox9.Checked = False Then
            CheckBox9.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by CheckBox1 and CheckBox3, but only CheckBox3's state picks the branch. When
    ''' CheckBox3 is checked, Panel6 and Panels 8 to 11 are enabled and CheckBox1 is forced on,
    ''' while SpeedFlag and NumericUpDown1 keep their earlier state. When CheckBox3 is clear,
    ''' SpeedFlag and NumericUpDown1 follow CheckBox1, and those panels are disabled.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox3.Click
        If CheckBox3.Checked = True Then
            Panel6.Enabled = True

            ' Setting Checked from code raises CheckedChanged, not Click, so this line does not
            ' run the handler again.
            CheckBox1.Checked = True

            Panel8.Enabled = True
            Panel9.Enabled = True
            Panel10.Enabled = True
            Panel11.Enabled = True
        Else
            SpeedFlag = CheckBox1.Checked
            NumericUpDown1.Enabled = CheckBox1.Checked
            ' With the first ComboBox1 item selected, CheckBox9 and NumericUpDown6 are tied to
            ' CheckBox1. Clearing CheckBox1 then clears CheckBox9 as well. If CheckBox10 is also
            ' clear, startIndex keeps its earlier code.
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
        ' Set in both branches, so GroupBox1 is enabled exactly when CheckBox3 is checked.
        GroupBox1.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Mirrors each listed NumericUpDown into its paired TrackBar, chosen by the sender's Name, so
    ''' a renamed control simply stops matching because there is no Case Else. CType from Decimal to
    ''' Integer rounds to the nearest whole number with ties to even, so 2.5 becomes 2 and 3.5
    ''' becomes 4. TrackBar.Value throws ArgumentOutOfRangeException outside Minimum to Maximum, so
    ''' each box's range has to fit its track bar's.
    ''' </summary>
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        ' Mono's TrackBar checks its range even between BeginInit and EndInit, so the designer's
        ' values are not mirrored while the page is being built.
        If Not IsHandleCreated Then Exit Sub
        ' The cast holds because every event in the Handles list comes from a NumericUpDown.
        Dim currentControl As NumericUpDown = CType(sender, NumericUpDown)
        Select Case currentControl.Name
            Case "NumericUpDown3"
                TrackBar1.Value = CType(NumericUpDown3.Value, Integer)
            Case "NumericUpDown4"
                TrackBar2.Value = CType(NumericUpDown4.Value, Integer)
            Case "NumericUpDown5"
                TrackBar3.Value = CType(NumericUpDown5.Value, Integer)
            Case "NumericUpDown6"
                TrackBar25.Value = CType(NumericUpDown6.Value, Integer)
            Case "NumericUpDown7"
                TrackBar26.Value = CType(NumericUpDown7.Value, Integer)
            ' WriteValue reads NumericUpDown9, 10, 12 and 13 themselves, not TrackBar4, 5, 7 and
            ' 8, so for these pairs the track bar only follows the box.
            Case "NumericUpDown9" '6.24
                TrackBar4.Value = CType(NumericUpDown9.Value, Integer)
            Case "NumericUpDown10"
                TrackBar5.Value = CType(NumericUpDown10.Value, Integer)
            Case "NumericUpDown12"
                TrackBar7.Value = CType(NumericUpDown12.Value, Integer)
            Case "NumericUpDown13"
                TrackBar8.Value = CType(NumericUpDown13.Value, Integer)

            ' TrackBar6 is what WriteValue stores in slot 73 for models other than EVRILINS at 37
            ' or above.
            Case "NumericUpDown11"
                TrackBar6.Value = CType(NumericUpDown11.Value, Integer)

            ' TrackBar9 lands in slot 75 for EVRILINS and in slot 74 for other models.
            Case "NumericUpDown14"
                TrackBar9.Value = CType(NumericUpDown14.Value, Integer)
            ' TrackBar11 is stored in slot 75 only for EVRILINA.
            Case "NumericUpDown16"
                TrackBar11.Value = CType(NumericUpDown16.Value, Integer)

            ' TrackBar10 lands in slot 74 for EVRILINS and in slot 89 for other models.
            Case "NumericUpDown15"
                TrackBar10.Value = CType(NumericUpDown15.Value, Integer)
        End Select

    End Sub
End Class
