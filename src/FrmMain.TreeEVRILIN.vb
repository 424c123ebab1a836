' Builds the navigation tree of the main form and gives every node a numeric Tag. TreeLanguage
' clears TreeView1 and fills three top-level branches (configuration, monitoring, calibration) in
' Chinese or English, chosen by InitValue(1). Some labels and tags depend on flags read from
' IndataConfig, and the monitoring entries depend on ModConfig. Once the labels are in place, the
' same method walks the tree by fixed child positions and writes the Tag numbers, so the node
' order built here and the Tag section further down must always agree.
Imports EVRILIN.ParaSet
Imports System.IO.Ports
Imports AxTeeChart
Imports TeeChart

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "界面生成"
    ''' <summary>
    ''' Rebuilds TreeView1 from scratch on every call. The nodes are added first and the Tags are
    ''' written afterwards by position, so both language branches must add the same nodes at the
    ''' same indices; inserting or reordering a node in one branch shifts every later Nodes(i)
    ''' lookup in the Tag section.
    ''' </summary>
    Public Sub TreeLanguage()
        ' InitValue(1) selects the label language: 0 gives the Chinese labels and 1 gives the
        ' English labels. The Tag assignments below run whichever branch was taken.
        If InitValue(1) = 0 Then
            TreeView1.Nodes.Clear()
            ' Drawing is suspended until EndUpdate at the end of the method, so the tree is not
            ' repainted after each of the many Add calls.
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")
            ' The eight configuration groups. Their positions 0 to 7 are what the Tag section
            ' relies on: index 1 is the engine group, 2 the sensors, 3 the digital inputs and 6
            ' the extension modules.
            With TreeView1.Nodes(0).Nodes
                .Add("定时器设置")
                .Add("发动机设置")
                .Add("模拟传感器设置")
                .Add("开关量输入口设置")
                .Add("继电器输出口设置")
                .Add("模块设置")
                .Add("扩展模块配置")
                .Add("PLC")
            End With
            ' The engine group has five sub-pages, tagged later in steps of 256 from the engine
            ' group's own Tag.
            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("发动机选项")
                .Add("电源设置")
                .Add("转速设置")
                .Add("调速设置")
                .Add("其它设置")
            End With
            ' The eight sensor page labels come from ParaSet.OPS_C, indices 0 to 7, so that array
            ' needs at least eight entries. The English branch reads OPS_E in the same way.
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add(ParaSet.OPS_C(0))
                .Add(ParaSet.OPS_C(1))
                .Add(ParaSet.OPS_C(2))
                .Add(ParaSet.OPS_C(3))
                .Add(ParaSet.OPS_C(4))
                .Add(ParaSet.OPS_C(5))
                .Add(ParaSet.OPS_C(6))
                .Add(ParaSet.OPS_C(7))
            End With
            ' The digital inputs are split over three pages: 1-8, 9-16 and 17-18.
            With TreeView1.Nodes(0).Nodes(3).Nodes
                .Add("开关量输入口(1-8)设置")
                .Add("开关量输入口(9-16)设置")
                .Add("开关量输入口(17-18)设置")
            End With
            ' Seven extension module types are added. Only the sixth (index 5) has a label that
            ' varies; it depends on four IndataConfig entries.
            With TreeView1.Nodes(0).Nodes(6).Nodes
                .Add("DIN16(输入口扩展模块)")
                .Add("DOUT16(输出口扩展模块)")
                .Add("AIN16(传感器扩展模块)")
                .Add("LA16(LED显示扩展模块)")
                .Add("AIN16_C(4-20mA采集扩展模块)")
                ' 35+24+52 is index 111, and the other three tests use 112 to 114. PT is shown
                ' only when 111 is 1 and 114 is 0. K is shown only when 113 is 1 and 112 is 0. Any
                ' other mix shows PT/K. For example, 111=1, 114=1, 112=0, 113=0 fails both tests
                ' and gives the PT/K label.
                If IndataConfig(35 + 24 + 52) = 1 And IndataConfig(35 + 24 + 55) = 0 Then
                    .Add("AIN16_PT PT100采集扩展模块")
                ElseIf IndataConfig(35 + 24 + 54) = 1 And IndataConfig(35 + 24 + 53) = 0 Then
                    .Add("AIN16_K(K型热电偶采集扩展模块)")
                Else
                    .Add("AIN16_PT/K(温度采集扩展模块)")
                End If
                .Add("AIN16_M01(综合处理扩展模块)")
            End With
            ' Each module type gets two units, suffixed -1 and -2. Their Tags differ by 16.
            With TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes
                .Add("DIN16-1")
                .Add("DIN16-2")
            End With
            ' Each DIN16 unit has two pages of eight inputs each.
            With TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(0).Nodes
                .Add("开关量输入口(1-8)")
                .Add("开关量输入口(9-16)")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(1).Nodes
                .Add("开关量输入口(1-8)")
                .Add("开关量输入口(9-16)")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(1).Nodes
                .Add("DOUT16-1")
                .Add("DOUT16-2")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes
                .Add("AIN16-1")
                .Add("AIN16-2")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(3).Nodes
                .Add("LA16-1")
                .Add("LA16-2")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes
                .Add("AIN16_C-1")
                .Add("AIN16_C-2")
            End With
            ' Unit 1 of the temperature module shows PT if index 111 is 1, otherwise K if index
            ' 113 is 1, otherwise PT/K. Index 111 wins when both are set.
            With TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes
                If IndataConfig(35 + 24 + 52) = 1 Then
                    .Add("AIN16_PT-1")
                ElseIf IndataConfig(35 + 24 + 54) = 1 Then
                    .Add("AIN16_K-1")
                Else
                    .Add("AIN16_PT/K-1")
                End If
                ' Unit 2 looks at index 112 for PT and 114 for K first. When neither is set, it
                ' copies unit 1's choice. With 111=1, 112=0 and 114=0, both units show PT; with
                ' 111=1 and 114=1, unit 1 shows PT and unit 2 shows K.
                If IndataConfig(35 + 24 + 53) = 1 Then
                    .Add("AIN16_PT-2")
                ElseIf IndataConfig(35 + 24 + 55) = 1 Then
                    .Add("AIN16_K-2")
                Else
                    If IndataConfig(35 + 24 + 52) = 1 Then
                        .Add("AIN16_PT-2")
                    ElseIf IndataConfig(35 + 24 + 54) = 1 Then
                        .Add("AIN16_K-2")
                    Else
                        .Add("AIN16_PT/K-2")
                    End If
                End If
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes
                .Add("AIN16_MO1-1")
                .Add("AIN16_M01-2")
            End With
            ' j runs over both units of the AIN16 type, giving each unit sixteen sensor leaves at
            ' positions 0 to 15.
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes(j).Nodes
                    .Add("可编程传感器1")
                    .Add("可编程传感器2")
                    .Add("可编程传感器3")
                    .Add("可编程传感器4")
                    .Add("可编程传感器5")
                    .Add("可编程传感器6")
                    .Add("可编程传感器7")
                    .Add("可编程传感器8")
                    .Add("可编程传感器9")
                    .Add("可编程传感器10")
                    .Add("可编程传感器11")
                    .Add("可编程传感器12")
                    .Add("可编程传感器13")
                    .Add("可编程传感器14")
                    .Add("可编程传感器15")
                    .Add("可编程传感器16")
                End With
            Next
            ' The AIN16_C units get the same sixteen sensor leaves plus a seventeenth speed sensor
            ' leaf at position 16. That leaf receives a Tag outside the 0-15 run.
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes(j).Nodes
                    .Add("可编程传感器1")
                    .Add("可编程传感器2")
                    .Add("可编程传感器3")
                    .Add("可编程传感器4")
                    .Add("可编程传感器5")
                    .Add("可编程传感器6")
                    .Add("可编程传感器7")
                    .Add("可编程传感器8")
                    .Add("可编程传感器9")
                    .Add("可编程传感器10")
                    .Add("可编程传感器11")
                    .Add("可编程传感器12")
                    .Add("可编程传感器13")
                    .Add("可编程传感器14")
                    .Add("可编程传感器15")
                    .Add("可编程传感器16")
                    .Add("转速传感器")
                End With
            Next
            ' The temperature module units get sixteen sensor leaves each and no extra leaf.
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(j).Nodes
                    .Add("可编程传感器1")
                    .Add("可编程传感器2")
                    .Add("可编程传感器3")
                    .Add("可编程传感器4")
                    .Add("可编程传感器5")
                    .Add("可编程传感器6")
                    .Add("可编程传感器7")
                    .Add("可编程传感器8")
                    .Add("可编程传感器9")
                    .Add("可编程传感器10")
                    .Add("可编程传感器11")
                    .Add("可编程传感器12")
                    .Add("可编程传感器13")
                    .Add("可编程传感器14")
                    .Add("可编程传感器15")
                    .Add("可编程传感器16")
                End With
            Next
            ' The AIN16_M01 units get nine sensor leaves plus an "other" leaf, ten in total at
            ' positions 0 to 9.
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes(j).Nodes
                    .Add("可编程传感器1")
                    .Add("可编程传感器2")
                    .Add("可编程传感器3")
                    .Add("可编程传感器4")
                    .Add("可编程传感器5")
                    .Add("可编程传感器6")
                    .Add("可编程传感器7")
                    .Add("可编程传感器8")
                    .Add("可编程传感器9")
                    .Add("其他配置")
                End With
            Next
            ' The monitoring branch always starts with the EVRILIN node at position 0. Each module
            ' display after it appears only when its ModConfig entry is nonzero.
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("EVRILIN数据监控")
                ' These Tags are set right after each Add through LastNode, not in the
                ' position-based section below. This is because a display's index depends on how
                ' many of the earlier ModConfig tests passed. The Tags run from 1118208 in steps
                ' of 4096, for example RPU560 1118208 and DIN16 1122304, whatever index each node
                ' ends up at.
                If ModConfig(99) <> 0 Then
                    .Add("RPU560数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1118208
                End If
                If ModConfig(102) <> 0 Then
                    .Add("DIN16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1122304
                End If
                If ModConfig(100) <> 0 Then
                    .Add("DOUT16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1126400
                End If
                If ModConfig(104) <> 0 Then
                    .Add("AIN16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1130496
                End If
                If ModConfig(106) <> 0 Then
                    .Add("LA16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1134592
                End If
                If ModConfig(109) <> 0 Then
                    .Add("AIN16_C数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1138688
                End If
                ' The two entries are combined with a bitwise Or, so the PT display appears when
                ' either entry is nonzero.
                If (ModConfig(111) Or ModConfig(112)) <> 0 Then
                    .Add("AIN16_PT数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1142784
                End If
                If (ModConfig(113) Or ModConfig(114)) <> 0 Then
                    .Add("AIN16_K数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1146880
                End If
                If ModConfig(115) <> 0 Then
                    .Add("AIN16_M01数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = 1150976
                End If
            End With
            ' The EVRILIN monitoring node has three fixed children: status, I/O and history. Their
            ' Tags are written in the position-based section.
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("状态监控")
                .Add("I/O口监控")
                .Add("历史记录")
            End With
            ' The calibration branch always has the date/time node.
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The two extra calibration pages are added only when PNodeIndex is 2 and ChildIndex
            ' is 1. The Tag section repeats exactly this test, because Nodes(2).Nodes(1) and
            ' Nodes(2).Nodes(2) exist only in that case.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
                TreeView1.Nodes(2).Nodes.Add("扩展数据校准")
            End If
        ElseIf InitValue(1) = 1 Then
            '**********英文********
            TreeView1.Nodes.Clear()
            ' The English tree repeats the Chinese structure node for node, with the same
            ' IndataConfig and ModConfig tests, so the shared Tag section fits either language.
            TreeView1.Nodes.Add("Edit Config")
            With TreeView1.Nodes(0).Nodes
                .Add("Timers")
                .Add("Engine")
                .Add("Sensor")
                .Add("Digital Inputs")
                .Add("Relay Outputs")
                .Add("Module")
                .Add("Extension Module")
                .Add("PLC")
            End With
            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("Engine Options")
                .Add("Power Settings")
                .Add("Speed Settings")
                .Add("Adjust Setting")
                .Add("Other Setting")
            End With
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add(ParaSet.OPS_E(0))
                .Add(ParaSet.OPS_E(1))
                .Add(ParaSet.OPS_E(2))
                .Add(ParaSet.OPS_E(3))
                .Add(ParaSet.OPS_E(4))
                .Add(ParaSet.OPS_E(5))
                .Add(ParaSet.OPS_E(6))
                .Add(ParaSet.OPS_E(7))
            End With
            With TreeView1.Nodes(0).Nodes(3).Nodes
                .Add("Digital Inputs(1-8)")
                .Add("Digital Inputs(9-16)")
                .Add("Digital Inputs(17-18)")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes
                .Add("DIN16 Module")
                .Add("DOUT16 Module")
                .Add("AIN16 Module")
                .Add("LA16 Module")
                .Add("AIN16_C Module")
                ' These are the same label rules as in the Chinese tree, using indices 111 to 114.
                If IndataConfig(35 + 24 + 52) = 1 And IndataConfig(35 + 24 + 55) = 0 Then
                    .Add("AIN16_PT Module")
                ElseIf IndataConfig(35 + 24 + 54) = 1 And IndataConfig(35 + 24 + 53) = 0 Then
                    .Add("AIN16_K Module")
                Else
                    .Add("AIN16_PT/K Module")
                End If
                .Add("AIN16_M01 Module")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes
                .Add("DIN16-1")
                .Add("DIN16-2")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(0).Nodes
                .Add("Digital Inputs(1-8)")
                .Add("Digital Inputs(9-16)")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(1).Nodes
                .Add("Digital Inputs(1-8)")
                .Add("Digital Inputs(9-16)")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(1).Nodes
                .Add("DOUT16-1")
                .Add("DOUT16-2")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes
                .Add("AIN16-1")
                .Add("AIN16-2")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(3).Nodes
                .Add("LA16-1")
                .Add("LA16-2")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes
                .Add("AIN16_C-1")
                .Add("AIN16_C-2")
            End With
            ' These unit labels follow the same rules as in the Chinese tree: unit 1 prefers index
            ' 111, and unit 2 falls back to unit 1's choice when 112 and 114 are both 0.
            With TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes
                If IndataConfig(35 + 24 + 52) = 1 Then
                    .Add("AIN16_PT-1")
                ElseIf IndataConfig(35 + 24 + 54) = 1 Then
                    .Add("AIN16_K-1")
                Else
                    .Add("AIN16_PT/K-1")
                End If
                If IndataConfig(35 + 24 + 53) = 1 Then
                    .Add("AIN16_PT-2")
                ElseIf IndataConfig(35 + 24 + 55) = 1 Then
                    .Add("AIN16_K-2")
                Else
                    If IndataConfig(35 + 24 + 52) = 1 Then
                        .Add("AIN16_PT-2")
                    ElseIf IndataConfig(35 + 24 + 54) = 1 Then
                        .Add("AIN16_K-2")
                    Else
                        .Add("AIN16_PT/K-2")
                    End If
                End If
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes
                .Add("AIN16_M01-1")
                .Add("AIN16_M01-2")
            End With
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes(j).Nodes
                    .Add("Config Sensor 1")
                    .Add("Config Sensor 2")
                    .Add("Config Sensor 3")
                    .Add("Config Sensor 4")
                    .Add("Config Sensor 5")
                    .Add("Config Sensor 6")
                    .Add("Config Sensor 7")
                    .Add("Config Sensor 8")
                    .Add("Config Sensor 9")
                    .Add("Config Sensor 10")
                    .Add("Config Sensor 11")
                    .Add("Config Sensor 12")
                    .Add("Config Sensor 13")
                    .Add("Config Sensor 14")
                    .Add("Config Sensor 15")
                    .Add("Config Sensor 16")
                End With
            Next
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes(j).Nodes
                    .Add("Config Sensor 1")
                    .Add("Config Sensor 2")
                    .Add("Config Sensor 3")
                    .Add("Config Sensor 4")
                    .Add("Config Sensor 5")
                    .Add("Config Sensor 6")
                    .Add("Config Sensor 7")
                    .Add("Config Sensor 8")
                    .Add("Config Sensor 9")
                    .Add("Config Sensor 10")
                    .Add("Config Sensor 11")
                    .Add("Config Sensor 12")
                    .Add("Config Sensor 13")
                    .Add("Config Sensor 14")
                    .Add("Config Sensor 15")
                    .Add("Config Sensor 16")
                    ' This is the seventeenth leaf, matching the Chinese speed sensor entry at
                    ' position 16.
                    .Add("Speed Teeth")
                End With
            Next
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(j).Nodes
                    .Add("Config Sensor 1")
                    .Add("Config Sensor 2")
                    .Add("Config Sensor 3")
                    .Add("Config Sensor 4")
                    .Add("Config Sensor 5")
                    .Add("Config Sensor 6")
                    .Add("Config Sensor 7")
                    .Add("Config Sensor 8")
                    .Add("Config Sensor 9")
                    .Add("Config Sensor 10")
                    .Add("Config Sensor 11")
                    .Add("Config Sensor 12")
                    .Add("Config Sensor 13")
                    .Add("Config Sensor 14")
                    .Add("Config Sensor 15")
                    .Add("Config Sensor 16")
                End With
            Next
            For j As Byte = 0 To 1 Step 1
                With TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes(j).Nodes
                    .Add("Config Sensor 1")
                    .Add("Config Sensor 2")
                    .Add("Config Sensor 3")
                    .Add("Config Sensor 4")
                    .Add("Config Sensor 5")
                    .Add("Config Sensor 6")
                    .Add("Config Sensor 7")
                    .Add("Config Sensor 8")
                    .Add("Config Sensor 9")
                    .Add("Other")
                End With
            Next
            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display(EVRILIN)")
                ' This is the same conditional list as in the Chinese branch. The Tags are again
                ' set through LastNode because the positions vary.
                If ModConfig(99) <> 0 Then
                    .Add("Data Display(RPU560)")
                    TreeView1.Nodes(1).LastNode.Tag = 1118208
                End If
                If ModConfig(102) <> 0 Then
                    .Add("Data Display(DIN16)")
                    TreeView1.Nodes(1).LastNode.Tag = 1122304
                End If
                If ModConfig(100) <> 0 Then
                    .Add("Data Display(DOUT16)")
                    TreeView1.Nodes(1).LastNode.Tag = 1126400
                End If
                If ModConfig(104) <> 0 Then
                    .Add("Data Display(AIN16)")
                    TreeView1.Nodes(1).LastNode.Tag = 1130496
                End If
                If ModConfig(106) <> 0 Then
                    .Add("Data Display(LA16)")
                    TreeView1.Nodes(1).LastNode.Tag = 1134592
                End If
                If ModConfig(109) <> 0 Then
                    .Add("Data Display(AIN16_C)")
                    TreeView1.Nodes(1).LastNode.Tag = 1138688
                End If
                If (ModConfig(111) Or ModConfig(112)) <> 0 Then
                    .Add("Data Display(AIN16_PT)")
                    TreeView1.Nodes(1).LastNode.Tag = 1142784
                End If
                If (ModConfig(113) Or ModConfig(114)) <> 0 Then
                    .Add("Data Display(AIN16_K)")
                    TreeView1.Nodes(1).LastNode.Tag = 1146880
                End If
                If ModConfig(115) <> 0 Then
                    .Add("Data Display(AIN16_M01)")
                    TreeView1.Nodes(1).LastNode.Tag = 1150976
                End If
            End With
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("State Display")
                .Add("I/O Display")
                .Add("Event Log")
            End With
            TreeView1.Nodes.Add("Module Adjust")
            TreeView1.Nodes(2).Nodes.Add("Data/Time And Accumulation")
            ' This must match the Chinese branch and the later Tag test, or the Tag section would
            ' address a child that was not added.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                TreeView1.Nodes(2).Nodes.Add("Extend Data Adjust")
            End If
        End If
        ' From here on, Tags are written by fixed position. In most cases a parent's Tag equals
        ' its first child's: the root and Timers both get 1048576, and the engine group and its
        ' first page both get 1052672.
        TreeView1.Nodes(0).Tag = 1048576
        TreeView1.Nodes(0).Nodes(0).Tag = 1048576
        ' The group Tags step by 4096 (0x1000): Timers 0x100000, engine 0x101000, sensors
        ' 0x103000, digital inputs 0x104000, relay outputs 0x105000, module 0x106000, PLC
        ' 0x108000. The extension group is the exception at 0x107100, which equals its DIN16
        ' child.
        TreeView1.Nodes(0).Nodes(1).Tag = 1052672
        TreeView1.Nodes(0).Nodes(2).Tag = 1060864
        TreeView1.Nodes(0).Nodes(3).Tag = 1064960
        TreeView1.Nodes(0).Nodes(4).Tag = 1069056
        TreeView1.Nodes(0).Nodes(5).Tag = 1073152
        TreeView1.Nodes(0).Nodes(6).Tag = 1077504
        TreeView1.Nodes(0).Nodes(7).Tag = 1081344
        ' Sub-pages step by 256 from the group Tag. Engine page 2 is 1052672 + 2*256 = 1053184,
        ' and the eighth sensor page is 1060864 + 7*256 = 1062656.
        TreeView1.Nodes(0).Nodes(1).Nodes(0).Tag = 1052672
        TreeView1.Nodes(0).Nodes(1).Nodes(1).Tag = 1052928
        TreeView1.Nodes(0).Nodes(1).Nodes(2).Tag = 1053184
        TreeView1.Nodes(0).Nodes(1).Nodes(3).Tag = 1053440
        TreeView1.Nodes(0).Nodes(1).Nodes(4).Tag = 1053696
        TreeView1.Nodes(0).Nodes(2).Nodes(0).Tag = 1060864
        TreeView1.Nodes(0).Nodes(2).Nodes(1).Tag = 1061120
        TreeView1.Nodes(0).Nodes(2).Nodes(2).Tag = 1061376
        TreeView1.Nodes(0).Nodes(2).Nodes(3).Tag = 1061632
        TreeView1.Nodes(0).Nodes(2).Nodes(4).Tag = 1061888
        TreeView1.Nodes(0).Nodes(2).Nodes(5).Tag = 1062144
        TreeView1.Nodes(0).Nodes(2).Nodes(6).Tag = 1062400
        TreeView1.Nodes(0).Nodes(2).Nodes(7).Tag = 1062656
        TreeView1.Nodes(0).Nodes(3).Nodes(0).Tag = 1064960
        TreeView1.Nodes(0).Nodes(3).Nodes(1).Tag = 1065216
        TreeView1.Nodes(0).Nodes(3).Nodes(2).Tag = 1065472
        ' The extension module types step by 256 from 1077504 (0x107100), reaching 1079296
        ' (0x107800) for AIN16_M01 at index 6.
        TreeView1.Nodes(0).Nodes(6).Nodes(0).Tag = 1077504
        TreeView1.Nodes(0).Nodes(6).Nodes(1).Tag = 1077760
        TreeView1.Nodes(0).Nodes(6).Nodes(2).Tag = 1078016
        TreeView1.Nodes(0).Nodes(6).Nodes(3).Tag = 1078272
        TreeView1.Nodes(0).Nodes(6).Nodes(4).Tag = 1078528
        ' The temperature module's parent Tag follows the same test as its label: 1079040 only
        ' when the label is K, and 1078784 for both PT and PT/K.
        If IndataConfig(35 + 24 + 52) = 1 And IndataConfig(35 + 24 + 55) = 0 Then
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
        ElseIf IndataConfig(35 + 24 + 54) = 1 And IndataConfig(35 + 24 + 53) = 0 Then
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1079040
        Else
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Tag = 1078784
        End If
        TreeView1.Nodes(0).Nodes(6).Nodes(6).Tag = 1079296
        ' Unit 2 of each module type is tagged 16 above unit 1. For example, DIN16-1 is 1077504
        ' and DIN16-2 is 1077520.
        TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(0).Tag = 1077504
        TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(1).Tag = 1077520
        ' The two input pages of each DIN16 unit are the unit's Tag plus 0 and plus 1.
        TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(0).Nodes(0).Tag = 1077504
        TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(0).Nodes(1).Tag = 1077505
        TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(1).Nodes(0).Tag = 1077520
        TreeView1.Nodes(0).Nodes(6).Nodes(0).Nodes(1).Nodes(1).Tag = 1077521
        TreeView1.Nodes(0).Nodes(6).Nodes(1).Nodes(0).Tag = 1077760
        TreeView1.Nodes(0).Nodes(6).Nodes(1).Nodes(1).Tag = 1077776
        TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes(0).Tag = 1078016
        TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes(1).Tag = 1078032
        TreeView1.Nodes(0).Nodes(6).Nodes(3).Nodes(0).Tag = 1078272
        TreeView1.Nodes(0).Nodes(6).Nodes(3).Nodes(1).Tag = 1078288
        TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes(0).Tag = 1078528
        TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes(1).Tag = 1078544
        ' These hold the base Tag chosen for each temperature unit. Its sixteen sensor leaves
        ' later take these bases plus 0 to 15, so the leaves follow whichever type was picked for
        ' the unit.
        Dim IndexAddress As UInt32
        Dim IndexAddress1 As UInt32
        ' Unit 1's base follows its label rule: 1078784 for PT or PT/K, and 1079040 for K.
        If IndataConfig(35 + 24 + 52) = 1 Then
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(0).Tag = 1078784
            IndexAddress = 1078784
        ElseIf IndataConfig(35 + 24 + 54) = 1 Then
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(0).Tag = 1079040
            IndexAddress = 1079040
        Else
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(0).Tag = 1078784
            IndexAddress = 1078784
        End If
        ' Unit 2's base is 16 above the matching unit 1 base: 1078800 for PT and 1079056 for K.
        If IndataConfig(35 + 24 + 53) = 1 Then
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1).Tag = 1078800
            IndexAddress1 = 1078800
        ElseIf IndataConfig(35 + 24 + 55) = 1 Then
            TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1).Tag = 1079056
            IndexAddress1 = 1079056
        Else
            ' When indices 112 and 114 are both 0, unit 2 takes unit 1's type. This matches the
            ' label fallback, so the text and the Tag always agree. With 111=0, 113=1, 112=0 and
            ' 114=0, unit 2 gets the K label and 1079056.
            If IndataConfig(35 + 24 + 52) = 1 Then
                TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1).Tag = 1078800
                IndexAddress1 = 1078800
            ElseIf IndataConfig(35 + 24 + 54) = 1 Then
                TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1).Tag = 1079056
                IndexAddress1 = 1079056
            Else
                TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1).Tag = 1078800
                IndexAddress1 = 1078800
            End If
        End If
        TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes(0).Tag = 1079296
        TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes(1).Tag = 1079312
        ' Each AIN16 sensor leaf is its unit's Tag plus its position: unit 1 runs 1078016 to
        ' 1078031, and unit 2 continues at 1078032 to 1078047.
        With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes(0)
            .Nodes(0).Tag = 1078016
            .Nodes(1).Tag = 1078017
            .Nodes(2).Tag = 1078018
            .Nodes(3).Tag = 1078019

            .Nodes(4).Tag = 1078020
            .Nodes(5).Tag = 1078021
            .Nodes(6).Tag = 1078022
            .Nodes(7).Tag = 1078023

            .Nodes(8).Tag = 1078024
            .Nodes(9).Tag = 1078025
            .Nodes(10).Tag = 1078026
            .Nodes(11).Tag = 1078027

            .Nodes(12).Tag = 1078028
            .Nodes(13).Tag = 1078029
            .Nodes(14).Tag = 1078030
            .Nodes(15).Tag = 1078031
        End With
        With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes(1)
            .Nodes(0).Tag = 1078032
            .Nodes(1).Tag = 1078033
            .Nodes(2).Tag = 1078034
            .Nodes(3).Tag = 1078035

            .Nodes(4).Tag = 1078036
            .Nodes(5).Tag = 1078037
            .Nodes(6).Tag = 1078038
            .Nodes(7).Tag = 1078039

            .Nodes(8).Tag = 1078040
            .Nodes(9).Tag = 1078041
            .Nodes(10).Tag = 1078042
            .Nodes(11).Tag = 1078043

            .Nodes(12).Tag = 1078044
            .Nodes(13).Tag = 1078045
            .Nodes(14).Tag = 1078046
            .Nodes(15).Tag = 1078047
        End With
        ' The AIN16_C leaves follow the same base-plus-position pattern from 1078528. Position 16
        ' is the extra speed leaf added only for this module type.
        With TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes(0)
            .Nodes(0).Tag = 1078528
            .Nodes(1).Tag = 1078529
            .Nodes(2).Tag = 1078530
            .Nodes(3).Tag = 1078531

            .Nodes(4).Tag = 1078532
            .Nodes(5).Tag = 1078533
            .Nodes(6).Tag = 1078534
            .Nodes(7).Tag = 1078535

            .Nodes(8).Tag = 1078536
            .Nodes(9).Tag = 1078537
            .Nodes(10).Tag = 1078538
            .Nodes(11).Tag = 1078539

            .Nodes(12).Tag = 1078540
            .Nodes(13).Tag = 1078541
            .Nodes(14).Tag = 1078542
            .Nodes(15).Tag = 1078543
            ' The speed leaf is not base+16, which would collide with unit 2's first leaf at
            ' 1078544. It uses 1078752, which is unit 1's base + 224. Unit 2's speed leaf is
            ' likewise its base + 224, giving 1078768.
            .Nodes(16).Tag = 1078752

        End With
        With TreeView1.Nodes(0).Nodes(6).Nodes(4).Nodes(1)
            .Nodes(0).Tag = 1078544
            .Nodes(1).Tag = 1078545
            .Nodes(2).Tag = 1078546
            .Nodes(3).Tag = 1078547

            .Nodes(4).Tag = 1078548
            .Nodes(5).Tag = 1078549
            .Nodes(6).Tag = 1078550
            .Nodes(7).Tag = 1078551

            .Nodes(8).Tag = 1078552
            .Nodes(9).Tag = 1078553
            .Nodes(10).Tag = 1078554
            .Nodes(11).Tag = 1078555

            .Nodes(12).Tag = 1078556
            .Nodes(13).Tag = 1078557
            .Nodes(14).Tag = 1078558
            .Nodes(15).Tag = 1078559
            .Nodes(16).Tag = 1078768
        End With
        ' The temperature leaves use the base chosen above, so a K unit 1 tags its leaves 1079040
        ' to 1079055 and a PT unit 1 tags them 1078784 to 1078799.
        With TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(0)
            .Nodes(0).Tag = IndexAddress + 0
            .Nodes(1).Tag = IndexAddress + 1
            .Nodes(2).Tag = IndexAddress + 2
            .Nodes(3).Tag = IndexAddress + 3

            .Nodes(4).Tag = IndexAddress + 4
            .Nodes(5).Tag = IndexAddress + 5
            .Nodes(6).Tag = IndexAddress + 6
            .Nodes(7).Tag = IndexAddress + 7

            .Nodes(8).Tag = IndexAddress + 8
            .Nodes(9).Tag = IndexAddress + 9
            .Nodes(10).Tag = IndexAddress + 10
            .Nodes(11).Tag = IndexAddress + 11

            .Nodes(12).Tag = IndexAddress + 12
            .Nodes(13).Tag = IndexAddress + 13
            .Nodes(14).Tag = IndexAddress + 14
            .Nodes(15).Tag = IndexAddress + 15
        End With
        With TreeView1.Nodes(0).Nodes(6).Nodes(5).Nodes(1)
            .Nodes(0).Tag = IndexAddress1 + 0
            .Nodes(1).Tag = IndexAddress1 + 1
            .Nodes(2).Tag = IndexAddress1 + 2
            .Nodes(3).Tag = IndexAddress1 + 3

            .Nodes(4).Tag = IndexAddress1 + 4
            .Nodes(5).Tag = IndexAddress1 + 5
            .Nodes(6).Tag = IndexAddress1 + 6
            .Nodes(7).Tag = IndexAddress1 + 7

            .Nodes(8).Tag = IndexAddress1 + 8
            .Nodes(9).Tag = IndexAddress1 + 9
            .Nodes(10).Tag = IndexAddress1 + 10
            .Nodes(11).Tag = IndexAddress1 + 11

            .Nodes(12).Tag = IndexAddress1 + 12
            .Nodes(13).Tag = IndexAddress1 + 13
            .Nodes(14).Tag = IndexAddress1 + 14
            .Nodes(15).Tag = IndexAddress1 + 15
        End With
        ' All ten AIN16_M01 leaves, including the "other" leaf, are the unit's Tag plus 0 to 9.
        ' Unit 2 starts 16 higher at 1079312.
        With TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes(0)
            .Nodes(0).Tag = 1079296
            .Nodes(1).Tag = 1079297
            .Nodes(2).Tag = 1079298
            .Nodes(3).Tag = 1079299
            .Nodes(4).Tag = 1079300
            .Nodes(5).Tag = 1079301
            .Nodes(6).Tag = 1079302
            .Nodes(7).Tag = 1079303
            .Nodes(8).Tag = 1079304
            .Nodes(9).Tag = 1079305
        End With

        With TreeView1.Nodes(0).Nodes(6).Nodes(6).Nodes(1)
            .Nodes(0).Tag = 1079312
            .Nodes(1).Tag = 1079313
            .Nodes(2).Tag = 1079314
            .Nodes(3).Tag = 1079315
            .Nodes(4).Tag = 1079316
            .Nodes(5).Tag = 1079317
            .Nodes(6).Tag = 1079318
            .Nodes(7).Tag = 1079319
            .Nodes(8).Tag = 1079320
            .Nodes(9).Tag = 1079321
        End With
        ' The monitoring root, the EVRILIN node and its first child share 1114112. The I/O and
        ' history children step by 256. The conditional module displays already received their
        ' Tags when they were added.
        TreeView1.Nodes(1).Tag = 1114112
        TreeView1.Nodes(1).Nodes(0).Tag = 1114112
        TreeView1.Nodes(1).Nodes(0).Nodes(0).Tag = 1114112
        TreeView1.Nodes(1).Nodes(0).Nodes(1).Tag = 1114368
        TreeView1.Nodes(1).Nodes(0).Nodes(2).Tag = 1114624

        ' The calibration root and its date/time node share 1179648.
        TreeView1.Nodes(2).Tag = 1179648
        TreeView1.Nodes(2).Nodes(0).Tag = 1179648
        ' The guard repeats the creation test. The two extra calibration pages get 1183744 and
        ' 1187840, which are 4096 apart.
        If PNodeIndex = 2 And ChildIndex = 1 Then
            TreeView1.Nodes(2).Nodes(1).Tag = 1183744
            TreeView1.Nodes(2).Nodes(2).Tag = 1187840
        End If
        ' Redrawing resumes once every label and Tag is in place.
        TreeView1.EndUpdate()
    End Sub

#End Region

End Class
