''' <summary>
''' RPU560 I/O 设置页（&amp;H107010）：5 个开关量输入口（每口 4 字，2449..2468）及输出口 1（2469..2470）。
''' </summary>
Public Class Frm_RPU560_IO

    Private Sub Frm_RPU560_IO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddConfigGrid(Panel1, 2449, 2470)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
