''' <summary>
''' EVRILINA 自定义协议页（&amp;H109000）：500 个自定义协议字 IndataConfig(4731..5230)，与 Frm_DefXY_9000S 同址。
''' </summary>
Public Class Frm_DefXY_9000A

    Private Sub Frm_DefXY_9000A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddConfigGrid(Panel1, 4731, 5230)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
