''' <summary>
''' 其它设置页（&amp;H101400）：发动机块偏移 37-46，水加热器、燃油泵、预润滑、机油压差，IndataConfig(53..62)。
''' </summary>
Public Class Frm_Engine_control

    Private Sub Frm_Engine_control_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Slots 53-62 lie between 49 and 65, both written by Frm_Engine_9000S.
        AddConfigGrid(Panel1, 53, 62)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
