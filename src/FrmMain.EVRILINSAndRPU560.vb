Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the EVRILINS navigation tree in Chinese when InitValue(1) is 0 and in English
    ''' otherwise, and gives each node the page code TreeViewEvents opens. The configuration part
    ''' follows the EVRILINA tree (ten sensors plus the tail-shaft sensor, combined outputs, custom
    ''' protocol). The extension modules keep the EVRILIN order, because Frm_Module renames
    ''' Nodes(0).Nodes(6).Nodes(5) (AIN16_PT/AIN24) and its two 16-channel children, and add
    ''' AIN16_M02 and AIN8 after them. Monitoring entries follow ModConfig and only use the pages
    ''' the polling loop reads for ControlType 9060.
    ''' </summary>
    Public Sub TreeLanguage_9000S()
        Dim C As Boolean = (InitValue(1) = 0)
        Dim root, n, m, u As TreeNode
        Dim i, j As Integer
        Dim Sensor As String = If(C, "可编程传感器", "Config Sensor ")
        Dim PtName As String
        Dim Base As Integer
        Dim Pt, K As Boolean

        TreeView1.Nodes.Clear()
        TreeView1.BeginUpdate()

        '模块配置
        root = TreeView1.Nodes.Add(If(C, "模块配置", "Edit Config"))
        root.Tag = &H100000
        root.Nodes.Add(If(C, "定时器设置", "Timers")).Tag = &H100000
        n = root.Nodes.Add(If(C, "发动机设置", "Engine"))
        ' &H101000 opens Frm_Engine_9000S because InitValue(0) is "EVRILINS".
        n.Tag = &H101000
        n.Nodes.Add(If(C, "发动机选项", "Engine Options")).Tag = &H101000
        n.Nodes.Add(If(C, "电源设置", "Power Settings")).Tag = &H101100
        n.Nodes.Add(If(C, "转速设置", "Speed Settings")).Tag = &H101200
        n.Nodes.Add(If(C, "调速设置", "Adjust Setting")).Tag = &H101300
        n.Nodes.Add(If(C, "其它设置", "Other Setting")).Tag = &H101400
        n = root.Nodes.Add(If(C, "模拟传感器设置", "Sensor"))
        n.Tag = &H103000
        ' Sensors 1 to 10 are &H103000 to &H103900. The last node is not a named sensor, so
        ' Frm_Sensor1 leaves its text alone when it relabels this list.
        For i = 0 To 9
            n.Nodes.Add(If(C, OPS_C(i), OPS_E(i))).Tag = &H103000 + (i << 8)
        Next
        n.Nodes.Add(If(C, "尾轴转速传感器", "TS Speed Sensor")).Tag = &H103F00
        n = root.Nodes.Add(If(C, "开关量输入口设置", "Digital Inputs"))
        n.Tag = &H104000
        n.Nodes.Add(If(C, "开关量输入口(1-8)设置", "Digital Inputs(1-8)")).Tag = &H104000
        n.Nodes.Add(If(C, "开关量输入口(9-16)设置", "Digital Inputs(9-16)")).Tag = &H104100
        n.Nodes.Add(If(C, "开关量输入口(17-18)设置", "Digital Inputs(17-18)")).Tag = &H104200
        n = root.Nodes.Add(If(C, "继电器输出口设置", "Relay Outputs"))
        n.Tag = &H105000
        n.Nodes.Add(If(C, "输出口设置", "Outputs")).Tag = &H105000
        For i = 1 To 4
            n.Nodes.Add(If(C, "自定义组合输出", "Custom Combined ") & i).Tag = &H105000 + (i << 8)
        Next
        root.Nodes.Add(If(C, "模块设置", "Module")).Tag = &H106000

        '扩展模块: 第二个单元 = 第一个单元 + &H10, 通道 = 单元 + 序号
        n = root.Nodes.Add(If(C, "扩展模块配置", "Extension Module"))
        n.Tag = &H107100
        m = n.Nodes.Add(If(C, "DIN16(输入口扩展模块)", "DIN16 Module"))
        m.Tag = &H107100
        For j = 0 To 1
            u = m.Nodes.Add("DIN16-" & (j + 1))
            u.Tag = &H107100 + j * &H10
            u.Nodes.Add(If(C, "开关量输入口(1-8)", "Digital Inputs(1-8)")).Tag = &H107100 + j * &H10
            u.Nodes.Add(If(C, "开关量输入口(9-16)", "Digital Inputs(9-16)")).Tag = &H107101 + j * &H10
        Next
        m = n.Nodes.Add(If(C, "DOUT16(输出口扩展模块)", "DOUT16 Module"))
        m.Tag = &H107200
        m.Nodes.Add("DOUT16-1").Tag = &H107200
        m.Nodes.Add("DOUT16-2").Tag = &H107210
        m = n.Nodes.Add(If(C, "AIN16(传感器扩展模块)", "AIN16 Module"))
        m.Tag = &H107300
        For j = 0 To 1
            u = m.Nodes.Add("AIN16-" & (j + 1))
            u.Tag = &H107300 + j * &H10
            For i = 0 To 15
                u.Nodes.Add(Sensor & (i + 1)).Tag = &H107300 + j * &H10 + i
            Next
        Next
        m = n.Nodes.Add(If(C, "LA16(LED显示扩展模块)", "LA16 Module"))
        m.Tag = &H107400
        m.Nodes.Add("LA16-1").Tag = &H107400
        m.Nodes.Add("LA16-2").Tag = &H107410
        m = n.Nodes.Add(If(C, "AIN16_C(4-20mA采集扩展模块)", "AIN16_C Module"))
        m.Tag = &H107500
        For j = 0 To 1
            u = m.Nodes.Add("AIN16_C-" & (j + 1))
            u.Tag = &H107500 + j * &H10
            For i = 0 To 15
                u.Nodes.Add(Sensor & (i + 1)).Tag = &H107500 + j * &H10 + i
            Next
            ' The speed channels are &H1075E0 and &H1075F0.
            u.Nodes.Add(If(C, "转速传感器", "Speed Teeth")).Tag = &H1075E0 + j * &H10
        Next
        ' 111/112 = AIN16_PT 1/2 使能, 113/114 = AIN24 1/2 使能 (the AIN16_K slots of EVRILIN).
        ' Captions and bases follow the same rules as Frm_Module's EVRILINS branch.
        If IndataConfig(111) = 1 And IndataConfig(114) = 0 Then
            m = n.Nodes.Add(If(C, "AIN16_PT(PT100采集扩展模块)", "AIN16_PT Module"))
            m.Tag = &H107600
        ElseIf IndataConfig(113) = 1 And IndataConfig(112) = 0 Then
            m = n.Nodes.Add(If(C, "AIN24", "AIN24 Module"))
            m.Tag = &H107700
        Else
            m = n.Nodes.Add(If(C, "AIN16_PT/AIN24", "AIN16_PT/AIN24 Module"))
            m.Tag = &H107600
        End If
        For j = 0 To 1
            Pt = (IndataConfig(111 + j) = 1)
            K = (IndataConfig(113 + j) = 1)
            ' Unit 2 with neither flag set takes the type of unit 1.
            If j = 1 And Not Pt And Not K Then
                Pt = (IndataConfig(111) = 1)
                K = (IndataConfig(113) = 1)
            End If
            If Pt Then
                PtName = "AIN16_PT-" : Base = &H107600
            ElseIf K Then
                PtName = "AIN24-" : Base = &H107700
            Else
                PtName = "AIN16_PT/AIN24-" : Base = &H107600
            End If
            u = m.Nodes.Add(PtName & (j + 1))
            u.Tag = Base + j * &H10
            For i = 0 To 15
                u.Nodes.Add(Sensor & (i + 1)).Tag = Base + j * &H10 + i
            Next
        Next
        m = n.Nodes.Add(If(C, "AIN16_M01(综合处理扩展模块)", "AIN16_M01 Module"))
        m.Tag = &H107800
        For j = 0 To 1
            u = m.Nodes.Add("AIN16_M01-" & (j + 1))
            u.Tag = &H107800 + j * &H10
            ' Nine sensors and the extra page at +9 (&H107809 / &H107819).
            For i = 0 To 8
                u.Nodes.Add(Sensor & (i + 1)).Tag = &H107800 + j * &H10 + i
            Next
            u.Nodes.Add(If(C, "其他配置", "Other")).Tag = &H107809 + j * &H10
        Next
        ' AIN16_M02: twelve sensors &H107A10 to &H107A1B and its speed page &H107A1F.
        m = n.Nodes.Add(If(C, "AIN16_M02扩展模块", "AIN16_M02 Module"))
        m.Tag = &H107A10
        For i = 0 To 11
            m.Nodes.Add(Sensor & (i + 1)).Tag = &H107A10 + i
        Next
        m.Nodes.Add(If(C, "转速传感器", "Speed Teeth")).Tag = &H107A1F
        m = n.Nodes.Add(If(C, "AIN8(模拟量输入模块)", "AIN8 Module"))
        m.Tag = &H107900
        For i = 0 To 7
            m.Nodes.Add(Sensor & (i + 1)).Tag = &H107900 + i
        Next
        root.Nodes.Add("PLC").Tag = &H108000
        ' &H109001 opens Frm_DefXY_9000S.
        root.Nodes.Add(If(C, "自定义协议", "Custom Protocol")).Tag = &H109001

        '模块监控
        root = TreeView1.Nodes.Add(If(C, "模块监控", "Module Monitoring"))
        root.Tag = &H110000
        n = root.Nodes.Add(If(C, "EVRILINS数据监控", "Data Display(EVRILINS)"))
        n.Tag = &H110000
        n.Nodes.Add(If(C, "状态监控", "State Display")).Tag = &H110000
        n.Nodes.Add(If(C, "I/O口监控", "I/O Display")).Tag = &H110100
        n.Nodes.Add(If(C, "历史记录", "Event Log")).Tag = &H110200
        Dim Disp As String = If(C, "{0}数据显示", "Data Display({0})")
        If ModConfig(99) <> 0 Then root.Nodes.Add(String.Format(Disp, "RPU560")).Tag = &H111000
        If ModConfig(102) <> 0 Then root.Nodes.Add(String.Format(Disp, "DIN16")).Tag = &H112000
        If ModConfig(100) <> 0 Then root.Nodes.Add(String.Format(Disp, "DOUT16")).Tag = &H113000
        If ModConfig(104) <> 0 Then root.Nodes.Add(String.Format(Disp, "AIN16")).Tag = &H114000
        If ModConfig(106) <> 0 Then root.Nodes.Add(String.Format(Disp, "LA16")).Tag = &H115000
        If ModConfig(109) <> 0 Then root.Nodes.Add(String.Format(Disp, "AIN16_C")).Tag = &H116000
        If ModConfig(111) <> 0 Or ModConfig(112) <> 0 Then root.Nodes.Add(String.Format(Disp, "AIN16_PT")).Tag = &H117000
        If ModConfig(113) <> 0 Or ModConfig(114) <> 0 Then root.Nodes.Add(String.Format(Disp, "AIN24")).Tag = &H118000
        If ModConfig(115) <> 0 Then root.Nodes.Add(String.Format(Disp, "AIN16_M01")).Tag = &H119000
        ' &H11C000 is polled only for ControlType 9060 (RealTimeData 529 to 546).
        If ModConfig(126) <> 0 Then root.Nodes.Add(String.Format(Disp, "AIN16_M02")).Tag = &H11C000

        '模块校准
        root = TreeView1.Nodes.Add(If(C, "模块校准", "Module Adjust"))
        root.Tag = &H120000
        root.Nodes.Add(If(C, "日期/时间及累计数据", "Data/Time And Accumulation")).Tag = &H120000
        If PNodeIndex = 2 And ChildIndex = 1 Then
            root.Nodes.Add(If(C, "数据校准", "Data Adjust")).Tag = &H121000
            root.Nodes.Add(If(C, "扩展数据校准", "Extend Data Adjust")).Tag = &H122000
        End If

        TreeView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Inverse of the EVRILINS branch of SaveFile: values 0 to 2448, then 2583 to 5436 (2449 to
    ''' 2582 are not in the file), CN labels 5437 to 5604 and 5610 to 5715, US labels 5716 to 5883
    ''' and 5889 to 5994. As in Open_EVRILINA, the CN labels go to Config_string_define, which
    ''' OpenFile copies into the language table afterwards.
    ''' </summary>
    Private Function Open_EVRILINS(ByVal i As UShort, ByVal IndataConfigTemp As String) As UShort
        If (i < 2448) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 2448) Then
            IndataConfig(i) = IndataConfigTemp
            i = 2582
        ElseIf (i < 5437) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i < 5604) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
        ElseIf (i = 5604) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
            i = 5609
        ElseIf (i < 5716) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
        ElseIf (i = 5883) Then
            Config_string_define_US(i - 5716) = Trim(IndataConfigTemp)
            i = 5888
        ElseIf (i < 5995) Then
            Config_string_define_US(i - 5716) = Trim(IndataConfigTemp)
        End If
        Return i
    End Function

    ''' <summary>
    ''' Inverse of the RPU560 branch of SaveFile. The caller counts positions from 0 after the
    ''' header, so the first call moves the position to 2449. Values 2449 to 2582 follow, then the
    ''' labels 5605 to 5609 (Config_string_define 168 to 172). Anything after them is ignored.
    ''' </summary>
    Private Function Open_RPU560(ByVal i As UShort, ByVal IndataConfigTemp As String) As UShort
        If (i < 2449) Then i = i + 2449
        If (i < 2582) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 2582) Then
            IndataConfig(i) = IndataConfigTemp
            i = 5604
        ElseIf (i < 5610) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
        End If
        Return i
    End Function

    ''' <summary>
    ''' Same as Open_RPU560, with the two further labels 5610 and 5611 (Config_string_define 173
    ''' and 174) that SaveFile writes for RPU560B.
    ''' </summary>
    Private Function Open_RPU560B(ByVal i As UShort, ByVal IndataConfigTemp As String) As UShort
        If (i = 5610) Or (i = 5611) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
            Return i
        End If
        Return Open_RPU560(i, IndataConfigTemp)
    End Function

    ''' <summary>
    ''' Files older than 1431. Nothing in the program describes their layout, so they are refused
    ''' with the open-error message, the file path is hidden again and nothing is loaded.
    ''' </summary>
    Private Sub OpenFile1(ByVal FilePath As String)
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Display_Output_Costom = False
        MsgBox(Common.Info(ParaSet.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
    End Sub

    ''' <summary>
    ''' Click on the open page: same as a click on the caption or the strips, it closes the
    ''' navigation panel again when it was only opened by hovering.
    ''' </summary>
    Private Sub Fr_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Label1_Click()
    End Sub

End Class
