''' <summary>
''' Edits a group of battery settings held in the shared IndataConfig table through paired sliders
''' and number boxes. Bat_Frm_Num picks the slot set: page 1 uses slots 38–45 and shows Panel10, and
''' any other value uses slots 2481–2487 and leaves TrackBar3 out. ReadValue copies table values
''' into the sliders, and the slider change handler mirrors each one into its number box and labels.
''' Edits in a number box flow back to its slider. WriteValue copies slider values back into the
''' table on close, or when the enabled state changes while ReadWriteFlag is 2.
''' </summary>
Public Class Frm_Bat
    ''' <summary>
    ''' Set only after a read completes, so closing after a failed read does not overwrite the table
    ''' with whatever the sliders hold.
    ''' </summary>
    Private Value_Loaded As Boolean = False                      '画面值已读取

    ''' <summary>
    ''' ReadWriteFlag is a one-shot request: 1 reloads from the table and 2 saves to it. It is
    ''' cleared afterwards, so later enable or disable toggles do nothing until it is set again.
    ''' </summary>
    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub

    ''' <summary>
    ''' Saves edits back on close, but only if the sliders were filled from the table.
    ''' </summary>
    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Value_Loaded Then
            Call WriteValue()
        End If
    End Sub

    Private Sub Frm_Volt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadValue()
    End Sub
    ''' <summary>
    ''' Each slider assignment raises the slider change handler, which updates the number boxes and
    ''' labels. An out-of-range value throws before Value_Loaded is set.
    ''' </summary>
    Private Sub ReadValue()
        Try
            If Bat_Frm_Num = 1 Then
                ' Slot order does not follow slider order: slot 39 feeds TrackBar1 and slot 38
                ' feeds TrackBar3.
                TrackBar1.Value = IndataConfig(39)
                TrackBar3.Value = IndataConfig(38)
                TrackBar6.Value = IndataConfig(40)
                TrackBar7.Value = IndataConfig(42)
                TrackBar4.Value = IndataConfig(45)
                TrackBar8.Value = IndataConfig(41)
                TrackBar9.Value = IndataConfig(43)
                TrackBar5.Value = IndataConfig(44)
                Panel10.Visible = True

            Else
                Panel10.Visible = False
                TrackBar1.Value = IndataConfig(2481)
                TrackBar6.Value = IndataConfig(2482)
                TrackBar7.Value = IndataConfig(2484)
                TrackBar4.Value = IndataConfig(2487)
                TrackBar8.Value = IndataConfig(2483)
                TrackBar9.Value = IndataConfig(2485)
                TrackBar5.Value = IndataConfig(2486)

            End If

            Value_Loaded = True
        Catch ex As Exception
            ' This runs when a stored value is outside its slider range or the table cannot be
            ' read. For these two models, a failure on the standby page writes defaults into slots
            ' 2481–2487, the only ones it reads, and the read runs again; the main page (form
            ' number 1) reads none of them, so it reports the error.
            If (InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS") And Bat_Frm_Num <> 1 Then
                ' Defaults are in slider units: 240 goes to TrackBar1, which holds tenths of a
                ' volt (24.0 V), and the rest are slider percentages.
                IndataConfig(2481) = 240
                IndataConfig(2482) = 125
                IndataConfig(2484) = 80
                IndataConfig(2487) = 100
                IndataConfig(2483) = 125
                IndataConfig(2485) = 80
                IndataConfig(2486) = 80

                ' Repeats the read with the defaults in place; a successful pass sets
                ' Value_Loaded.
                Call ReadValue()

            Else
                MsgBox(Text & "   " & Info(ParaSet.info_Text.读取配置数据错误))
            End If

        End Try
    End Sub



    ''' <summary>
    ''' Public so other code can save. Page 1 stores eight sliders including TrackBar3, and the
    ''' other page stores seven. Errors are shown and not rethrown.
    ''' </summary>
    Public Sub WriteValue()
        Try
            If Bat_Frm_Num = 1 Then

                IndataConfig(39) = TrackBar1.Value
                IndataConfig(38) = TrackBar3.Value
                IndataConfig(40) = TrackBar6.Value
                IndataConfig(42) = TrackBar7.Value
                IndataConfig(45) = TrackBar4.Value
                IndataConfig(41) = TrackBar8.Value
                IndataConfig(43) = TrackBar9.Value
                IndataConfig(44) = TrackBar5.Value

            Else
                IndataConfig(2481) = TrackBar1.Value
                IndataConfig(2482) = TrackBar6.Value
                IndataConfig(2484) = TrackBar7.Value
                IndataConfig(2487) = TrackBar4.Value
                IndataConfig(2483) = TrackBar8.Value
                IndataConfig(2485) = TrackBar9.Value
                IndataConfig(2486) = TrackBar5.Value

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' The two voltage boxes hold volts while their sliders hold tenths, so they scale by 10 (24.0
    ''' → 240); the percentage boxes map one to one. Setting a slider raises its change handler,
    ''' which writes the same value back. An equal value raises no further event, so the loop stops.
    ''' </summary>
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown9.ValueChanged
        Dim mySender As NumericUpDown = sender
        Select Case mySender.Name
            Case "NumericUpDown1"
                TrackBar1.Value = NumericUpDown1.Value * 10
            Case "NumericUpDown3"
                TrackBar3.Value = NumericUpDown3.Value * 10
            Case "NumericUpDown4"
                TrackBar4.Value = NumericUpDown4.Value
            Case "NumericUpDown5"
                TrackBar5.Value = NumericUpDown5.Value
            Case "NumericUpDown6"
                TrackBar6.Value = NumericUpDown6.Value
            Case "NumericUpDown7"
                TrackBar7.Value = NumericUpDown7.Value
            Case "NumericUpDown8"
                TrackBar8.Value = NumericUpDown8.Value
            Case "NumericUpDown9"
                TrackBar9.Value = NumericUpDown9.Value
        End Select
    End Sub

    ''' <summary>
    ''' Despite its name this handles ValueChanged, so it runs for values set by code as well as for
    ''' scrolling.
    ''' </summary>
    Private Sub TrackBarNum_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar3.ValueChanged, TrackBar6.ValueChanged, TrackBar7.ValueChanged, TrackBar4.ValueChanged, TrackBar8.ValueChanged, TrackBar9.ValueChanged, TrackBar5.ValueChanged
        Dim myTrackBar As TrackBar = sender
        Select Case myTrackBar.Name
            Case "TrackBar1"
                ' Divides by 10 to show volts, e.g. 240 → 24 V.
                NumericUpDown1.Value = Val(TrackBar1.Value / 10)
                Label2.Text = Val(TrackBar1.Value / 10) & "V"
                ' TrackBar1 is the base voltage for every percentage label, so changing it
                ' recomputes all six as TrackBar1 × percent / 1000, e.g. 240 × 80 / 1000 = 19.2 V
                ' at 80%.
                Label7.Text = TrackBar5.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar5.Value / 1000, "0.0") & "V" & ")"
                Label1.Text = TrackBar4.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar4.Value / 1000, "0.0") & "V" & ")"
                Label19.Text = TrackBar6.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar6.Value / 1000, "0.0") & "V" & ")"
                Label12.Text = TrackBar7.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar7.Value / 1000, "0.0") & "V" & ")"
                Label29.Text = TrackBar8.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar8.Value / 1000, "0.0") & "V" & ")"
                Label25.Text = TrackBar9.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar9.Value / 1000, "0.0") & "V" & ")"

            Case "TrackBar3"
                ' TrackBar3 is a separate voltage with no percentage labels tied to it.
                NumericUpDown3.Value = Val(TrackBar3.Value / 10)
                Label51.Text = Val(TrackBar3.Value / 10) & "V"
            Case "TrackBar4"
                NumericUpDown4.Value = TrackBar4.Value
                ' Each percentage slider refreshes only its own label, still using TrackBar1 as
                ' the base.
                Label1.Text = TrackBar4.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar4.Value / 1000, "0.0") & "V" & ")"
            Case "TrackBar5"
                NumericUpDown5.Value = TrackBar5.Value
                Label7.Text = TrackBar5.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar5.Value / 1000, "0.0") & "V" & ")"
            Case "TrackBar6"
                NumericUpDown6.Value = TrackBar6.Value
                Label19.Text = TrackBar6.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar6.Value / 1000, "0.0") & "V" & ")"
            Case "TrackBar7"
                NumericUpDown7.Value = TrackBar7.Value
                Label12.Text = TrackBar7.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar7.Value / 1000, "0.0") & "V" & ")"
            Case "TrackBar8"
                NumericUpDown8.Value = TrackBar8.Value
                Label29.Text = TrackBar8.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar8.Value / 1000, "0.0") & "V" & ")"
            Case "TrackBar9"
                NumericUpDown9.Value = TrackBar9.Value
                Label25.Text = TrackBar9.Value & "%" & "(" & Format(Val(TrackBar1.Value) * TrackBar9.Value / 1000, "0.0") & "V" & ")"
        End Select
    End Sub
End Class
