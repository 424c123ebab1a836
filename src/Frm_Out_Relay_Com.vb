''' <summary>
''' 自定义组合输出 1-4 页（&amp;H105100..&amp;H105400，Output_Frm_Num = 1, 6, 11, 16）：每个组合输出 35 字，
''' 自 IndataConfig(5231) 起（见 Fun_Name_init 中的 &amp;H146F 块）。
''' </summary>
Public Class Frm_Out_Relay_Com

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Start As Integer = 5231 + ((Output_Frm_Num - 1) \ 5) * 35             '1→5231, 6→5266, 11→5301, 16→5336
        AddConfigGrid(Panel1, Start, Start + 34)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
