''' <summary>
''' I/O 口监控页（&amp;H110100）：轮询读寄存器 256 起 112 字到 RealTimeData(0..111)。
''' </summary>
Public Class Frm_EVRILIN_IO

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' Each tick redraws Panel1 from the 112 values starting at RealTimeData(0), with 256 as
        ' the first register.
        ShowValueGrid(Panel1, RealTimeData, 0, 112, 256)
    End Sub

    Private Sub Frm_EVRILIN_IO_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer here ends the redraws that Load started.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_EVRILIN_IO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TmrDisplay.Enabled = True
    End Sub
End Class
