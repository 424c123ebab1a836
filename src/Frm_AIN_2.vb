''' <summary>
''' AIN8-2 数据显示页（&amp;H11A00A）：轮询读寄存器 29456 起 10 字到 RealTimeAIN8_2(0..9)。
''' </summary>
Public Class Frm_AIN_2

    ''' <summary>
    ''' Polling runs only between Load, which turns the timer on, and FormClosing, which turns it
    ''' off.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowValueGrid(Panel1, RealTimeAIN8_2, 0, 10, 29456)
    End Sub

    Private Sub Frm_AIN_2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped first, so no further tick redraws Panel1 while the form closes.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_AIN_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TmrDisplay.Enabled = True
    End Sub
End Class
