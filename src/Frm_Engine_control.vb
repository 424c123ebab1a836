''' <summary>
''' 其它设置页（&amp;H101400）：发动机块偏移 37-46，水加热器、燃油泵、预润滑、机油压差，IndataConfig(53..62)。
''' </summary>
Public Class Frm_Engine_control

    Private Sub Frm_Engine_control_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddConfigGrid(Panel1, 53, 62)
        ReadConfigGrid(Panel1)                                                  '从 IndataConfig 读到画面
    End Sub

    ''' <summary>
    ''' ReadWriteFlag 1 = 读，2 = 写，之后清零，以免下次 Enabled 变化重复读写。
    ''' </summary>
    Private Sub Frm_Engine_control_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadConfigGrid(Panel1)
        ElseIf ReadWriteFlag = 2 Then
            WriteConfigGrid(Panel1)
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_control_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteConfigGrid(Panel1)                                                 '关闭时写回
    End Sub
End Class
