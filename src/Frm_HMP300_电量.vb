''' <summary>
''' HMP300 数据显示页（&amp;H11B000）：轮询读寄存器 30729 起 83 字，放进 RealTimeData(446..528)，
''' 所以 RealTimeData(446) 是寄存器 30729。
''' </summary>
Public Class Frm_HMP300_电量

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowValueGrid(Panel1, RealTimeData, 446, 83, 30729)
    End Sub

    Private Sub Frm_HMP300_电量_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disabling the timer on close stops any further Tick redraws of Panel1.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_HMP300_电量_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load starts the redraw cycle and FormClosing ends it, so the display updates only while
        ' the form is open.
        TmrDisplay.Enabled = True
    End Sub
End Class
