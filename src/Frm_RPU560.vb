''' <summary>
''' RPU560选项页（&amp;H107000）：RPU560 块 IndataConfig(2471..2494)，其中电源设置 2481..2487 在 Frm_Bat（Bat_Frm_Num = 21）。
''' </summary>
Public Class Frm_RPU560

    Private Sub Frm_RPU560_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The two ranges skip 2481..2487, giving 10 + 7 = 17 of the block's 24 words.
        AddConfigGrid(Panel1, 2471, 2480)
        AddConfigGrid(Panel1, 2488, 2494)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
