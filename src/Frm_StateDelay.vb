''' <summary>
''' 定时器设置页（&amp;H100000）：IndataConfig(0..14) 各定时器。
''' </summary>
Public Class Frm_StateDelay

    Private Sub Frm_StateDelay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Words 0 to 14 form one segment; the grid must exist before ConnectConfigGrid reads it.
        AddConfigGrid(Panel1, 0, 14)
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
