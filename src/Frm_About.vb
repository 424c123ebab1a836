''' <summary>
''' 关于：显示程序名称和版本。
''' </summary>
Public Class Frm_About

    Private Sub Frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Name is shown on Label1 and added to the window caption in both languages.
        Dim Name As String = My.Application.Info.Title
        ' 没有 AssemblyTitle 时 Title 为空，改用程序集名称。
        If Name = "" Then Name = My.Application.Info.AssemblyName
        Label1.Text = Name
        ' A value of 0 in InitValue(1) selects the Chinese texts, and any other value selects
        ' English.
        If InitValue(1) = 0 Then
            Me.Text = "关于 " & Name
            ' Version.ToString gives all four parts, for example 1.2.0.0.
            Label2.Text = "版本 " & My.Application.Info.Version.ToString
            Button1.Text = "确定"
        Else
            Me.Text = "About " & Name
            Label2.Text = "Version " & My.Application.Info.Version.ToString
            Button1.Text = "OK"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
