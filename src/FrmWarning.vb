''' <summary>
''' 写入配置前的确认窗口：确定时 IfWriteConfig = True；取消或关闭窗口时保持 False。
''' </summary>
Public Class FrmWarning

    Private Sub FrmWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Info(info_Text.警告)
        ' A nonzero InitValue(1) swaps the designer captions for English text; otherwise only the
        ' window title changes.
        If InitValue(1) <> 0 Then
            Label1.Text = "Write the configuration to the module?"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The caller reads IfWriteConfig after the dialog closes, so the flag must be set before
        ' Close.
        IfWriteConfig = True
        Me.Close()
    End Sub
End Class
