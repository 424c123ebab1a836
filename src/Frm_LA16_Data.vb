''' <summary>
''' LA16 数据显示页（&amp;H115000）：轮询读寄存器 1536 起 2 字到 RealTimeData(210..211)。
''' </summary>
Public Class Frm_LA16_Data

    ''' <summary>
    ''' The timer is switched on in Load and off in FormClosing, so Panel1 is refreshed from
    ''' RealTimeData only while this page is open.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowValueGrid(Panel1, RealTimeData, 210, 2, 1536)
    End Sub

    Private Sub Frm_LA16_Data_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disabled here so that no further ticks reach ShowValueGrid once closing begins.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_LA16_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TmrDisplay.Enabled = True
    End Sub
End Class
