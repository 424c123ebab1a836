' Shows a set of engine readings taken from the shared RealTimeData array and gives the row of
' command buttons bilingual tooltips. When RadioButton1 becomes checked, each value label is
' filled through the formatting helpers below. Each caption label is set in Chinese when
' InitValue(1) is 0 and in English otherwise. The shared helpers turn raw 16-bit readings into
' text: GetMonitorValue and GetMonitorValue65535 map reserved codes to "++++" or "####" and apply
' decimal scaling, and GetTempValue builds on GetMonitorValue to add units and an optional
' Fahrenheit figure.
Imports System.Math

Partial Public Class Frm_EVRILIN_Data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Command buttons Button17 to Button23 share one MouseEnter and one MouseLeave handler, which
    ''' pick the tooltip text by the control's Name.
    ''' </summary>
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    ''' <summary>
    ''' One tooltip is shared by all seven command buttons, so its text is replaced on every
    ''' MouseEnter rather than set once.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checking this button is what fills the value and caption labels below; nothing in this code
    ''' refreshes them while it stays checked.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label

    ''' <summary>
    ''' The tooltip text is chosen from the button's Name, so renaming a button in the designer
    ''' silently gives it an empty tooltip. The language branch uses the same InitValue(1) test as
    ''' the caption labels.
    ''' </summary>
    Private Sub ButtonNum_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.MouseEnter, Button18.MouseEnter, Button19.MouseEnter, Button20.MouseEnter, Button21.MouseEnter, Button22.MouseEnter, Button23.MouseEnter
        Dim btn As Button = sender
        Dim btnText As String = ""
        btn.Cursor = Cursors.Hand
        If InitValue(1) = 0 Then
            Select Case btn.Name
                Case "Button17"
                    btnText = "停机"
                Case "Button18"
                    btnText = "遥控"
                Case "Button19"
                    btnText = "本控"
                Case "Button20"
                    btnText = "开机"
                Case "Button21"
                    btnText = "报警复位"
                Case "Button22"
                    btnText = "灯测试"
                Case "Button23"
                    btnText = "消音"
            End Select
        Else
            Select Case btn.Name
                Case "Button17"
                    btnText = "Stop"
                Case "Button18"
                    btnText = "Remote"
                Case "Button19"
                    btnText = "Local"
                Case "Button20"
                    btnText = "Start"
                Case "Button21"
                    btnText = "Alarm Restet"
                Case "Button22"
                    btnText = "Lamp Test"
                Case "Button23"
                    btnText = "Mute"
            End Select
        End If

        ToolTip1.SetToolTip(btn, btnText)
    End Sub

    ''' <summary>
    ''' Hides the shared tooltip on leave; the cursor is set to Hand again, the same as on enter.
    ''' </summary>
    Private Sub Button17_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.MouseLeave, Button18.MouseLeave, Button19.MouseLeave, Button20.MouseLeave, Button21.MouseLeave, Button22.MouseLeave, Button23.MouseLeave
        Dim btn As Button = sender
        btn.Cursor = Cursors.Hand
        ToolTip1.Hide(btn)
    End Sub


    ''' <summary>
    ''' The event also fires when the button is unchecked, but only the checked state does any work,
    ''' so unchecking leaves the last values and captions on screen. Most readings go through
    ''' Get_Sensor_DisData with a type code as the first argument. Temperatures go through
    ''' GetTempValue, so they show both °C and °F. The rail pressure goes through
    ''' GetMonitorValue65535 with one decimal place, because it has no "++++" code.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            Label35.Text = Get_Sensor_DisData(2, RealTimeData(27)) : Label36.Text = Get_Sensor_DisData(2, RealTimeData(28))
            Label32.Text = Get_Sensor_DisData(1, RealTimeData(29)) : Label33.Text = Get_Sensor_DisData(2, RealTimeData(30))
            Label34.Text = Get_Sensor_DisData(2, RealTimeData(31)) : Label3.Text = Get_Sensor_DisData(1, RealTimeData(32))
            Label4.Text = Get_Sensor_DisData(1, RealTimeData(33)) : Label6.Text = Get_Sensor_DisData(4, RealTimeData(34))
            Label21.Text = Get_Sensor_DisData(2, RealTimeData(73)) : Label23.Text = Get_Sensor_DisData(1, RealTimeData(74))
            Label51.Text = GetTempValue(RealTimeData(71)) : Label49.Text = GetTempValue(RealTimeData(72))
            Label42.Text = Get_Sensor_DisData(1, RealTimeData(77)) : Label55.Text = GetMonitorValue(RealTimeData(78)) & "%"
            Label101.Text = GetMonitorValue65535(RealTimeData(79), 1) & "MPa" : Label40.Text = GetTempValue(RealTimeData(93))
            Label103.Text = GetTempValue(RealTimeData(98))
            Label105.Text = GetTempValue(RealTimeData(99))
            Label108.Text = GetTempValue(RealTimeData(100))
            Label113.Text = GetTempValue(RealTimeData(101))
            ' The captions are rewritten on every check as well as the values, so a change to
            ' InitValue(1) is picked up the next time the button is checked.
            If InitValue(1) = 0 Then
                Label30.Text = "冷却液位" : Label31.Text = "机油温度"
                Label27.Text = "冷却液压力" : Label28.Text = "燃油压力"
                Label29.Text = "燃油温度" : Label1.Text = "进气口温度"
                Label2.Text = "排气口温度" : Label5.Text = "涡轮压力"
                Label22.Text = "低温冷却水温度" : Label24.Text = "低温冷却水压力"
                Label52.Text = "左排气温度" : Label50.Text = "右排气温度"
                Label41.Text = "ECU温度" : Label48.Text = "海水压力"
                Label56.Text = "扭矩百分比" : Label102.Text = "燃油高压共轨压力"
                Label104.Text = "左排温1"
                Label106.Text = "左排温2"
                Label109.Text = "右排温1"
                Label116.Text = "右排温2"
            Else
                Label30.Text = "Coolant Level" : Label31.Text = "Oil Temperature"
                Label27.Text = "Coolant Pressure" : Label28.Text = "Fuel Pressure"
                Label29.Text = "Fuel Temperature" : Label1.Text = "Inlet Temperature"
                Label2.Text = "Exhaust Temperature" : Label5.Text = "Turbo Pressure"
                Label22.Text = "Low Coolant Temp." : Label24.Text = "Low Coolant Pressure"
                Label52.Text = "Left Exhaust Temp." : Label50.Text = "Right Exhaust Temp."
                Label41.Text = "ECU Temp." : Label48.Text = "Sea Water Pressure"
                Label56.Text = "Torque Percentage" : Label102.Text = "Common Rail Pressure"
                Label104.Text = "Left Exhaust T.1"
                Label106.Text = "Left Exhaust T.2"
                Label109.Text = "Right Exhaust T.1"
                Label116.Text = "Right Exhaust T.2"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes the radio button act like a toggle. A click on a checked or hidden button clears it,
    ''' and any other click checks it. Clearing does not blank the labels, because CheckedChanged
    ''' ignores the unchecked state.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.Click
        If RadioButton1.Checked Or Not RadioButton1.Visible Then RadioButton1.Checked = False Else RadioButton1.Checked = True
    End Sub

    ''' <summary>
    ''' With Flag = 1 the result is Celsius only, with a space before the unit. Otherwise it is "C ,
    ''' F". If the reading is a reserved code, that code is repeated in both halves. Otherwise
    ''' Fahrenheit is 32 + value × 1.8, formatted with "###". For example, a value of 25 gives 32 +
    ''' 45 = 77, which prints as "25°C , 77°F".
    ''' </summary>
    Public Shared Function GetTempValue(ByVal TempValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        If Flag = 1 Then
            Return GetMonitorValue(TempValue) & " °C"
        Else
            If GetMonitorValue(TempValue) = "++++" Or GetMonitorValue(TempValue) = "####" Then
                Return GetMonitorValue(TempValue) & "°C , " & GetMonitorValue(TempValue) & "°F"
            Else
                ' The "#" placeholders round to a whole number and print no leading zero. A
                ' Fahrenheit result that rounds to 0 therefore shows no digits before "°F".
                Return GetMonitorValue(TempValue) & "°C , " & Format(32 + Cint16(TempValue) * 1.8, "###") & "°F"
            End If
        End If
    End Function
    ''' <summary>
    ''' 32767 and 32766 are checked on the raw unsigned value before any conversion, so they always
    ''' print as "++++" and "####". Point selects a fixed scale: 1, 2 or 3 divide by 10, 100 or 1000
    ''' and show that many decimals. For example, a value of 253 with Point 1 gives "25.3". Any
    ''' other Point, including the default of -1, returns the converted integer as text.
    ''' </summary>
    Public Shared Function GetMonitorValue(ByVal monitorValue As UInt16, Optional ByVal Point As Int32 = -1) As String
        If monitorValue = 32767 Then
            Return "++++"
        ElseIf monitorValue = 32766 Then
            Return "####"
        Else
            If Point = 1 Then
                Return Format(Cint16(monitorValue) / 10, "0.0")
            ElseIf Point = 2 Then
                Return Format(Cint16(monitorValue) / 100, "0.00")
            ElseIf Point = 3 Then
                Return Format(Cint16(monitorValue) / 1000, "0.000")
            Else
                Return Cint16(monitorValue)
            End If
        End If
    End Function
    ''' <summary>
    ''' Works the same as GetMonitorValue, but only 65534 is reserved, and it prints as "####".
    ''' 32767 and 32766 are scaled like ordinary readings here, and there is no "++++" result.
    ''' </summary>
    Public Shared Function GetMonitorValue65535(ByVal monitorValue As UInt16, Optional ByVal Point As Int32 = -1) As String
        If monitorValue = 65534 Then
            Return "####"
        Else
            If Point = 1 Then
                Return Format(Cint16(monitorValue) / 10, "0.0")
            ElseIf Point = 2 Then
                Return Format(Cint16(monitorValue) / 100, "0.00")
            ElseIf Point = 3 Then
                Return Format(Cint16(monitorValue) / 1000, "0.000")
            Else
                Return Cint16(monitorValue)
            End If
        End If
    End Function
End Class
