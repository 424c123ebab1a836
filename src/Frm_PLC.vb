''' <summary>
''' PLC 页（&amp;H108000）：ListBox2 列出 PLC_Logic_Data 的 PLC_Count 行逻辑；
''' 读取 = 读配置（ReadModConfig 在 ComCmd.RConfig 时调用 ReadPLCData），
''' 写入 = 写配置（WriteConfig 在 ComCmd.WritePLC 时调用 WritePLCData，仅 USB），
''' 调试 = ComCmd.ReadPLCDebugData（轮询把 50000 起的 203 个寄存器读入 PLC_Debug_Data）。
''' </summary>
Public Class Frm_PLC

    Private Sub Frm_PLC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any non-zero InitValue(1) switches these captions to English; zero leaves them as they
        ' were.
        If InitValue(1) <> 0 Then
            Button1.Text = "Read PLC"
            Button2.Text = "Write PLC"
            Button3.Text = "Functions"
            CheckBox1.Text = "PLC Debug"
            Label1.Text = "Logic:"
            Label2.Text = "Debug Data:"
        End If
        ' Fills the list from the PLC_* arrays already in memory, without reading the device.
        ShowLogic()
    End Sub

    Private Sub Frm_PLC_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' PLC 数据直接保存在 PLC_* 数组中，写配置时（ReadWriteFlag = 2）无需回写；读完配置后（1）刷新列表。
        If ReadWriteFlag = 1 Then
            ShowLogic()
            ' ReadPLC was set by Button1 and is cleared once the newly read logic has been listed.
            ComCmd.ReadPLC = False
        End If
        ' Reset whatever its value, so a later EnabledChanged acts only after a new request sets
        ' it.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_PLC_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both the timer and the debug request are dropped, so debug polling is not left requested
        ' after the page closes.
        TmrDisplay.Enabled = False
        ComCmd.ReadPLCDebugData = False
    End Sub

    ''' <summary>
    ''' 每行逻辑 16 字节，经 RestoreNode 译成条件节点的名称与比较值后显示。
    ''' </summary>
    Private Sub ShowLogic()
        Dim i As Integer
        ListBox2.BeginUpdate()
        ListBox2.Items.Clear()
        ' A PLC_Count of 0 leaves the list empty. Row i is shown as i + 1 in three digits, so row
        ' 0 reads "001".
        For i = 0 To PLC_Count - 1
            ' A temporary node is built for each row only to read its label texts, and Using
            ' disposes it.
            Using Node As New PLC_Condition_Node
                RestoreNode(Node, i, PLC_Logic_Data)
                ListBox2.Items.Add(Trim(Format(i + 1, "000") & ": " & Node.LblTop.Text & " " & Node.LblBottom.Text))
            End Using
        Next i
        ListBox2.EndUpdate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MsgBox(Info(info_Text.确定要读取配置吗), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ReadPLC = True
            ' ReadPLC together with RConfig asks the configuration read to also fetch the PLC
            ' data.
            ComCmd.RConfig = True
            WorkNum = 4
            FrmMain.ToolStripProgressBar1.Value = 0 : FrmMain.ToolStripProgressBar1.Visible = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim F As New FrmWarning
        ' The flag is cleared first, so unless the warning dialog sets it to True the method exits
        ' without requesting a write.
        IfWriteConfig = False
        F.ShowDialog()
        If Not IfWriteConfig Then Exit Sub
        ComCmd.WritePLC = True
        ComCmd.WConfig = True
        WorkNum = 5
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim F As New Frm_PLC_Function
        F.ShowDialog()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ComCmd.ReadPLCDebugData = CheckBox1.Checked
        TmrDisplay.Enabled = CheckBox1.Checked
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        Dim i As Integer
        ' The rows are rebuilt only when their count differs from the array length; otherwise they
        ' are overwritten in place on each tick.
        If ListBox1.Items.Count <> PLC_Debug_Data.Length Then
            ListBox1.Items.Clear()
            For i = 0 To PLC_Debug_Data.Length - 1
                ListBox1.Items.Add("")
            Next i
        End If
        For i = 0 To PLC_Debug_Data.Length - 1
            ' Each row shows its register number, base plus index, then the value. With a base of
            ' 50000, index 2 shows "50002 = value".
            ListBox1.Items(i) = String.Format("{0} = {1}", PLC_Addr_DebugData + i, PLC_Debug_Data(i))
        Next i
    End Sub
End Class
