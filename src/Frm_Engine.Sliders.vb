' Holds part of a form where each slider has a numeric box and a text label showing its value with
' a unit. One handler takes the ValueChanged event of every slider, copies the slider's value into
' its numeric box and rewrites its label. The first slider's value is a speed in r/min. It is the
' base for two percentage sliders, whose labels also show that percentage converted to r/min.
' Moving the first slider therefore refreshes all three labels, while moving a percentage slider
' refreshes only its own.
Partial Public Class Frm_Engine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These labels are the readouts that the slider handler writes, each pairing a value with its
    ''' unit text.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label

#Region "滑动条和数值条事件"
    ''' <summary>
    ''' Shared value-change handler for every slider on this screen. It picks the slider by its Name
    ''' string, so renaming a TrackBar in the designer silently stops its field and label from
    ''' updating.
    ''' </summary>
    Private Sub TrackBarObj_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar4.ValueChanged, TrackBar5.ValueChanged, TrackBar6.ValueChanged, TrackBar7.ValueChanged, TrackBar8.ValueChanged, TrackBar9.ValueChanged, TrackBar10.ValueChanged, TrackBar11.ValueChanged, TrackBar25.ValueChanged, TrackBar26.ValueChanged
        Dim NewTrackBar As System.Windows.Forms.TrackBar
        ' The implicit narrowing from Object to TrackBar compiles only with Option Strict Off; it
        ' succeeds because only TrackBar events are wired to this handler.
        NewTrackBar = sender
        Select Case NewTrackBar.Name
            Case Is = "TrackBar1"
                ' Each numeric box's Minimum and Maximum must cover its slider's range, because
                ' setting Value outside them throws.
                NumericUpDown3.Value = TrackBar1.Value
                Label42.Text = TrackBar1.Value & "r/min"
                ' Format with "0" rounds to a whole number; for example, a base of 1500 and 40
                ' gives 1500*40/100 = 600, shown as "40%(600r/min)".
                Label44.Text = TrackBar2.Value & "%" & "(" & Format((Val(TrackBar1.Value)) * (TrackBar2.Value) / 100, "0") & "r/min)"
                Label10.Text = TrackBar25.Value & "%" & "(" & Format((Val(TrackBar1.Value)) * (TrackBar25.Value) / 100, "0") & "r/min)"
            Case Is = "TrackBar2"
                NumericUpDown4.Value = TrackBar2.Value
                ' TrackBar1's current value is read as the base, so this stays consistent without
                ' TrackBar1 changing.
                Label44.Text = TrackBar2.Value & "%" & "(" & Format((Val(TrackBar1.Value)) * (TrackBar2.Value) / 100, "0") & "r/min)"
            Case Is = "TrackBar3"
                NumericUpDown5.Value = TrackBar3.Value
                Label7.Text = TrackBar3.Value & "kPa"
            Case Is = "TrackBar25"
                NumericUpDown6.Value = TrackBar25.Value
                Label10.Text = TrackBar25.Value & "%" & "(" & Format((Val(TrackBar1.Value)) * (TrackBar25.Value) / 100, "0") & "r/min)"
            Case Is = "TrackBar26"
                NumericUpDown7.Value = TrackBar26.Value
                Label12.Text = TrackBar26.Value & "kpa"
            Case Is = "TrackBar4"
                ' Slider and box numbers don't line up here (4 to 9, 5 to 10 and so on), so the
                ' pairing exists only in these cases.
                NumericUpDown9.Value = TrackBar4.Value
                Label21.Text = TrackBar4.Value & "%"
            Case Is = "TrackBar5"
                NumericUpDown10.Value = TrackBar5.Value
                Label27.Text = TrackBar5.Value & "s"
            Case Is = "TrackBar8"
                NumericUpDown13.Value = TrackBar8.Value
                Label37.Text = TrackBar8.Value & "%"
            Case Is = "TrackBar7"
                NumericUpDown12.Value = TrackBar7.Value
                Label35.Text = TrackBar7.Value & "%"
            Case Is = "TrackBar6"
                NumericUpDown11.Value = TrackBar6.Value
                Label31.Text = TrackBar6.Value & "s"
            Case Is = "TrackBar9"
                NumericUpDown14.Value = TrackBar9.Value
                Label45.Text = TrackBar9.Value & "r/min"
            Case Is = "TrackBar11"
                NumericUpDown16.Value = TrackBar11.Value
                Label51.Text = TrackBar11.Value & "s"
            Case Is = "TrackBar10"
                NumericUpDown15.Value = TrackBar10.Value
                Label56.Text = TrackBar10.Value & "kpa"
            ' A slider whose name matches no case updates nothing.
            Case Else
        End Select
    End Sub

#End Region

End Class
