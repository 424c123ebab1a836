''' <summary>
''' 继电器输出口设置页（&amp;H105000，Output_Frm_Num = 1）：开关量输出口 1-14，每口 7 字，IndataConfig(591..688)。
''' </summary>
Public Class Frm_Out_Relay

    Private Sub Frm_Out_Relay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The range is inclusive: 14 outputs of 7 words make 98 words, from 591 to 688.
        AddConfigGrid(Panel1, 591, 688)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
