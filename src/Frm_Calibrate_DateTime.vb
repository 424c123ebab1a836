''' <summary>
''' 日期/时间及累计数据页（&amp;H120000）：显示轮询读到的 256 起 112 个寄存器（RealTimeData(0..111)）。
''' 写时钟的寄存器在程序中没有出现，所以本页只显示。
''' </summary>
Public Class Frm_Calibrate_DateTime

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        If InitValue(1) <> 0 Then
            Label1.Text = "Running Time:"
            Label3.Text = "Total Fuel:"
            Label5.Text = "Registers 256-367:"
        End If
        ' The 112 empty rows are added once here, so each tick can overwrite them by index.
        For i = 0 To 111
            ListBox1.Items.Add("")
        Next i
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_DateTime_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TmrDisplay.Enabled = False
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        Dim i As Integer
        If ComData_Err Or Com_Err Then Exit Sub
        ' 21、22、23 为 时:分:秒；37 为高 16 位、36 为低 16 位的累计油耗（同 Frm_EVRILIN_Data）。
        Label2.Text = Format(RealTimeData(21), "######0:") + Format(RealTimeData(22), "00:") + Format(RealTimeData(23), "00")
        ' CLng widens register 37 before the shift. For example, 37=2 and 36=5 give 131077L.
        Label4.Text = CStr((CLng(RealTimeData(37)) << 16) + RealTimeData(36)) + "L"
        For i = 0 To 111
            ' Row i is register 256+i, so row 0 reads "256 (0x0100) = …".
            ListBox1.Items(i) = String.Format("{0} (0x{0:X4}) = {1} (0x{1:X4})", 256 + i, RealTimeData(i))
        Next i
    End Sub
End Class
