' Sets both calibration inputs from whichever range radio button is checked, and queues a
' one-value write request through the shared ComCmd.WriteJZData field, JZDataBuf, JZAddrBuf and
' WorkNum.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents AButton800 As System.Windows.Forms.RadioButton
    Friend WithEvents AButton300 As System.Windows.Forms.RadioButton
    Friend WithEvents AButton100 As System.Windows.Forms.RadioButton

    Public Structure ReadValue
        Dim Sensor() As UShort
        Dim Sensor_exp() As UShort
    End Structure
    Public Structure ReadXishu
        Dim Sensor() As UShort
        Dim Sensor_exp() As UShort
    End Structure
  
    ''' <summary>
    ''' One handler serves all three buttons, and the first checked one wins: AButton300 sets both
    ''' inputs to 12.207; with none checked, nothing changes.
    ''' </summary>
    Private Sub AButton100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AButton100.CheckedChanged, AButton300.CheckedChanged, AButton800.CheckedChanged
        Select Case True
            Case AButton100.Checked
                NumericUpDown32.Value = 4.095D
                NumericUpDown33.Value = 4.095D
            Case AButton300.Checked
                NumericUpDown32.Value = 12.207D
                NumericUpDown33.Value = 12.207D
            Case AButton800.Checked
                NumericUpDown32.Value = 33.277D
                NumericUpDown33.Value = 33.277D
        End Select
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        ' A nonzero WriteJZData means a write is still pending, so a new one is refused.
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ReDim JZAddrBuf(0)
        ' The buffers are resized to one element first, so the data holds just 1.
        JZDataBuf(0) = 1
        ' The command code is set only after the data buffer is ready.
        ComCmd.WriteJZData = 6528
        WorkNum = 8
    End Sub
End Class
