''' <summary>
''' 登录窗口：选择身份（操作员、技术员、工程师）并输入该身份的密码。
''' 密码正确时 OperatePower = 1 / 2 / 4，窗口以 OK 关闭；密码错误时提示并保持窗口打开；
''' 取消或关闭窗口返回 Cancel（启动时据此退出程序）。
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InitValue(1) <> 0 Then
            Me.Text = "Login"
            GroupBox1.Text = "Role"
            RadioButton1.Text = "Operator"
            RadioButton2.Text = "Technician"
            RadioButton3.Text = "Engineer"
            Label1.Text = "Password:"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Pwd As String
        Dim Power As Byte
        ' Engineer is checked first, then technician; with neither checked, including no button
        ' checked at all, the operator password and level 1 apply.
        If RadioButton3.Checked Then
            Pwd = ModPassword : Power = 4       '工程师
        ElseIf RadioButton2.Checked Then
            Pwd = TechnicianPwd : Power = 2     '技术员
        Else
            Pwd = OperatorPwd : Power = 1       '操作员
        End If
        ' Only an exact match grants the level; on a wrong entry OperatePower and LostOperateTime
        ' stay as they were.
        If TextBox1.Text = Pwd Then
            OperatePower = Power
            LostOperateTime = Date.Now          '5分钟后自动转为操作员的计时起点
            ' Setting DialogResult closes the modal window and hands OK back from ShowDialog.
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox(IIf(InitValue(1) = 0, "密码错误", "Password error"), MsgBoxStyle.Exclamation, Info(info_Text.提示))
            ' Selecting the wrong text lets the next keystrokes replace it.
            TextBox1.SelectAll()
            TextBox1.Focus()
        End If
    End Sub
End Class
