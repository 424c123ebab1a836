''' <summary>
''' 调速设置页（&amp;H101300）：发动机块偏移 30-32、34-36，调速输出方式、继电器调速上下限、GOV 中心点电压 / 输出电压范围 / 输出方向，IndataConfig(46..48, 50..52)。
''' </summary>
Public Class Frm_Engine_Speed_Adjust

    Private Sub Frm_Engine_Speed_Adjust_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The two ranges skip slot 49, which Frm_Engine_9000S.WriteValue fills from CheckBox2.
        AddConfigGrid(Panel1, 46, 48)
        AddConfigGrid(Panel1, 50, 52)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
