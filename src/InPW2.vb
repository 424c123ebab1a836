''' <summary>
''' ReadModulePassword 的模块密码输入窗口：输入与当前身份（OperatePower）对应的密码，
''' 一致时以 OK 关闭；不一致时提示并保持窗口打开；取消返回 Cancel。
''' </summary>
Public Class InPW2

    Private Sub InPW2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InitValue(1) = 0 Then
            ' Case Else covers level 1 and any other value, including 0, so a user holding no
            ' level is asked for the operator password.
            Select Case OperatePower
                Case 4
                    Label1.Text = "请输入工程师密码："
                Case 2
                    Label1.Text = "请输入技术员密码："
                Case Else
                    Label1.Text = "请输入操作员密码："
            End Select
        Else
            Me.Text = "Password"
            Select Case OperatePower
                Case 4
                    Label1.Text = "Engineer password:"
                Case 2
                    Label1.Text = "Technician password:"
                Case Else
                    Label1.Text = "Operator password:"
            End Select
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Pwd As String
        ' Uses the same level-to-password mapping as the login window, so the check matches the
        ' role already held; unlike login, success changes neither OperatePower nor
        ' LostOperateTime.
        Select Case OperatePower
            Case 4
                Pwd = ModPassword
            Case 2
                Pwd = TechnicianPwd
            Case Else
                Pwd = OperatorPwd
        End Select
        If TextBox1.Text = Pwd Then
            ' Setting DialogResult closes the modal window and returns OK from ShowDialog.
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox(IIf(InitValue(1) = 0, "密码错误", "Password error"), MsgBoxStyle.Exclamation, Info(info_Text.提示))
            ' A wrong entry keeps the window open with the text selected for retyping.
            TextBox1.SelectAll()
            TextBox1.Focus()
        End If
    End Sub
End Class
