Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "RPU560树形目录"
    ''' <summary>
    ''' Rebuilds the RPU560 navigation tree in Chinese when InitValue(1) is 0 or in English when it
    ''' is 1. The node order is the same in both languages, so the Tag block after the branches can
    ''' address nodes by index. InitValue(1) must be 0 or 1, because the Tag block always indexes
    ''' Nodes(0) and Nodes(1).
    ''' </summary>
    Public Sub TreeLanguage_RPU560()
        TreeView1.Nodes.Clear()
        TreeView1.BeginUpdate()
        If InitValue(1) = 0 Then

            TreeView1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes
                .Add("RPU560选项")
                .Add("RPU560I/O设置")
                .Add("电源设置")
            End With

            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("RPU560数据显示")
            End With
            ' The calibration branch is added only when PNodeIndex is 2 and ChildIndex is 1. The
            ' Tag block below tests the same condition before it touches Nodes(2), so the two
            ' checks must stay identical.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes.Add("模块校准")
                TreeView1.Nodes(2).Nodes.Add("数据校准")
                TreeView1.Nodes(2).Nodes.Add("扩展数据校准")
            End If


        ElseIf InitValue(1) = 1 Then

            TreeView1.Nodes.Add("Edit Config")
            With TreeView1.Nodes(0).Nodes
                .Add("RPU560 Options")
                .Add("RPU560I/O Setting")
                .Add("Power Settings")
            End With

            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display(RPU560)")
            End With
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes.Add("Module Adjust")
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                TreeView1.Nodes(2).Nodes.Add("Extend Data Adjust")
            End If

        End If
        ' Tags are set once, outside the language branches, so both languages get the same values.
        ' Each parent carries the same Tag as its first child.
        TreeView1.Nodes(0).Tag = 1077248
        TreeView1.Nodes(0).Nodes(0).Tag = 1077248
        TreeView1.Nodes(0).Nodes(1).Tag = 1077264
        TreeView1.Nodes(0).Nodes(2).Tag = 1077280
        TreeView1.Nodes(1).Tag = 1118208
        TreeView1.Nodes(1).Nodes(0).Tag = 1118208
        If PNodeIndex = 2 And ChildIndex = 1 Then
            TreeView1.Nodes(2).Tag = 1183744
            TreeView1.Nodes(2).Nodes(0).Tag = 1183744
            TreeView1.Nodes(2).Nodes(1).Tag = 1187840
        End If
        TreeView1.EndUpdate()

    End Sub
    ''' <summary>
    ''' Same layout as TreeLanguage_RPU560, with two differences. Power Settings is replaced by two
    ''' sensor pages, so the config branch has four children with their own Tags. The calibration
    ''' branch has a single child.
    ''' </summary>
    Public Sub TreeLanguage_RPU560B()
        TreeView1.Nodes.Clear()
        TreeView1.BeginUpdate()
        If InitValue(1) = 0 Then


            TreeView1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes
                .Add("RPU560选项")
                .Add("RPU560I/O设置")
                .Add("传感器1设置")
                .Add("传感器2设置")
            End With


            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("RPU560数据显示")
            End With
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes.Add("模块校准")
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If


        ElseIf InitValue(1) = 1 Then


            TreeView1.Nodes.Add("Edit Config")
            With TreeView1.Nodes(0).Nodes
                .Add("RPU560 Options")
                .Add("RPU560I/O Setting")
                .Add("Sensor 1")
                .Add("Sensor 2")
            End With


            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display(RPU560)")
            End With
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes.Add("Module Adjust")
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
            End If
        End If

        ' Nodes(0).Nodes(3) exists only in this variant. The sensor Tags differ from the
        ' power-settings Tag used by the RPU560 tree.
        TreeView1.Nodes(0).Tag = 1077248
        TreeView1.Nodes(0).Nodes(0).Tag = 1077248
        TreeView1.Nodes(0).Nodes(1).Tag = 1077264
        TreeView1.Nodes(0).Nodes(2).Tag = 1077328
        TreeView1.Nodes(0).Nodes(3).Tag = 1077344
        TreeView1.Nodes(1).Tag = 1118208
        TreeView1.Nodes(1).Nodes(0).Tag = 1118208
        If PNodeIndex = 2 And ChildIndex = 1 Then
            TreeView1.Nodes(2).Tag = 1245184
            TreeView1.Nodes(2).Nodes(0).Tag = 1245184
        End If

        TreeView1.EndUpdate()

    End Sub
#End Region

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ConfigFlag is raised before the About dialog opens modally. Any exception from showing
        ' it is swallowed.
        Try
            ConfigFlag = True
            Frm_About.ShowDialog()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all six model items. It clears every Checked flag and then checks only
    ''' the sender, so the items behave as a radio group. Each case stores the model name in
    ''' InitValue(0), sets ControlType and the form title, and rebuilds the tree with that model's
    ''' builder. For example, RPU560BMenuItem gives the title "RPU560B", ControlType 570 and
    ''' TreeLanguage_RPU560B.
    ''' </summary>
    Private Sub ToolStripMenuItemNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EVRILINMenuItem.Click, EVRILINAMenuItem.Click, RPU560MenuItem.Click, RPU560BMenuItem.Click, EVRILINSMenuItem.Click, EVRILINEMenuItem.Click

        Dim Text As String = ""
        Dim SenderItem As ToolStripMenuItem
        SenderItem = CType(sender, ToolStripMenuItem)

        EVRILINMenuItem.Checked = False
        EVRILINEMenuItem.Checked = False
        EVRILINAMenuItem.Checked = False
        EVRILINSMenuItem.Checked = False
        RPU560MenuItem.Checked = False
        RPU560BMenuItem.Checked = False
        Select Case SenderItem.Name
            Case "EVRILINMenuItem"
                EVRILINMenuItem.Checked = True
                Text = "EVRILIN"
                InitValue(0) = Text
                ControlType = 9000
                Me.Text = Text
                TreeLanguage()
            Case "EVRILINEMenuItem"
                EVRILINEMenuItem.Checked = True
                Text = "EVRILINE"
                InitValue(0) = Text
                ControlType = 9010
                Me.Text = Text
                TreeLanguage_9000E()
            Case "EVRILINAMenuItem"
                EVRILINAMenuItem.Checked = True
                Text = "EVRILINA"
                InitValue(0) = Text
                ControlType = 9030
                Me.Text = Text
                TreeLanguage_9000A()
            Case "EVRILINSMenuItem"
                EVRILINSMenuItem.Checked = True
                Text = "EVRILINS"
                InitValue(0) = Text
                ControlType = 9060
                Me.Text = Text
                TreeLanguage_9000S()
            Case "RPU560MenuItem"
                RPU560MenuItem.Checked = True
                Text = "RPU560A"
                InitValue(0) = Text
                ControlType = 560
                Me.Text = Text
                TreeLanguage_RPU560()
            Case "RPU560BMenuItem"
                RPU560BMenuItem.Checked = True
                Text = "RPU560B"
                InitValue(0) = Text
                ControlType = 570
                Me.Text = Text
                TreeLanguage_RPU560B()
        End Select
        ' Runs after whichever tree was built, so the first top-level node opens expanded and
        ' selected. If the sender name matches no case, the previous tree is used.
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

    Private Sub 密码修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click

        ' When a communication error flag is set, the password is read here and verification is
        ' held off with rwCode. When no error flag is set, this only raises ComCmd.ReadPassword
        ' and sets WorkNum to 9 instead of reading the password here.
        If (ComData_Err Or Com_Err) Then
            rwCode = False
            ' A wrong password leaves the stored passwords unchanged. A communication failure
            ' loads the CS defaults into all three passwords before the dialog opens.
            Select Case ReadModulePassword(4)
                Case ReadPWResult.密码错误

                Case ReadPWResult.通讯失败
                    ModPassword = CSModPassword
                    OperatorPwd = CSOperator
                    TechnicianPwd = CSTechnician
            End Select
            Dim f5 As New InPW
            Dim result As DialogResult
            ' The dialog is shown modally and disposed at once. Its result is not used further
            ' here.
            result = f5.ShowDialog()
            f5.Dispose()
            rwCode = True                               '之后的操作再次校验密码
        Else
            ComCmd.ReadPassword = True
            WorkNum = 9
        End If
        ' Re-clicking the current language item refreshes the texts in the language recorded in
        ' InitValue(1).
        If InitValue(1) = 0 Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf InitValue(1) = 1 Then
            英文ToolStripMenuItem.PerformClick()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CancelFlag is set to 0 only after the user confirms with OK. DoEvents then lets pending
        ' window messages run so the change can be noticed.
        If MsgBox(Info(ParaSet.info_Text.确定要取消), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            CancelFlag = 0
            Application.DoEvents()
        End If
    End Sub

    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        Dim NewVersion As String
        Dim newResult As String
        Dim result As Microsoft.VisualBasic.MsgBoxResult
        Dim sVer As String = My.Application.Info.Version.ToString

        If My.Computer.Network.IsAvailable Then '网络是通的
            newResult = GetPage("http://www.vendor.example/ziliao.html")
            NewVersion = sVer.Replace(".", "")
            ' NetErr is set by GetPage, so it must be checked after that call. A request failure
            ' ends here without any of the version messages.
            If (NetErr) Then
                MsgBox(Info(ParaSet.info_Text.网络检测失败))
                Exit Sub
            End If
            If Len(newResult) = 0 Then
                If (InitValue(1) = 0) Then
                    MsgBox("该型号控制器的测试软件尚未上传," & vbCrLf & "请通知厂商添加!")
                ElseIf InitValue(1) = 1 Then
                    MsgBox("Doesn't upload this type of module's test soft," & vbCrLf & "and please inform vendors to add!")
                End If
            ElseIf NewVersion < newResult.Substring(1, Len(newResult) - 1) Then
                If (InitValue(1) = 0) Then
                    result = MsgBox("当前版本:" & "V" & NewVersion & vbCrLf & "最新版本:" & newResult & vbCrLf & "您确定要更新吗?", MsgBoxStyle.OkCancel)
                ElseIf InitValue(1) = 1 Then
                    result = MsgBox("Current Version:" & "V" & NewVersion & vbCrLf & "Latest Version:" & newResult & vbCrLf & "Are you sure you want to update it?", MsgBoxStyle.OkCancel)
                End If

                If result = MsgBoxResult.Ok Then
                    ' The version text is escaped with Uri.EscapeDataString before it is placed in
                    ' the download path. Explorer is launched with a minimized, focused window.
                    Shell("explorer.exe http://www.vendor.example/soft/shuomingshu/EVRILIN" & Uri.EscapeDataString(newResult) & ".rar", AppWinStyle.MinimizedFocus)
                ElseIf result = MsgBoxResult.Cancel Then

                End If
            Else
                If (InitValue(1) = 0) Then
                    MsgBox("当前版本:" & "V" & NewVersion & vbCrLf & "您的测试软件已经是最新版本!")
                ElseIf InitValue(1) = 1 Then
                    MsgBox("Current Version:" & "V" & NewVersion & vbCrLf & "Your test software is the latest version!")
                End If

            End If
        Else
            MsgBox(Info(ParaSet.info_Text.网络检测失败))
        End If

    End Sub
    ''' <summary>
    ''' Downloads the page and decodes it as GB2312, reading one line at a time. The first line that
    ''' matches the pattern and contains .rar" is reduced to the text between the path prefix and
    ''' .rar". For example, a line containing soft/shuomingshu/EVRILINV1235.rar" yields "V1235". A
    ''' non-matching line resets rt to "", so the result is empty when the last line read does not
    ''' match. NetErr records whether the request failed.
    ''' </summary>
    Public Function GetPage(ByVal WebUrl As String) As String
        Dim UpdateUrl As String = WebUrl
        Dim webUri As Uri = New Uri(UpdateUrl)
        Dim request As HttpWebRequest
        Dim response As HttpWebResponse = Nothing
        ' The lazy group stops at the first .rar" on the line. The trailing quote limits the match
        ' to a quoted link.
        Dim pattern As String = "soft/shuomingshu/EVRILIN(.*?).rar"""
        Dim pattern1 As String = "soft/shuomingshu/EVRILIN"
        Dim reg As New Regex(pattern, RegexOptions.Multiline)
        Dim rt As String = ""

        Try
            request = WebRequest.Create(webUri)

            request.Method = "GET"
            request.KeepAlive = False
            response = request.GetResponse
            With New StreamReader(response.GetResponseStream, System.Text.Encoding.GetEncoding("GB2312"))
                Do While .EndOfStream = False
                    rt = .ReadLine
                    If reg.IsMatch(rt) Then
                        rt = reg.Match(rt).Value
                        If rt.Contains(".rar""") Then
                            rt = rt.Replace(pattern1, "")
                            rt = rt.Replace(".rar""", "")
                            Exit Do
                        End If
                    Else
                        rt = ""
                    End If
                Loop
                .Close()
            End With
            response.Close()
            NetErr = False
            Return rt
        Catch ex As Exception
            ' On any exception the function still returns rt, which may hold text taken from a
            ' line read before the failure. Callers must check NetErr first.
            NetErr = True
            If response IsNot Nothing Then response.Close()
            Return rt
        End Try


    End Function


    ''' <summary>
    ''' Starts a new configuration for the chosen model after the user confirms. The first Select
    ''' sets the name, title and ControlType. Only the EVRILINA and EVRILINS cases select the first
    ''' tree node beforehand. The second Select, after the reset, rebuilds the matching tree. There
    ''' is no RPU560B case, so the RPU560 items always produce RPU560A.
    ''' </summary>
    Private Sub EVRILINToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EVRILINMenuItem1.Click, EVRILINMenuItem2.Click, EVRILINEMenuItem1.Click, EVRILINEMenuItem2.Click, EVRILINAMenuItem1.Click, EVRILINAMenuItem2.Click, EVRILINSMenuItem1.Click, EVRILINSMenuItem2.Click, RPU560MenuItem1.Click, RPU560MenuItem2.Click
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            Dim Text As String = ""
            Dim SenderItem As ToolStripMenuItem
            SenderItem = CType(sender, ToolStripMenuItem)
            Select Case SenderItem.Name
                Case "EVRILINMenuItem1", "EVRILINMenuItem2"
                    Text = "EVRILIN"
                    InitValue(0) = Text
                    Me.Text = Text
                    ControlType = 9000
                Case "EVRILINEMenuItem1", "EVRILINEMenuItem2"
                    Text = "EVRILINE"
                    InitValue(0) = Text
                    Me.Text = Text
                    ControlType = 9010
                Case "EVRILINAMenuItem1", "EVRILINAMenuItem2"
                    TreeView1.SelectedNode = TreeView1.Nodes(0)
                    Text = "EVRILINA"
                    InitValue(0) = Text
                    Me.Text = Text
                    ControlType = 9030
                Case "EVRILINSMenuItem1", "EVRILINSMenuItem2"
                    TreeView1.SelectedNode = TreeView1.Nodes(0)
                    Text = "EVRILINS"
                    InitValue(0) = Text
                    Me.Text = Text
                    ControlType = 9060
                Case "RPU560MenuItem1", "RPU560MenuItem2"
                    Text = "RPU560A"
                    InitValue(0) = Text
                    Me.Text = Text
                    ControlType = 560
            End Select
            ' The open page stores now, not when the tree is rebuilt over the new defaults.
            fr.Close()
            ' The order matters. Defaults are rebuilt in InitConfig, copied over IndataConfig from
            ' index 0, and only then converted with Config_To_String(0). The sensor tree is
            ' refreshed before the model tree is rebuilt.
            Initial_Value.InitConfig_Init()

            InitConfig.CopyTo(IndataConfig, 0)
            EVRILINMainF.Config_To_String(0)
            Sensor_Tree_display()
            Select Case SenderItem.Name
                Case "EVRILINMenuItem1", "EVRILINMenuItem2"
                    TreeLanguage()
                Case "EVRILINEMenuItem1", "EVRILINEMenuItem2"
                    TreeLanguage_9000E()
                Case "EVRILINAMenuItem1", "EVRILINAMenuItem2"
                    TreeLanguage_9000A()
                Case "EVRILINSMenuItem1", "EVRILINSMenuItem2"
                    TreeLanguage_9000S()
                Case "RPU560MenuItem1", "RPU560MenuItem2"
                    TreeLanguage_RPU560()
            End Select
            ' Disabling and re-enabling fr is done before the tree is rebuilt, and the fourth
            ' toolbar box is hidden and cleared.
            ReadWriteFlag = 1
            fr.Enabled = False
            fr.Enabled = True
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            TreeView1.Nodes(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes(0)
            ' New arrays replace the PLC buffers, so every entry starts at zero: 800 by 16 logic
            ' bytes, 40 timer bytes, 40 counter bytes and 600 function bytes, with the count reset
            ' to 0.
            Mod_PLCReadWrite.PLC_Logic_Data = New Byte(799, 15) {}
            Mod_PLCReadWrite.PLC_Timer_Data = New Byte(39) {}
            Mod_PLCReadWrite.PLC_Counter_Data = New Byte(39) {}
            Mod_PLCReadWrite.PLC_Function_Data = New Byte(599) {}
            Mod_PLCReadWrite.PLC_Count = 0
            ' The file version is reset to FileVerNum and ModuleVer to 0, so the new configuration
            ' carries no version from a previously loaded file or module.
            FileVer = FileVerNum
            ModuleVer = 0
        End If

    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Fun_Name_init runs first so that printButton_Click works with freshly initialized names.
        Fun_Name_init()
        printButton_Click()
    End Sub
End Class
