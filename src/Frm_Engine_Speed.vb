''' <summary>
''' 转速设置页（&amp;H101200）：发动机块（IndataConfig 16 起）偏移 12-21，欠速 / 超速阈值与延时、速度信号丢失，IndataConfig(28..37)。
''' </summary>
Public Class Frm_Engine_Speed

    Private Sub Frm_Engine_Speed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Slots 28 to 37 fall between those that Frm_Engine_9000S.WriteValue stores: 16-27 and 49.
        AddConfigGrid(Panel1, 28, 37)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
