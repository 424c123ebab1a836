''' <summary>
''' AIN16 类数据显示页，按 Tag_treeview 显示轮询读到的那一段 RealTimeData（见 EVRILINMainF.EVRILIN_Main）。
''' </summary>
Public Class Frm_AIN16_Data
    ''' <summary>
    ''' 本页显示 RealTimeData(First..First+Count-1)，Reg 是 RealTimeData(First) 的寄存器地址。
    ''' </summary>
    Private First, Count, Reg As Integer

    ''' <summary>
    ''' Each tick redraws from the shared RealTimeData, so the grid follows whatever the polling
    ''' loop last stored in this slice.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowValueGrid(Panel1, RealTimeData, First, Count, Reg)
    End Sub

    ''' <summary>
    ''' Stopping the timer keeps ticks from drawing into a form that is closing.
    ''' </summary>
    Private Sub Frm_AIN16_Data_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_AIN16_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each tag picks a slice. For &H116000, RealTimeData(212) shows register 1792 and
        ' RealTimeData(283) shows register 1863. AIN16_PT and AIN16_K share one slice. An
        ' unmatched tag leaves First, Count and Reg at 0.
        Select Case Tag_treeview
            Case &H114000                                                       'AIN16：512 起 64 字
                First = 112 : Count = 64 : Reg = 512
            Case &H116000                                                       'AIN16_C：1792 起 72 字
                First = 212 : Count = 72 : Reg = 1792
            Case &H117000, &H118000                                             'AIN16_PT / AIN16_K：2048 起 72 字
                First = 284 : Count = 72 : Reg = 2048
            Case &H119000                                                       'AIN16_M01：28672 起 40 字
                First = 396 : Count = 40 : Reg = 28672
            Case &H11A000                                                       'AIN8（EVRILINA）：29440 起 10 字
                First = 436 : Count = 10 : Reg = 29440
            Case &H11C000                                                       '2176 起 18 字（EVRILINS）
                First = 529 : Count = 18 : Reg = 2176
        End Select
        ' The timer is enabled only after the slice is chosen, so the first tick already uses it.
        TmrDisplay.Enabled = True
    End Sub
End Class
