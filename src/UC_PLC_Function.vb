''' <summary>
''' 一条 PLC 功能的编辑区（Frm_PLC_Function 每页四个）：功能、极性、动作、报警四个下拉框，
''' 延时滑条，以及中文 / 英文显示内容。列表、标题和数值都由 Frm_PLC_Function 读写。
''' </summary>
Public Class UC_PLC_Function

    ' 窗体放在 TextBox1 里的灰色提示文字
    Private ReadOnly PromptColor As Color = Color.FromArgb(124, 124, 124)

    ''' <summary>功能编号，显示为框的标题。</summary>
    Public Property FunName() As String
        Get
            Return GroupBox1.Text
        End Get
        Set(ByVal value As String)
            ' The group box title is the only place the function number is stored, so FunName
            ' reads back whatever the box shows.
            GroupBox1.Text = value
        End Set
    End Property

    ' 延时以 0.1s 为单位，与输入口的延时相同
    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.ValueChanged
        ' The track bar counts tenths of a second, so a value of 25 shows as 2.5s.
        LblDelay.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
    End Sub

    ' 点进显示内容框时清除灰色提示文字
    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Enter, TextBox2.Enter
        Dim t As TextBox = CType(sender, TextBox)
        ' Only text still in the prompt grey is cleared, so anything the user typed, which is
        ' black, survives re-entering the box.
        If t.ForeColor = PromptColor Then
            t.Text = ""
            t.ForeColor = Color.Black
        End If
    End Sub

End Class
