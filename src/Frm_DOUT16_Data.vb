''' <summary>
''' DOUT16 数据显示页（&amp;H113000）：轮询读寄存器 1024 起 2 字到 RealTimeData(206..207)。
''' </summary>
Public Class Frm_DOUT16_Data

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' Each tick redraws Panel1 from RealTimeData(206..207), labelled as registers 1024 onward.
        ShowValueGrid(Panel1, RealTimeData, 206, 2, 1024)
    End Sub

    Private Sub Frm_DOUT16_Data_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped here, having been started in Load.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_DOUT16_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TmrDisplay.Enabled = True
    End Sub
End Class
