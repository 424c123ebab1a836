' Keeps a page of setting controls in step and packs their state into numbered IndataConfig slots.
' WriteValue reads check boxes, combo boxes, spin boxes and track bars into fixed slot positions,
' packing groups of check boxes into 16-bit masks. CheckBox9 and CheckBox10 together encode a
' three-way choice held in sucessIndex: selectCheck sets the boxes from slot 24, startIndex turns
' the boxes back into the index, and the GroupBox11 mouse-leave handler keeps at least one box
' checked. Spin boxes and track bars mirror each other through two handlers that pick the partner
' control by its Name, and the track bar handler also refreshes the unit labels. The
' CheckBox1/CheckBox3 click handler enables or disables panels to match those two boxes.
Partial Public Class Frm_Engine_9000S
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach to them; most of these spin
    ''' boxes are paired with a track bar in MultiNumericUpDown_ValueChanged.
    ''' </summary>
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Three-way code for the CheckBox9/CheckBox10 pair: 0 means only CheckBox9, 1 means only
    ''' CheckBox10, 2 means both. It is set only by startIndex and read by WriteValue.
    ''' </summary>
    Dim sucessIndex As Integer
#Region "CONFIG"
    ''' <summary>
    ''' Copies the current control state into IndataConfig by fixed slot number, so a control's
    ''' position in the array is its identity; moving a slot changes what readers of that index see.
    ''' </summary>
    Private Sub WriteValue()
        Try

            ' IIf returns Object, so the checked state is stored as the number 1 or 0 rather than
            ' as a Boolean.
            IndataConfig(16) = IIf(CheckBox3.Checked, 1, 0)
            ' SelectedIndex is -1 when no item is selected, and that -1 is stored as is.
            IndataConfig(17) = ComboBox1.SelectedIndex
            ' Stored one-based: the first item gives 1, and no selection (-1) gives 0.
            IndataConfig(18) = ComboBox2.SelectedIndex + 1
            IndataConfig(19) = NumericUpDown1.Value
            IndataConfig(20) = TrackBar1.Value
            IndataConfig(21) = TrackBar2.Value
            IndataConfig(22) = TrackBar3.Value
            IndataConfig(23) = NumericUpDown2.Value
            IndataConfig(25) = TrackBar25.Value
            IndataConfig(26) = TrackBar26.Value
            ' Written from the field, not from the check boxes, so this slot only reflects the
            ' boxes as of the last startIndex call; WriteValue does not call it.
            IndataConfig(24) = sucessIndex
            IndataConfig(27) = ComboBox3.SelectedIndex
            IndataConfig(49) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(65) = NumericUpDown8.Value
            ' Each of the sixteen steps sets or clears one bit from one check box, in order from
            ' bit 0 to bit 15. Example: only CheckBox20 and CheckBox23 checked gives 1 Or 8 = 9.
            Dim value As UShort = 0
            value = IIf(CheckBox20.Checked = True, value Or 1, value And &HFFFE)
            value = IIf(CheckBox21.Checked = True, value Or 2, value And &HFFFD)
            value = IIf(CheckBox22.Checked = True, value Or 4, value And &HFFFB)
            value = IIf(CheckBox23.Checked = True, value Or 8, value And &HFFF7)
            value = IIf(CheckBox24.Checked = True, value Or 16, value And &HFFEF)
            value = IIf(CheckBox25.Checked = True, value Or 32, value And &HFFDF)
            value = IIf(CheckBox26.Checked = True, value Or 64, value And &HFFBF)
            value = IIf(CheckBox27.Checked = True, value Or 128, value And &HFF7F)
            value = IIf(CheckBox28.Checked = True, value Or 256, value And &HFEFF)
            value = IIf(CheckBox29.Checked = True, value Or 512, value And &HFDFF)
            value = IIf(CheckBox30.Checked = True, value Or 1024, value And &HFBFF)
            value = IIf(CheckBox31.Checked = True, value Or 2048, value And &HF7FF)
            value = IIf(CheckBox32.Checked = True, value Or 4096, value And &HEFFF)
            value = IIf(CheckBox33.Checked = True, value Or 8192, value And &HDFFF)
            value = IIf(CheckBox34.Checked = True, value Or 16384, value And &HBFFF)
            value = IIf(CheckBox35.Checked = True, value Or 32768, value And &H7FFF)
            IndataConfig(70) = value
            IndataConfig(73) = TrackBar6.Value
            IndataConfig(75) = TrackBar9.Value
            IndataConfig(74) = TrackBar10.Value
            IndataConfig(72) = IIf(CheckBox4.Checked, 1, 0)


            IndataConfig(66) = NumericUpDown9.Value
            IndataConfig(67) = NumericUpDown10.Value
            IndataConfig(69) = NumericUpDown13.Value
            IndataConfig(70) = NumericUpDown12.Value
            IndataConfig(73) = IIf(CheckBox4.Checked, 1, 0)
            IndataConfig(68) = IIf(CheckBox5.Checked, 1, 0)

            ' Every step below decides its bit outright (Or to set, And with the inverse mask to
            ' clear), so the result depends only on the check boxes and not on the starting value.
            value = 0
            value = IIf(CheckBox20.Checked = True, value Or 1, value And &HFFFE)
            value = IIf(CheckBox21.Checked = True, value Or 2, value And &HFFFD)
            value = IIf(CheckBox22.Checked = True, value Or 4, value And &HFFFB)
            value = IIf(CheckBox23.Checked = True, value Or 8, value And &HFFF7)
            value = IIf(CheckBox24.Checked = True, value Or 16, value And &HFFEF)
            value = IIf(CheckBox25.Checked = True, value Or 32, value And &HFFDF)
            value = IIf(CheckBox26.Checked = True, value Or 64, value And &HFFBF)
            value = IIf(CheckBox27.Checked = True, value Or 128, value And &HFF7F)
            value = IIf(CheckBox28.Checked = True, value Or 256, value And &HFEFF)
            value = IIf(CheckBox29.Checked = True, value Or 512, value And &HFDFF)
            value = IIf(CheckBox30.Checked = True, value Or 1024, value And &HFBFF)
            value = IIf(CheckBox31.Checked = True, value Or 2048, value And &HF7FF)
            value = IIf(CheckBox32.Checked = True, value Or 4096, value And &HEFFF)
            value = IIf(CheckBox33.Checked = True, value Or 8192, value And &HDFFF)
            value = IIf(CheckBox34.Checked = True, value Or 16384, value And &HBFFF)
            value = IIf(CheckBox35.Checked = True, value Or 32768, value And &H7FFF)
            IndataConfig(71) = value


            ' Only the low three bits come from CheckBox6, CheckBox7 and CheckBox8; the IIf(True,
            ' ...) steps always set bits 3 to 15. Example: only CheckBox6 checked gives &HFFF8 Or
            ' 1 = &HFFF9.
            value = 0
            value = IIf(CheckBox6.Checked = True, value Or 1, value And &HFFFE)
            value = IIf(CheckBox7.Checked = True, value Or 2, value And &HFFFD)
            value = IIf(CheckBox8.Checked = True, value Or 4, value And &HFFFB)
            value = IIf(True, value Or 8, value And &HFFF7)
            value = IIf(True, value Or 16, value And &HFFEF)
            value = IIf(True, value Or 32, value And &HFFDF)
            value = IIf(True, value Or 64, value And &HFFBF)
            value = IIf(True, value Or 128, value And &HFF7F)
            value = IIf(True, value Or 256, value And &HFEFF)
            value = IIf(True, value Or 512, value And &HFDFF)
            value = IIf(True, value Or 1024, value And &HFBFF)
            value = IIf(True, value Or 2048, value And &HF7FF)
            value = IIf(True, value Or 4096, value And &HEFFF)
            value = IIf(True, value Or 8192, value And &HDFFF)
            value = IIf(True, value Or 16384, value And &HBFFF)
            value = IIf(True, value Or 32768, value And &H7FFF)
            IndataConfig(72) = value

        Catch ex As Exception
            ' Any exception shows its full text in a message box; slots after the failing line
            ' keep their previous contents.
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Inverse of startIndex: Val turns slot 24 into a number and checks the matching boxes. Any
    ''' value other than 0, 1 or 2 leaves both boxes as they are.
    ''' </summary>
    Private Sub selectCheck()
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
    ''' <summary>
    ''' Inverse of selectCheck. If both boxes are unchecked no branch matches and sucessIndex keeps
    ''' its previous value.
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
    ''' Checks CheckBox9 when the pointer leaves with both boxes cleared, so the pair never stays in
    ''' the one state startIndex cannot encode.
    ''' </summary>
    Private Sub GroupBox11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox11.MouseLeave
        If CheckBox10.Checked = False And CheckBox9.Checked = False Then
            CheckBox9.Checked = True
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Shared by CheckBox1 and CheckBox3, so the result depends only on the two boxes' states, not
    ''' on which one was clicked. With CheckBox3 checked, CheckBox1 is forced on and panels 6 and 8
    ''' to 11 are enabled.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox3.Click
        If CheckBox3.Checked Then
            Panel6.Enabled = True
            CheckBox1.Checked = True
            Panel8.Enabled = True
            Panel9.Enabled = True
            Panel10.Enabled = True
            Panel11.Enabled = True
        Else
            ' CheckBox3 is off here, so CheckBox1 alone drives SpeedFlag and NumericUpDown1;
            ' Panel5 is enabled only on this path and is never disabled in this handler.
            SpeedFlag = CheckBox1.Checked
            NumericUpDown1.Enabled = CheckBox1.Checked
            ' Only when ComboBox1 shows its first item do CheckBox9 and NumericUpDown6 follow
            ' CheckBox1; for other items they are left untouched.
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
        ' GroupBox1 follows CheckBox3 on both paths.
        GroupBox1.Enabled = CheckBox3.Checked

    End Sub
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        ' Mono's TrackBar checks its range even between BeginInit and EndInit, so the designer's
        ' values are not mirrored while the page is being built.
        If Not IsHandleCreated Then Exit Sub
        ' The partner track bar is chosen by the control's Name string, so renaming a spin box
        ' silently stops its mirroring. Spin boxes not named here (for example NumericUpDown8)
        ' have no track bar.
        Dim obj As NumericUpDown = CType(sender, NumericUpDown)
        Dim str As String = obj.Name
        If str = "NumericUpDown3" Then
            ' TrackBar.Value throws ArgumentOutOfRangeException outside the bar's
            ' Minimum..Maximum, so each spin box range must lie within its track bar's range.
            TrackBar1.Value = NumericUpDown3.Value
        ElseIf str = "NumericUpDown4" Then
            TrackBar2.Value = NumericUpDown4.Value
        ElseIf str = "NumericUpDown5" Then
            TrackBar3.Value = NumericUpDown5.Value
        ElseIf str = "NumericUpDown6" Then
            TrackBar25.Value = NumericUpDown6.Value
        ElseIf str = "NumericUpDown7" Then
            TrackBar26.Value = NumericUpDown7.Value
        ElseIf str = "NumericUpDown9" Then
            TrackBar4.Value = NumericUpDown9.Value
        ElseIf str = "NumericUpDown10" Then
            TrackBar5.Value = NumericUpDown10.Value
        ElseIf str = "NumericUpDown12" Then
            TrackBar7.Value = NumericUpDown12.Value
        ElseIf str = "NumericUpDown13" Then
            TrackBar8.Value = NumericUpDown13.Value
        ElseIf str = "NumericUpDown11" Then
            TrackBar6.Value = NumericUpDown11.Value
        ElseIf str = "NumericUpDown14" Then
            TrackBar9.Value = NumericUpDown14.Value
        ElseIf str = "NumericUpDown16" Then
            TrackBar11.Value = NumericUpDown16.Value
        ElseIf str = "NumericUpDown15" Then
            TrackBar10.Value = NumericUpDown15.Value

        End If


    End Sub
    ''' <summary>
    ''' Runs on every track bar value change, by the user or by ReadValue. Setting the spin box
    ''' value raises its ValueChanged, which writes the same value back to the track bar; an
    ''' unchanged value raises nothing, so this does not loop.
    ''' </summary>
    Private Sub TrackBarObj_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar4.ValueChanged, TrackBar5.ValueChanged, TrackBar6.ValueChanged, TrackBar7.ValueChanged, TrackBar8.ValueChanged, TrackBar9.ValueChanged, TrackBar10.ValueChanged, TrackBar11.ValueChanged, TrackBar25.ValueChanged, TrackBar26.ValueChanged
        ' Dispatches on Name the same way as the spin box handler; each branch copies the value to
        ' the paired spin box and rewrites the unit label for that setting.
        Dim obj As TrackBar = CType(sender, TrackBar)
        Dim str As String = obj.Name
        If str = "TrackBar1" Then
            NumericUpDown3.Value = TrackBar1.Value
            Label42.Text = TrackBar1.Value & "r/min"
            ' The percentage labels show the percent together with that share of TrackBar1's
            ' speed, rounded by Format "0". Example: TrackBar1 = 1500 and TrackBar2 = 80 give
            ' "80%(1200r/min)".
            Label44.Text = TrackBar2.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar2.Value / 100, "0") & "r/min)"
            ' Label44 and Label10 both depend on TrackBar1, so a TrackBar1 change refreshes them
            ' here as well as in their own branches.
            Label10.Text = TrackBar25.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar25.Value / 100, "0") & "r/min)"
        ElseIf str = "TrackBar2" Then
            NumericUpDown4.Value = TrackBar2.Value
            Label44.Text = TrackBar2.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar2.Value / 100, "0") & "r/min)"
        ElseIf str = "TrackBar3" Then
            NumericUpDown5.Value = TrackBar3.Value
            Label7.Text = TrackBar3.Value & "kPa"
        ElseIf str = "TrackBar25" Then
            NumericUpDown6.Value = TrackBar25.Value
            Label10.Text = TrackBar25.Value & "%(" & Format(Val(TrackBar1.Value) * TrackBar25.Value / 100, "0") & "r/min)"

        ElseIf str = "TrackBar26" Then
            NumericUpDown7.Value = TrackBar26.Value
            Label12.Text = TrackBar26.Value & "kpa"

        ElseIf str = "TrackBar4" Then
            ' From here on each label simply appends a fixed unit to the raw value, for example 35
            ' becomes "35%" on Label21.
            NumericUpDown9.Value = TrackBar4.Value
            Label21.Text = TrackBar4.Value & "%"
        ElseIf str = "TrackBar5" Then
            NumericUpDown10.Value = TrackBar5.Value
            Label27.Text = TrackBar5.Value & "s"


        ElseIf str = "TrackBar8" Then
            NumericUpDown13.Value = TrackBar8.Value
            Label37.Text = TrackBar8.Value & "%"
        ElseIf str = "TrackBar7" Then
            NumericUpDown12.Value = TrackBar7.Value
            Label35.Text = TrackBar7.Value & "%"
        ElseIf str = "TrackBar6" Then
            NumericUpDown11.Value = TrackBar6.Value
            Label31.Text = TrackBar6.Value & "s"
        ElseIf str = "TrackBar9" Then
            NumericUpDown14.Value = TrackBar9.Value
            Label45.Text = TrackBar9.Value & "r/min"
        ElseIf str = "TrackBar11" Then
            ' TrackBar11 is paired with NumericUpDown16, and TrackBar10 below with
            ' NumericUpDown15; the numbers do not line up, so keep these pairs in step with the
            ' spin box handler.
            NumericUpDown16.Value = TrackBar11.Value
            Label51.Text = TrackBar11.Value & "s"
        ElseIf str = "TrackBar10" Then
            NumericUpDown15.Value = TrackBar10.Value
            Label56.Text = TrackBar10.Value & "kpa"

        End If
    End Sub
End Class
