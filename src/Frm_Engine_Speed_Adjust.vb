''' <summary>
''' 调速设置页（&amp;H101300）：发动机块偏移 30-32、34-36，调速输出方式、继电器调速上下限、GOV 中心点电压 / 输出电压范围 / 输出方向，IndataConfig(46..48, 50..52)。
''' </summary>
Public Class Frm_Engine_Speed_Adjust

    Private Sub Frm_Engine_Speed_Adjust_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddConfigGrid(Panel1, 46, 48)
        AddConfigGrid(Panel1, 50, 52)
        ReadConfigGrid(Panel1)                                                  '从 IndataConfig 读到画面
    End Sub

    ''' <summary>
    ''' ReadWriteFlag 1 = 读，2 = 写，之后清零，以免下次 Enabled 变化重复读写。
    ''' </summary>
    Private Sub Frm_Engine_Speed_Adjust_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadConfigGrid(Panel1)
        ElseIf ReadWriteFlag = 2 Then
            WriteConfigGrid(Panel1)
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_Speed_Adjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteConfigGrid(Panel1)                                                 '关闭时写回
    End Sub
End Class
