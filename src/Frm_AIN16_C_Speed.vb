''' <summary>
''' 转速传感器页（Frm_AIN16_M02_Speed 的原型）：地址由 Sensor_Frm_Num 决定，即各模块传感器记录之后的附加字。
''' 77 = AIN16_C-1 转速传感器（IndataConfig 2887..2892），97 = AIN16_C-2（3501..3506），
''' 190 = AIN16_M01-1 电流输出及转速（3982..4013），210 = AIN16_M01-2（4185..4216）。
''' </summary>
Public Class Frm_AIN16_C_Speed

    Private Sub AIN16_C_Speed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A Sensor_Frm_Num other than these four adds no rows, yet ConnectConfigGrid still runs on
        ' the panel.
        Select Case Sensor_Frm_Num
            Case 77
                AddConfigGrid(Panel1, 2887, 2892)
            Case 97
                AddConfigGrid(Panel1, 3501, 3506)
            Case 190
                AddConfigGrid(Panel1, 3982, 4013)
            Case 210
                AddConfigGrid(Panel1, 4185, 4216)
        End Select
        ' Runs after AddConfigGrid so that the rows just added get wired.
        ConnectConfigGrid(Me, Panel1)
    End Sub
End Class
