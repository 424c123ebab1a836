' Runs the main window's life cycle and its link to the device. On load it reads the stored
' settings, asks for a password, refuses a second running copy, fills the address list and the
' port lists, and turns InitValue(0) into a checked device menu item and a ControlType code. The
' settings are shared through InitValue: index 0 is the device, 1 the language, 2 the port and 3
' the baud rate. Toolbar and menu handlers set flags in ComCmd and WorkNum. Then the TmrMain tick
' calls EVRILIN_Main, which acts on those flags, and the tick updates the link, alarm and role
' status. On close the settings are saved and the user confirms before the process ends.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' closeFrmMain is true only when the load-time password check has failed. That path skips both
    ''' the save and the prompt. Otherwise the configuration is saved before the question is asked,
    ''' so it is written even if the user then cancels.
    ''' </summary>
    Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not closeFrmMain Then '如不是密码检验失败后调用关闭此窗体
            Common.SaveConfig()
            Dim R As Microsoft.VisualBasic.MsgBoxResult
            R = MsgBox(Info(info_Text.退出), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(info_Text.警告))
            ' MsgBoxResult.Ok is 1 and Cancel is 2. On OK the End statement ends the whole process
            ' at once, so no later form events or cleanup code run after this handler.
            If R = 1 Then '执行 Windows 通常的关闭窗体操作
                e.Cancel = False
                End
            ElseIf R = 2 Then '不执行 Windows 通常的关闭窗体操作
                ' Cancelling keeps the window open. The configuration has already been saved
                ' above.
                e.Cancel = True
            End If
        Else '密码检验未通过
            ' A failed login ends the process without saving settings or asking the user.
            e.Cancel = False
            End
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing through Close() sends the Exit menu through FormClosing, so it gets the same
        ' save and confirmation as the window's close box.
        Close()
    End Sub

    ''' <summary>
    ''' A hidden key sequence. In KeyPress, Ctrl+J arrives as Chr(10) and Ctrl+Z as Chr(26). KeyName
    ''' collects these, and any other key clears it. Ctrl+J followed by Ctrl+Z makes "JZ", which
    ''' toggles the calibration branch of the tree at top-level index 2.
    ''' </summary>
    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' 记录 "JZ"
        If e.KeyChar = Chr(10) Then 'J
            KeyName = KeyName + "J"
        ElseIf e.KeyChar = Chr(26) Then 'Z
            KeyName = KeyName + "Z"
        Else
            KeyName = ""
        End If
        If KeyName = "JZ" Then
            ' More than two top-level nodes means the calibration root at index 2 already exists,
            ' so this branch adds or removes its children. The Else branch creates the root
            ' instead.
            If TreeView1.Nodes.Count > (1 + 1) Then
                If TreeView1.Nodes.Item(2).Nodes.Count > 2 Then
                    ' With three or more children, index 2 is removed before index 1 so that index
                    ' 1 is still valid. Trace: children [0,1,2] become [0,1] and then [0], leaving
                    ' only the first child.
                    TreeView1.Nodes(2).Nodes(2).Remove()
                    TreeView1.Nodes(2).Nodes(1).Remove()
                    ' Both indexes are reset and the selection moves to node 1, so nothing is left
                    ' pointing at the removed nodes.
                    ChildIndex = 0
                    PNodeIndex = 0
                    TreeView1.SelectedNode = TreeView1.Nodes(1)
                ElseIf TreeView1.Nodes.Item(2).Nodes.Count > (0) And (InitValue(0) = "RPU560A" Or InitValue(0) = "RPU560" Or InitValue(0) = "RPU560B" Or InitValue(0) = "RPU560B") Then
                    TreeView1.Nodes(2).Nodes(0).Remove()
                    ChildIndex = 0
                    PNodeIndex = 0
                    TreeView1.Nodes(2).Remove()
                    TreeView1.SelectedNode = TreeView1.Nodes(1)
                Else
                    ' The root already exists here. RPU560A and RPU560B each get a single child
                    ' that carries the same Tag as the root, and each variant has its own Tag
                    ' value.
                    If InitValue(0) = "RPU560A" Then
                        If InitValue(1) = 0 Then
                            TreeView1.Nodes(2).Nodes.Add("数据校准")
                        Else
                            TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                        End If
                        TreeView1.Nodes(2).Tag = &H121000
                        TreeView1.Nodes(2).Nodes(0).Tag = &H121000
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(0)
                    ElseIf InitValue(0) = "RPU560B" Then
                        If InitValue(1) = 0 Then
                            TreeView1.Nodes(2).Nodes.Add("数据校准")
                        Else
                            TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                        End If
                        TreeView1.Nodes(2).Tag = &H130000
                        TreeView1.Nodes(2).Nodes(0).Tag = &H130000
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(0)
                    Else
                        ' After an earlier removal, child 0 is still present, so the two new nodes
                        ' land at indexes 1 and 2. Trace: [0] plus two adds gives [0,1,2]. That is
                        ' why the tags and the selection use 1 and 2 here.
                        If InitValue(1) = 0 Then
                            TreeView1.Nodes(2).Nodes.Add("数据校准")
                            TreeView1.Nodes(2).Nodes.Add("扩展数据校准")
                        Else
                            TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                            TreeView1.Nodes(2).Nodes.Add("Extend Data Adjust")
                        End If
                        TreeView1.Nodes(2).Tag = &H120000
                        TreeView1.Nodes(2).Nodes(1).Tag = &H121000
                        TreeView1.Nodes(2).Nodes(2).Tag = &H122000
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                    End If
                    ' These two indexes are shared with other handlers and record the calibration
                    ' parent and the selected child.
                    ChildIndex = 1
                    PNodeIndex = 2
                End If
            Else
                ' No calibration root exists yet. The new one is appended, and the Nodes(2) lines
                ' that follow assume exactly two top-level nodes were there before.
                If InitValue(0) = "RPU560A" Then
                    If InitValue(1) = 0 Then
                        TreeView1.Nodes.Add("模块校准")
                        TreeView1.Nodes(2).Nodes.Add("数据校准")
                    Else
                        TreeView1.Nodes.Add("Module Adjust")
                        TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                    End If
                    ChildIndex = 1
                    PNodeIndex = 2
                    TreeView1.Nodes(2).Tag = &H121000
                    TreeView1.Nodes(2).Nodes(0).Tag = &H121000
                    TreeView1.SelectedNode = TreeView1.Nodes(2)
                ElseIf InitValue(0) = "RPU560B" Then
                    If InitValue(1) = 0 Then
                        TreeView1.Nodes.Add("模块校准")
                        TreeView1.Nodes(2).Nodes.Add("数据校准")
                    Else
                        TreeView1.Nodes.Add("Module Adjust")
                        TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                    End If
                    ChildIndex = 1
                    PNodeIndex = 2
                    TreeView1.Nodes(2).Tag = &H130000
                    TreeView1.Nodes(2).Nodes(0).Tag = &H130000
                    TreeView1.SelectedNode = TreeView1.Nodes(2)
                Else
                    ' A fresh root gets its two children at indexes 0 and 1. The re-add path above
                    ' uses 1 and 2 because a first child is already there.
                    If InitValue(1) = 0 Then
                        TreeView1.Nodes.Add("模块校准")
                        TreeView1.Nodes(2).Nodes.Add("数据校准")
                        TreeView1.Nodes(2).Nodes.Add("扩展数据校准")
                    Else
                        TreeView1.Nodes.Add("Module Adjust")
                        TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                        TreeView1.Nodes(2).Nodes.Add("Extend Data Adjust")
                    End If
                    ChildIndex = 1
                    PNodeIndex = 2
                    TreeView1.Nodes(2).Tag = &H121000
                    TreeView1.Nodes(2).Nodes(0).Tag = &H121000
                    TreeView1.Nodes(2).Nodes(1).Tag = &H122000
                    TreeView1.SelectedNode = TreeView1.Nodes(2)
                End If
            End If
            ' KeyName is cleared after a match so the next sequence starts from empty.
            KeyName = ""
        End If
    End Sub

    Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '密码检验
        Dim n As Integer
        ' This must run first, because the password dialog, the device menus and the language
        ' choice below all read InitValue.
        ReadInitValue() '首先读取初始设置值，用于主界面菜单窗口相应设置
        Dim fr2 = New InPW
        Dim DialogResult As DialogResult = fr2.ShowDialog()  '登录密码检查
        ' DialogResult.No is 7 and Cancel is 2. closeFrmMain is set before Close so that
        ' FormClosing skips the save and the prompt.
        If fr2.DialogResult = 7 Or fr2.DialogResult = 2 Then
            closeFrmMain = True
            [Close]()
        End If
        '多开检测
        Dim inst1 As String = Process.GetCurrentProcess().ProcessName
        ' A count above one means another process with the same name is running. After the
        ' message, Close goes through FormClosing as usual.
        n = Process.GetProcessesByName(inst1).Length
        If n > 1 Then
            MsgBox(Info(info_Text.是否打开此应用程序)) : Close()
        End If
        inst1 = Nothing
        n = 0

        Dim i As Integer = 0
        '可用端口设置
        ToolStripTextBox3.BeginUpdate()
        ' The module address list runs from 1 to 254, the same range enforced in
        ' ToolStripTextBox3_TextChanged.
        For i = 1 To 254
            ToolStripTextBox3.Items.Add(i)
        Next
        ToolStripTextBox3.EndUpdate()

        ' Works runs before ComCheck, and ComCheck may open the port.
        Call EVRILINMainF.Works()
        ComCheck() '串口检查

        '待其他设备加入将相应设置改写
        Select Case InitValue(0)
            ' Each case checks exactly one device menu item and sets ControlType. TmrMain_Tick
            ' uses ControlType to decide whether to show the alarm banner.
            Case "EVRILIN"
                EVRILINMenuItem.Checked = True
                EVRILINEMenuItem.Checked = False
                EVRILINAMenuItem.Checked = False
                EVRILINSMenuItem.Checked = False
                RPU560MenuItem.Checked = False
                RPU560BMenuItem.Checked = False
                ControlType = 9000
            Case "EVRILINE"
                EVRILINMenuItem.Checked = False
                EVRILINEMenuItem.Checked = True
                EVRILINAMenuItem.Checked = False
                EVRILINSMenuItem.Checked = False
                RPU560MenuItem.Checked = False
                RPU560BMenuItem.Checked = False
                ControlType = 9010
            Case "EVRILINA"
                EVRILINMenuItem.Checked = False
                EVRILINEMenuItem.Checked = False
                EVRILINAMenuItem.Checked = True
                EVRILINSMenuItem.Checked = False
                RPU560MenuItem.Checked = False
                RPU560BMenuItem.Checked = False
                ControlType = 9030
            Case "EVRILINS"
                EVRILINMenuItem.Checked = False
                EVRILINEMenuItem.Checked = False
                EVRILINAMenuItem.Checked = False
                EVRILINSMenuItem.Checked = True
                RPU560MenuItem.Checked = False
                RPU560BMenuItem.Checked = False
                ControlType = 9060
            ' RPU560 and RPU560A share one menu item and ControlType 560.
            Case "RPU560", "RPU560A"
                EVRILINMenuItem.Checked = False
                EVRILINEMenuItem.Checked = False
                EVRILINAMenuItem.Checked = False
                EVRILINSMenuItem.Checked = False
                RPU560MenuItem.Checked = True
                RPU560BMenuItem.Checked = False
                ControlType = 560
            Case "RPU560B", "RPU560B"
                EVRILINMenuItem.Checked = False
                EVRILINEMenuItem.Checked = False
                EVRILINAMenuItem.Checked = False
                EVRILINSMenuItem.Checked = False
                RPU560BMenuItem.Checked = True
                RPU560MenuItem.Checked = False
                ControlType = 570
            ' An unrecognised device name is rewritten to EVRILIN with ControlType 9000, so later
            ' code sees a known value.
            Case Else
                InitValue(0) = "EVRILIN"
                EVRILINMenuItem.Checked = True
                EVRILINEMenuItem.Checked = False
                EVRILINAMenuItem.Checked = False
                EVRILINSMenuItem.Checked = False
                RPU560MenuItem.Checked = False
                RPU560BMenuItem.Checked = False
                ControlType = 9000
        End Select
        '保存配置版本号
        FileVer = FileVerNum
        ' The tree is emptied here. Nodes(0) and Nodes(1) are read below, so the language menu
        ' click is what must fill it again.
        TreeView1.Nodes.Clear()

        '读写配置界面--语言设置
        If InitValue(1) = 0 Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf InitValue(1) = 1 Then
            英文ToolStripMenuItem.PerformClick()
        End If
        LFlag = True
        '树状首界面--语言设置
        If TreeView1.Nodes(0).Nodes.Count = 0 Then
            ' If the first node has no children, a config root is added, the device is forced to
            ' EVRILIN, the extra text box and its label are hidden, and the EVRILIN menu item is
            ' clicked.
            If InitValue(1) = 0 Then TreeView1.Nodes.Add("模块配置") Else TreeView1.Nodes.Add("Edit Config")
            InitValue(0) = "EVRILIN"
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            EVRILINMenuItem.Checked = True
            EVRILINEMenuItem.Checked = False
            EVRILINAMenuItem.Checked = False
            ToolStripTextBox4.Text = ""
            EVRILINMenuItem.PerformClick()
        End If
        TreeView1.Nodes.Item(0).Expand()
        ' Node 1 must exist by this point, since it becomes the initial selection.
        TreeView1.SelectedNode = TreeView1.Nodes.Item(1)
        WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    Private Sub ToolStripTextBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox3.SelectedIndexChanged
        ' Picking from the list copies its text. Typed text is clamped in the TextChanged handler
        ' below.
        ModAddr = ToolStripTextBox3.Text
    End Sub

    Private Sub ToolStripTextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox3.TextChanged
        ' Val reads the leading number. Anything outside 1 to 254 becomes 1: "300" gives 1, "abc"
        ' gives 0 and so 1, and "12" stays 12. The box is then rewritten with the clamped value.
        ModAddr = IIf(Val(ToolStripTextBox3.Text) > 254 Or Val(ToolStripTextBox3.Text) < 1, 1, Val(ToolStripTextBox3.Text))
        If ToolStripTextBox3.Text <> Str(ModAddr) Then ToolStripTextBox3.Text = ModAddr
    End Sub

    ''' <summary>
    ''' Both port lists are rebuilt in the same order, "USB" first and then the serial port names,
    ''' so an index means the same port in the menu and in the split button. The two drop-down
    ''' handlers rely on this. Because of On Error Resume Next, any failing statement is skipped
    ''' rather than stopping the routine.
    ''' </summary>
    Sub ComCheck()
        On Error Resume Next
        端口UToolStripMenuItem.DropDownItems.Clear()    '清除相应控件菜单中“端口”原有菜单项
        ToolStripSplitButton1.Items.Clear()
        端口UToolStripMenuItem.DropDownItems.Add("USB")
        ToolStripSplitButton1.Items.Add("USB")
        ToolStripSplitButton1.Items.AddRange(SerialPort.GetPortNames())
        For i As Byte = 0 To SerialPort.GetPortNames.GetLongLength(0) - 1
            端口UToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames()(i))  '向相应控件菜单中“端口”菜单项重新添加当前计算机可用端口号
        Next
        ' "USB" is always added, so this count is at least 1.
        If ToolStripSplitButton1.Items.Count > 0 Then '当计算机存在可用端口时，设置相应控件选择有效端口号
            '未选择端口时选择第一个，否则选择已选择端口
            If Len(InitValue(2)) = 0 Then
                ToolStripSplitButton1.SelectedIndex = 0  '根据相应控件的有效端口个数，选择第一个（初始化）
                端口UToolStripMenuItem.DropDownItems(0).Select() '根据相应控件菜单的有效端口个数，选择第一个（初始化）
            Else
                ' The saved port is restored. If it is no longer in the list, SelectedItem stays
                ' Nothing and index 0 ("USB") is chosen. Setting the selection raises
                ' SelectedIndexChanged, which records the port and calls OpenCom.
                ToolStripSplitButton1.SelectedItem = InitValue(2)
                If ToolStripSplitButton1.SelectedItem Is Nothing Then '如果选中端口被移除，重新选择端口
                    ToolStripSplitButton1.SelectedIndex = 0  '选择第一个端口
                End If
            End If
            '仅第一次串口检测时调用通讯打开通讯
            If Not USB_Com Then
                ' OpenCom is called here only while USB_Com is false.
                OpenCom() '打开通讯程序
            End If
        End If
    End Sub

    ''' <summary>
    ''' The highlighted menu entry is found and its index is copied to the split button. This works
    ''' because both lists share one order. The split button's SelectedIndexChanged then records the
    ''' port and opens it.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(sender As Object, e As EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked
        'DropDownItemClicked事件没有指定单选框，可以通过操作端口号方式实现枚举不同端口
        '选中相应控件菜单下的当前菜单项
        For i As Byte = 0 To 端口UToolStripMenuItem.DropDownItems.Count - 1
            If 端口UToolStripMenuItem.DropDownItems(i).Selected = True Then
                ToolStripSplitButton1.SelectedIndex = i
                '选中操作时已在相应控件的选择项时发生，不重复调用串口选择程序
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Before the menu drops down, the entry at the split button's current index is highlighted.
    ''' This again relies on both lists sharing one order.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening
        '按照相应控件已选中端口号所在序号，选中相应菜单
        端口UToolStripMenuItem.DropDownItems(ToolStripSplitButton1.SelectedIndex).Select()

    End Sub

    Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.SelectedIndexChanged
        ' The port name is kept in InitValue(2), which is saved on exit. The address controls are
        ' hidden for USB and shown for serial ports, and the link is then reopened.
        InitValue(2) = ToolStripSplitButton1.Text '记录端口设置
        If InitValue(2) = "USB" Then
            ToolStripLabel3.Visible = False
            ToolStripTextBox3.Visible = False
        Else
            ToolStripLabel3.Visible = True
            ToolStripTextBox3.Visible = True
        End If
        OpenCom() '打开通讯程序
    End Sub

    Private Sub ToolStripMenuItemNum1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click
        ' One handler serves all five baud items and does nothing in USB mode. The port is closed
        ' before the rate changes and is not reopened here.
        If InitValue(2) = "USB" Then Exit Sub '当制定USB设置串口时退出
        Dim 单击菜单 As ToolStripMenuItem
        单击菜单 = CType(sender, ToolStripMenuItem)
        If COM.IsOpen = True Then COM.Close() '关闭串口

        ToolStripMenuItem1.Checked = False
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = False
        ToolStripMenuItem4.Checked = False
        ToolStripMenuItem5.Checked = False
        ' The clicked item is matched by its control Name. The chosen rate goes into COM and also
        ' into InitValue(3) so it is saved.
        Select Case 单击菜单.Name

            Case "ToolStripMenuItem1"
                COM.BaudRate = 2400
                InitValue(3) = 2400
                ToolStripMenuItem1.Checked = True
            Case "ToolStripMenuItem2"
                COM.BaudRate = 4800
                InitValue(3) = 4800
                ToolStripMenuItem2.Checked = True
            Case "ToolStripMenuItem3"
                COM.BaudRate = 9600
                InitValue(3) = 9600
                ToolStripMenuItem3.Checked = True
            Case "ToolStripMenuItem4"
                COM.BaudRate = 19200
                InitValue(3) = 19200
                ToolStripMenuItem4.Checked = True
            Case "ToolStripMenuItem5"
                COM.BaudRate = 38400
                InitValue(3) = 38400
                ToolStripMenuItem5.Checked = True

        End Select

        ' The frame format is fixed at 8 data bits and two stop bits for every rate.
        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.Two
    End Sub

    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        ' The timer is stopped while EVRILIN_Main runs, so a slow exchange cannot overlap the next
        ' tick. It is restarted below once the status is updated.
        TmrMain.Stop() '停止发送
        EVRILIN_Main() '发送数据指令
        If ComData_Err Or Com_Err Then '若检查出错误
            ' After an error, polling slows to 800 ms, the status reads not connected, and both
            ' the read and write commands are disabled.
            TmrMain.Interval = 800 : ToolStripStatusLabel2.Text = Info(info_Text.未连接) : ToolStripButton9.Enabled = False : ToolStripButton8.Enabled = False : 写入配置WToolStripMenuItem.Enabled = False : 读取配置RToolStripMenuItem.Enabled = False
            '通讯连接状态标志指示
            With ToolStripStatusLabel2
                ' Tag flips between 0 and 1 on each failing tick, so the two icons alternate and
                ' the status blinks at the 800 ms rate.
                If .Tag = 1 Then .Image = My.Resources.通讯连接 : .Tag = 0 Else .Image = My.Resources.通讯故障 : .Tag = 1
            End With
            ' If a mode read or a config write was in progress, its progress bar and Button1 are
            ' hidden.
            If ComCmd.RModeConfig Or ComCmd.WConfig Then ToolStripProgressBar1.Visible = False : Button1.Visible = False
            ToolStripStatusLabel6.Visible = False
            InputPassword = ""
            PWChange = True
        Else '若未检查出错误
            '读取时间控制
            If Not WorkNum = 2 Then TmrMain.Interval = 50 Else TmrMain.Interval = 500
            ToolStripStatusLabel2.Text = Info(info_Text.已连接)
            ToolStripStatusLabel2.Image = My.Resources.通讯正常
            ToolStripButton9.Enabled = True : 读取配置RToolStripMenuItem.Enabled = True
            ' Writing is disabled while the current form is one of the real-time views.
            If fr.Name = "Frm_实时1" Or fr.Name = "Frm_实时" Then
                ToolStripButton8.Enabled = False : 写入配置WToolStripMenuItem.Enabled = False
            Else
                ToolStripButton8.Enabled = True : 写入配置WToolStripMenuItem.Enabled = True
            End If
            ' The alarm banner is shown only for these ControlType codes, so 560 never shows it.
            ' Bits 1 to 4 of BitData(0) are tested in order and the first set bit wins. For
            ' example, if bits 2 and 3 are both set, the yellow banner from bit 2 is shown.
            If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Or ControlType = 570 Then
                With ToolStripStatusLabel6
                    If BitDataN(BitData(0), 1) Then 'AA报警
                        .Visible = True
                        .Text = Info(info_Text.停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Red
                    ElseIf BitDataN(BitData(0), 2) Then 'A 报警
                        .Visible = True
                        .Text = Info(info_Text.警告报警)
                        .ForeColor = Color.Black

                        .BackColor = Color.Yellow
                    ElseIf BitDataN(BitData(0), 3) Then 'AB 报警
                        .Visible = True
                        .Text = Info(info_Text.跳闸停机)
                        .ForeColor = Color.White
                        .BackColor = Color.Purple
                    ElseIf BitDataN(BitData(0), 4) Then 'AC 报警
                        .Visible = True
                        .Text = Info(info_Text.分闸报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Purple
                    Else
                        .Text = "" : .Visible = False
                    End If
                End With

            End If
        End If
        ' The timer restarts only after the status has been updated, using the interval chosen
        ' above.
        TmrMain.Start() ' 开始发送
        '角色权限控制
        NowOperateTime = Date.Now
        Dim LostTime As TimeSpan
        ' If more than 5 minutes have passed since LostOperateTime, the role drops to level 1 on
        ' the next tick.
        LostTime = NowOperateTime.Subtract(LostOperateTime)
        If LostTime.TotalMinutes > 5 Then
            OperatePower = 1 '5分钟后，用户状态转变为操作员
        End If
        ' The role label is written in the chosen language for levels 4, 2, 1 and 0, and any other
        ' value leaves it as it was. Level 4 keeps all the password-write flags, level 2 clears
        ' the engineer and operator flags, level 1 clears the engineer and technician flags, and
        ' level 0 clears all three.
        If InitValue(1) = 0 Then
            Select Case OperatePower
                Case 4
                    ToolStripStatusLabel3.Text = "当前身份为：工程师" '4级工程师
                Case 2
                    ToolStripStatusLabel3.Text = "当前身份为：技术员" '2级工程师
                    IFWriteEngineerPassword = False
                    IFWriteOperatorPassword = False
                Case 1
                    ToolStripStatusLabel3.Text = "当前身份为：操作员" '1级工程师
                    IFWriteEngineerPassword = False
                    IFWriteTechnicianPassword = False
                Case 0
                    IFWriteEngineerPassword = False
                    IFWriteTechnicianPassword = False
                    IFWriteOperatorPassword = False
                    ToolStripStatusLabel3.Text = "当前身份为：无" '0级工程师
            End Select
        Else
            Select Case OperatePower
                Case 4
                    ToolStripStatusLabel3.Text = "Role：Engineer" '4级工程师
                Case 2
                    ToolStripStatusLabel3.Text = "Role：Technician" '2级工程师
                    IFWriteEngineerPassword = False
                    IFWriteOperatorPassword = False
                Case 1
                    ToolStripStatusLabel3.Text = "Role：Operator" '1级工程师
                    IFWriteEngineerPassword = False
                    IFWriteTechnicianPassword = False
                Case 0
                    IFWriteEngineerPassword = False
                    IFWriteTechnicianPassword = False
                    IFWriteOperatorPassword = False
                    ToolStripStatusLabel3.Text = "Role：None" '0级工程师
            End Select
        End If
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        OpenHelp()
    End Sub

    Sub OpenHelp()
        ' The Chinese help file is used only when InitValue(1) is 0. Every other language value
        ' opens the English file from the program folder.
        Dim filestr As String = ""
        If InitValue(1) = 0 Then
            filestr = Application.StartupPath + "\Help_CN.chm"
        ElseIf InitValue(1) = 1 Then
            filestr = Application.StartupPath + "\Help_US.chm"
        Else
            filestr = Application.StartupPath + "\Help_US.chm"
        End If
        Help.ShowHelp(Me, filestr)
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click, 读取配置RToolStripMenuItem.Click
        ' After OK, the RConfig flag and WorkNum 4 tell the timer-driven exchange to read the
        ' configuration, and the progress bar is reset and shown. ModuleVer is copied from
        ' RealTimeData(39) whether or not the user confirmed.
        If MsgBox(Info(info_Text.确定要读取配置吗), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(info_Text.警告)) = 1 Then
            ComCmd.RConfig = True 'EVRILIN模块读取配置参数
            WorkNum = 4 '进度条赋值
            ToolStripProgressBar1.Value = 0 : ToolStripProgressBar1.Visible = True
        End If
        ModuleVer = RealTimeData(39)
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写入配置WToolStripMenuItem.Click, ToolStripButton8.Click
        Dim F As New FrmWarning
        ' The flag is cleared before the warning dialog opens, so only that dialog setting it back
        ' to true lets the write go ahead. The WConfig flag and WorkNum 5 then start the write on
        ' a later tick.
        IfWriteConfig = False
        F.ShowDialog()
        If Not IfWriteConfig Then Exit Sub
        ComCmd.WConfig = True 'EVRILIN模块写入配置参数
        WorkNum = 5
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' The port lists are rebuilt, and the link is opened again if USB_Com is false.
        ComCheck()
    End Sub

End Class
