Partial Public Class Frm_Sensor1
    Inherits System.Windows.Forms.Form
    Private Value_Loaded As Boolean = False                      '画面值已读取

    ''' <summary>
    ''' Finds this page's block of IndataConfig from Sensor_Frm_Num, then fills the lists and loads
    ''' the values. ComboBox1's handler stays off (flagcombobox1) until the values are loaded.
    ''' </summary>
    Private Sub Frm_Sensor1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each band of 20 page numbers maps to its own block of IndataConfig; Sensor_Addr1 is the
        ' index within the band and 35 or 19 is the block stride. Example: Sensor_Frm_Num 3 gives
        ' 133 + 2 * 35 = 203. Numbers not covered by any branch, such as 252 and up, leave
        ' Sensor_Addr unchanged.
        If Sensor_Frm_Num < 20 Then
            Sensor_Addr1 = Sensor_Frm_Num - 1
            Sensor_Addr = 133 + (Sensor_Addr1 * 35)
        ElseIf Sensor_Frm_Num < 40 Then
            Sensor_Addr1 = Sensor_Frm_Num - 21
            Sensor_Addr = 689 + (Sensor_Addr1 * 35)
        ElseIf Sensor_Frm_Num < 60 Then
            Sensor_Addr1 = Sensor_Frm_Num - 41
            Sensor_Addr = 1569 + (Sensor_Addr1 * 35)
        ElseIf Sensor_Frm_Num < 80 Then
            Sensor_Addr1 = Sensor_Frm_Num - 61
            Sensor_Addr = 2583 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 100 Then
            Sensor_Addr1 = Sensor_Frm_Num - 81
            Sensor_Addr = 3197 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 120 Then
            Sensor_Addr1 = Sensor_Frm_Num - 101
            Sensor_Addr = 2893 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 140 Then
            Sensor_Addr1 = Sensor_Frm_Num - 121
            Sensor_Addr = 3507 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 160 Then
            Sensor_Addr1 = Sensor_Frm_Num - 141
            Sensor_Addr = 3197 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 180 Then
            Sensor_Addr1 = Sensor_Frm_Num - 161
            Sensor_Addr = 3811 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 200 Then
            Sensor_Addr1 = Sensor_Frm_Num - 181
            Sensor_Addr = 3811 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 220 Then
            Sensor_Addr1 = Sensor_Frm_Num - 201
            Sensor_Addr = 4014 + (Sensor_Addr1 * 19)
        ElseIf Sensor_Frm_Num < 230 Then
            ' EVRILINA AIN8 1-8: the 35-word blocks sent to the device from 4451 (EVRILIN_PY24).
            Sensor_Addr1 = Sensor_Frm_Num - 221
            Sensor_Addr = EVRILIN_PY24 + (Sensor_Addr1 * 35)
        ElseIf Sensor_Frm_Num < 250 Then
            ' EVRILINS AIN16-M02 1-12 (pages 231-242): 19-word blocks from 4217 (EVRILIN_PY23),
            ' followed by the speed words Frm_AIN16_M02_Speed reads at 4217 + 228.
            Sensor_Addr1 = Sensor_Frm_Num - 231
            Sensor_Addr = EVRILIN_PY23 + (Sensor_Addr1 * 19)
        ElseIf (Sensor_Frm_Num = 250) Or (Sensor_Frm_Num = 251) Then
            Sensor_Addr1 = Sensor_Frm_Num - 250
            Sensor_Addr = 2499 + Sensor_Addr1 * 35
        End If

        InitForm()
        ReadValue()
        flagcombobox1 = True
    End Sub

    ''' <summary>
    ''' ReadWriteFlag 1 reads and 2 writes; it is cleared afterwards, so each request runs once.
    ''' </summary>
    Private Sub Frm_Sensor1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Sensor1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' The return-value sliders (TrackBar15 high warning, TrackBar2 low warning) show their value in
    ''' their number box and label, as Frm_AIN8_2's slider handler does: tenths of an ampere for an
    ''' AIN8 current range (221-229, type 4), volts for its voltage range, r/min for the EVRILINS
    ''' speed ranges, else the unit of Curve_Type. T9Scroll keeps the box from writing back.
    ''' </summary>
    Private Sub TrackBarNum_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.ValueChanged, TrackBar2.ValueChanged
        Dim TrBar As TrackBar = sender
        Dim Num As NumericUpDown = If(TrBar Is TrackBar15, NumericUpDown6, NumericUpDown9)
        Dim Lbl As Label = If(TrBar Is TrackBar15, Label4, Label5)
        Dim Ain8 As Boolean = Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230
        Dim Speed As Boolean = ComboBox1.SelectedIndex = 4 And ((Sensor_Frm_Num > 238 And Sensor_Frm_Num < 241) Or (Sensor_Frm_Num > 4 And Sensor_Frm_Num < 9 And InitValue(0) = "EVRILINS"))
        T9Scroll = True
        If Ain8 And ComboBox1.SelectedIndex = 4 Then
            Lbl.Text = Format(TrBar.Value * 0.1, "0.0") & "A"
            Num.Value = CDec(TrBar.Value * 0.1)
        Else
            Lbl.Text = If(Ain8 And ComboBox1.SelectedIndex = 3, TrBar.Value & "V", If(Speed, TrBar.Value & "r/min", Frm_AIN8_2.Unit_Signed(Curve_Type, TrBar.Value)))
            Num.Value = TrBar.Value
        End If
        T9Scroll = False
    End Sub

    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown6.ValueChanged, NumericUpDown9.ValueChanged
        If T9Scroll Then Return
        Dim Num As NumericUpDown = sender
        Dim TrBar As TrackBar = If(Num Is NumericUpDown6, TrackBar15, TrackBar2)
        TrBar.Value = CInt(Num.Value * If(Sensor_Frm_Num > 220 And Sensor_Frm_Num < 230 And ComboBox1.SelectedIndex = 4, 10, 1))
    End Sub

    Private T9Scroll As Boolean

    ''' <summary>
    ''' Opens the curve editor on this page's curve list; its OK writes the points into this
    ''' page's block and selects the user curve in ComboBox2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Curve_CommBox = ComboBox2
        Curve_Caption = GroupBox1.Text & " " & ComboBox1.Text
        Frm_curve.Show()
    End Sub

End Class
