''' <summary>
''' 扩展模块输出页：Output_Frm_Num 21 = DOUT16-1（IndataConfig 1345..1456），41 = DOUT16-2（2225..2336），
''' 61 = LA16-1（1457..1568），81 = LA16-2（2337..2448），每口 7 字。101（LED显示模块3）在 Fun_Name_init
''' 中没有对应的块，只显示 GroupBox2 的标题。GroupBox2.Text 由 FrmMain.TreeViewEvents 在显示前写入。
''' </summary>
Public Class Frm_Output_Ex

    Private Sub Frm_Output_Ex_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Select Case Output_Frm_Num
            Case 21
                AddConfigGrid(Panel1, 1345, 1456)
            Case 41
                AddConfigGrid(Panel1, 2225, 2336)
            Case 61
                AddConfigGrid(Panel1, 1457, 1568)
            Case 81
                AddConfigGrid(Panel1, 2337, 2448)
        End Select
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
