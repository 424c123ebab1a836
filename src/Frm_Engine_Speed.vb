''' <summary>
''' 转速设置页（&amp;H101200）：发动机块（IndataConfig 16 起）偏移 12-21，欠速 / 超速阈值与延时、速度信号丢失，IndataConfig(28..37)。
''' </summary>
Public Class Frm_Engine_Speed

    Private Sub Frm_Engine_Speed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddConfigGrid(Panel1, 28, 37)
        ReadConfigGrid(Panel1)                                                  '从 IndataConfig 读到画面
    End Sub

    ''' <summary>
    ''' ReadWriteFlag 1 = 读，2 = 写，之后清零，以免下次 Enabled 变化重复读写。
    ''' </summary>
    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadConfigGrid(Panel1)
        ElseIf ReadWriteFlag = 2 Then
            WriteConfigGrid(Panel1)
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_Speed_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteConfigGrid(Panel1)                                                 '关闭时写回
    End Sub
End Class
