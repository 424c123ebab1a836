''' <summary>
''' 继电器输出口设置页（&amp;H105000，Output_Frm_Num = 1）：开关量输出口 1-14，每口 7 字，IndataConfig(591..688)。
''' </summary>
Public Class Frm_Out_Relay

    Private Sub Frm_Out_Relay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddConfigGrid(Panel1, 591, 688)
        ReadConfigGrid(Panel1)                                                  '从 IndataConfig 读到画面
    End Sub

    ''' <summary>
    ''' ReadWriteFlag 1 = 读，2 = 写，之后清零，以免下次 Enabled 变化重复读写。
    ''' </summary>
    Private Sub Frm_Out_Relay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadConfigGrid(Panel1)
        ElseIf ReadWriteFlag = 2 Then
            WriteConfigGrid(Panel1)
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Out_Relay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteConfigGrid(Panel1)                                                 '关闭时写回
    End Sub
End Class
