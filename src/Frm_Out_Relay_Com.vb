''' <summary>
''' 自定义组合输出 1-4 页（&amp;H105100..&amp;H105400，Output_Frm_Num = 1, 6, 11, 16）：每个组合输出 35 字，
''' 自 IndataConfig(5231) 起（见 Fun_Name_init 中的 &amp;H146F 块）。
''' </summary>
Public Class Frm_Out_Relay_Com

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Start As Integer = 5231 + ((Output_Frm_Num - 1) \ 5) * 35             '1→5231, 6→5266, 11→5301, 16→5336
        AddConfigGrid(Panel1, Start, Start + 34)
        ReadConfigGrid(Panel1)                                                  '从 IndataConfig 读到画面
    End Sub

    ''' <summary>
    ''' ReadWriteFlag 1 = 读，2 = 写，之后清零，以免下次 Enabled 变化重复读写。
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadConfigGrid(Panel1)
        ElseIf ReadWriteFlag = 2 Then
            WriteConfigGrid(Panel1)
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteConfigGrid(Panel1)                                                 '关闭时写回
    End Sub
End Class
