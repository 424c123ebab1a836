' Both methods rebuild TreeView1 as a three-branch navigation tree (configuration, monitoring,
' calibration) for one of two controller models, using Chinese labels when InitValue(1) is 0 and
' English labels when it is 1. After building, each node gets an integer code in its Tag. Nodes
' that are present in every build are tagged afterwards by their position in the tree. Optional
' monitoring entries depend on ModConfig flags and are tagged as soon as they are added. Two extra
' calibration entries appear only when PNodeIndex is 2 and ChildIndex is 1, so the tree matches
' those values only as of the last call to either method.
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Imports System.Data.OleDb


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '树控件父节点序号
    '树控件子节点序号

    ''' <summary>
    ''' Builds the EVRILINE navigation tree in Chinese when InitValue(1) is 0 and in English when it
    ''' is 1, then tags each node with its page code. Expansion entries depend on ModConfig, and
    ''' calibration entries depend on PNodeIndex and ChildIndex.
    ''' </summary>
    Public Sub TreeLanguage_9000E()
        If InitValue(1) = 0 Then
            ' Clearing first makes each call rebuild the tree from scratch rather than append to
            ' the previous one. The tagging at the end of the method depends on every node sitting
            ' at exactly these indexes.
            TreeView1.Nodes.Clear()
            ' BeginUpdate stops repainting while the nodes are added. The EndUpdate at the bottom
            ' of the method comes after tagging, so the control redraws once.
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")                                                     '0
            ' The seven configuration groups are added in a fixed order, and the tag block refers
            ' to them by index 0 to 6. Inserting or reordering a group here shifts the meaning of
            ' every tag assignment for the groups after it.
            With TreeView1.Nodes(0).Nodes
                .Add("定时器设置")                                                             '00
                .Add("发动机设置")                                                             '01
                .Add("模拟传感器设置")                                                         '02
                .Add("开关量输入口设置")                                                       '03
                .Add("继电器输出口设置")                                                       '04
                .Add("模块设置")                                                               '05
                .Add("PLC")                                                                   '06
            End With
            ' The trailing comments give each node's index path; for example 012 means
            ' Nodes(0).Nodes(1).Nodes(2), the third engine subpage.
            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("发动机选项")                                                             '010
                .Add("电源设置")                                                               '011
                .Add("转速设置")                                                               '012
                .Add("调速设置")                                                               '013
                .Add("其它设置")                                                               '014
            End With
            With TreeView1.Nodes(0).Nodes(2).Nodes
                ' The eight sensor labels are read from OPS_C entries 0 to 7 rather than written
                ' here, so the node text follows whatever that array holds at call time.
                .Add(OPS_C(0)) '020
                .Add(OPS_C(1)) '021
                .Add(OPS_C(2)) '022
                .Add(OPS_C(3)) '023
                .Add(OPS_C(4)) '024
                .Add(OPS_C(5)) '025
                .Add(OPS_C(6)) '026
                .Add(OPS_C(7)) '027
            End With
            ' The digital inputs are split into three range pages, which the tag block later gives
            ' &H104000, &H104100 and &H104200.
            With TreeView1.Nodes(0).Nodes(3).Nodes
                .Add("开关量输入口(1-8)设置")                                                 '030
                .Add("开关量输入口(9-16)设置")                                                '031
                .Add("开关量输入口(17-18)设置")                                               '032
            End With

            '模块监控
            TreeView1.Nodes.Add("模块监控")  '1
            With TreeView1.Nodes(1).Nodes
                .Add("EVRILINE数据监控")                                     '10
                ' The RPU560 entry is tagged at once through LastNode because the tag block below
                ' only addresses nodes that exist in every build.
                If ModConfig(99) <> 0 Then
                    .Add("RPU560数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H111000
                End If
            End With
            ' Index 0 here is the model's own data node, which is added before the optional RPU560
            ' entry, so this index never moves.
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("状态监控")
                .Add("I/O口监控")
                .Add("历史记录")
            End With
            '模块校准
            TreeView1.Nodes.Add("模块校准") '2
            ' The date/time entry is the only calibration child added unconditionally, so it is
            ' the only one the tag block addresses without a guard.
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The two adjustment pages are added only for this exact PNodeIndex/ChildIndex pair;
            ' for example, PNodeIndex 2 with ChildIndex 0 leaves the calibration branch with one
            ' child.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
                TreeView1.Nodes(2).Nodes.Add("扩展数据校准")
            End If
        ElseIf InitValue(1) = 1 Then
            ' The English branch must add the same nodes in the same order as the Chinese branch,
            ' because the tag block after End If is shared and addresses nodes purely by position.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Edit Config")   '0
            With TreeView1.Nodes(0).Nodes
                .Add("Timers") '00
                .Add("Engine") '01
                .Add("Sensor") '02
                .Add("Digital Inputs") '03
                .Add("Relay Outputs") '04
                .Add("Module") '05
                .Add("PLC") '06
            End With
            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("Engine Options") '010
                .Add("Power Settings")  '011
                .Add("Speed Settings")  '012
                .Add("Adjust Setting")  '013
                .Add("Other Setting") '014
            End With
            With TreeView1.Nodes(0).Nodes(2).Nodes
                ' OPS_E supplies the English sensor labels, with the same indexes 0 to 7 as OPS_C
                ' uses above.
                .Add(OPS_E(0)) '020
                .Add(OPS_E(1)) '021
                .Add(OPS_E(2)) '022
                .Add(OPS_E(3)) '023
                .Add(OPS_E(4)) '024
                .Add(OPS_E(5)) '025
                .Add(OPS_E(6)) '026
                .Add(OPS_E(7)) '027
            End With
            With TreeView1.Nodes(0).Nodes(3).Nodes
                .Add("Digital Inputs(1-8)") '030
                .Add("Digital Inputs(9-16)") '031
                .Add("Digital Inputs(17-18)") '032
            End With
            '模块监控
            TreeView1.Nodes.Add("Module Monitoring")  '1
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display(EVRILINE)")                                     '10
                If ModConfig(99) <> 0 Then
                    .Add("Data Display(RPU560)")
                    TreeView1.Nodes(1).LastNode.Tag = &H111000
                End If
            End With
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("State Display")
                .Add("I/O Display")
                .Add("Event Log")
            End With
            '模块校准
            TreeView1.Nodes.Add("Module Adjust") '2
            TreeView1.Nodes(2).Nodes.Add("Data/Time And Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                TreeView1.Nodes(2).Nodes.Add("Extend Data Adjust")
            End If
        End If

        ' Tags are integers written in hex, and a parent shares its value with its first child.
        ' For example, the configuration root and Timers both get &H100000, and the Engine group
        ' and Engine Options both get &H101000.
        TreeView1.Nodes(0).Tag = &H100000

        TreeView1.Nodes(0).Nodes(0).Tag = &H100000
        TreeView1.Nodes(0).Nodes(1).Tag = &H101000
        TreeView1.Nodes(0).Nodes(2).Tag = &H103000
        TreeView1.Nodes(0).Nodes(3).Tag = &H104000
        TreeView1.Nodes(0).Nodes(4).Tag = &H105000
        TreeView1.Nodes(0).Nodes(5).Tag = &H106000
        TreeView1.Nodes(0).Nodes(6).Tag = &H108000

        ' The engine subpages step by &H100 per index: index 0 gets &H101000 and index 4 gets
        ' &H101400.
        TreeView1.Nodes(0).Nodes(1).Nodes(0).Tag = &H101000
        TreeView1.Nodes(0).Nodes(1).Nodes(1).Tag = &H101100
        TreeView1.Nodes(0).Nodes(1).Nodes(2).Tag = &H101200
        TreeView1.Nodes(0).Nodes(1).Nodes(3).Tag = &H101300
        TreeView1.Nodes(0).Nodes(1).Nodes(4).Tag = &H101400

        ' Sensor subpage codes are &H103000 plus index times &H100, so index 5 gets &H103500.
        TreeView1.Nodes(0).Nodes(2).Nodes(0).Tag = &H103000
        TreeView1.Nodes(0).Nodes(2).Nodes(1).Tag = &H103100
        TreeView1.Nodes(0).Nodes(2).Nodes(2).Tag = &H103200
        TreeView1.Nodes(0).Nodes(2).Nodes(3).Tag = &H103300
        TreeView1.Nodes(0).Nodes(2).Nodes(4).Tag = &H103400
        TreeView1.Nodes(0).Nodes(2).Nodes(5).Tag = &H103500
        TreeView1.Nodes(0).Nodes(2).Nodes(6).Tag = &H103600
        TreeView1.Nodes(0).Nodes(2).Nodes(7).Tag = &H103700

        TreeView1.Nodes(0).Nodes(3).Nodes(0).Tag = &H104000
        TreeView1.Nodes(0).Nodes(3).Nodes(1).Tag = &H104100
        TreeView1.Nodes(0).Nodes(3).Nodes(2).Tag = &H104200

        ' The monitoring root, the model's data node and its state page all share &H110000; the
        ' I/O page gets &H110100 and the history page gets &H110200.
        TreeView1.Nodes(1).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Nodes(0).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Nodes(1).Tag = &H110100
        TreeView1.Nodes(1).Nodes(0).Nodes(2).Tag = &H110200

        TreeView1.Nodes(2).Tag = &H120000
        TreeView1.Nodes(2).Nodes(0).Tag = &H120000
        ' The same guard as in the build step is needed here. With only the date/time child
        ' present, Nodes(2).Nodes(1) would throw ArgumentOutOfRangeException.
        If PNodeIndex = 2 And ChildIndex = 1 Then
            TreeView1.Nodes(2).Nodes(1).Tag = &H121000
            TreeView1.Nodes(2).Nodes(2).Tag = &H122000
        End If

        ' EndUpdate runs after tagging, so the redraw shows the finished, tagged tree.
        TreeView1.EndUpdate()
    End Sub




    ''' <summary>
    ''' Builds the EVRILINA navigation tree in the language chosen by InitValue(1), then tags each
    ''' node with its page code. Compared with the 9000E tree, it adds extension module settings, a
    ''' custom protocol page, output combinations, programmable sensors and more expansion module
    ''' displays.
    ''' </summary>
    Public Sub TreeLanguage_9000A()
        If InitValue(1) = 0 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")                                                     '0
            ' There are nine groups here instead of seven. Extension Module takes index 6, PLC
            ' moves to index 7 and Custom Protocol is added at 8, so PLC's &H108000 sits at a
            ' different index than in the 9000E tree.
            With TreeView1.Nodes(0).Nodes
                .Add("定时器设置")    '00
                .Add("发动机设置")  '01
                .Add("模拟传感器设置")   '02
                .Add("开关量输入口设置")  '03
                .Add("继电器输出口设置") '04
                .Add("模块设置")  '05
                .Add("扩展模块配置") '06
                .Add("PLC") '07
                .Add("自定义协议") '08
            End With
            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("发动机选项")    '010
                .Add("电源设置")  '011
                .Add("转速设置")  '012
                .Add("调速设置") '013
                .Add("其它设置")  '014
            End With
            ' Ten OPS_C labels fill indexes 0 to 9, and the TS speed sensor page follows at index
            ' 10.
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add(OPS_C(0)) '020
                .Add(OPS_C(1)) '021
                .Add(OPS_C(2)) '022
                .Add(OPS_C(3)) '023
                .Add(OPS_C(4)) '024
                .Add(OPS_C(5)) '025
                .Add(OPS_C(6)) '026
                .Add(OPS_C(7)) '027
                .Add(OPS_C(8)) '028
                .Add(OPS_C(9)) '029
                .Add("尾轴转速传感器")
            End With
            With TreeView1.Nodes(0).Nodes(3).Nodes
                .Add("开关量输入口(1-8)设置")
                .Add("开关量输入口(9-16)设置")
                .Add("开关量输入口(17-18)设置")
            End With
            ' Unlike the 9000E tree, the relay output group gets children here: a general output
            ' page at index 0 and four custom combined outputs at indexes 1 to 4.
            With TreeView1.Nodes(0).Nodes(4).Nodes
                .Add("输出口设置")
                .Add("自定义组合输出1")
                .Add("自定义组合输出2")
                .Add("自定义组合输出3")
                .Add("自定义组合输出4")
            End With
            ' The extension module group holds DOUT16, AIN8 and AIN8-2 at indexes 0 to 2. Only
            ' AIN8 and AIN8-2 receive the eight programmable sensor leaves below.
            With TreeView1.Nodes(0).Nodes(6).Nodes
                .Add("DOUT16(输出口扩展模块)")
                .Add("AIN8(模拟量输入模块)")
                .Add("AIN8-2(模拟量输入模块)")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(1).Nodes
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("可编程传感器3")
                .Add("可编程传感器4")
                .Add("可编程传感器5")
                .Add("可编程传感器6")
                .Add("可编程传感器7")
                .Add("可编程传感器8")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("可编程传感器3")
                .Add("可编程传感器4")
                .Add("可编程传感器5")
                .Add("可编程传感器6")
                .Add("可编程传感器7")
                .Add("可编程传感器8")
            End With
            '模块监控
            TreeView1.Nodes.Add("模块监控")  '1
            ' The optional entries follow the order of these If blocks, not the ModConfig index
            ' order, since 102 is checked before 100. For example, if only ModConfig(99) and
            ' ModConfig(118) are nonzero, the children are the data node, RPU560 and HMP300, with
            ' HMP300 at index 2 tagged &H11B000. Because the positions vary like this, each entry
            ' is tagged through LastNode right after it is added.
            With TreeView1.Nodes(1).Nodes
                .Add("EVRILINA数据监控")
                If ModConfig(99) <> 0 Then
                    .Add("RPU560数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H111000
                End If
                If ModConfig(102) <> 0 Then
                    .Add("DIN16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H112000
                End If
                If ModConfig(100) <> 0 Then
                    .Add("DOUT16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H113000
                End If
                If ModConfig(104) <> 0 Then
                    .Add("AIN16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H114000
                End If
                If ModConfig(106) <> 0 Then
                    .Add("LA16数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H115000
                End If
                If ModConfig(109) <> 0 Then
                    .Add("AIN16_C数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H116000
                End If
                ' Either of two flags enables this single entry, and the same holds for AIN16_K
                ' below with 113 and 114.
                If ModConfig(111) <> 0 Or ModConfig(112) <> 0 Then
                    .Add("AIN16_PT数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H117000
                End If
                If ModConfig(113) <> 0 Or ModConfig(114) <> 0 Then
                    .Add("AIN16_K数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H118000
                End If
                If ModConfig(115) <> 0 Then
                    .Add("AIN16_M01数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H119000
                End If
                If ModConfig(117) <> 0 Then
                    .Add("AIN8数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H11A000
                End If
                ' AIN8-2 is listed only for EVRILINA when RealTimeData(39) is at least
                ' AddEnStrVersion_9000A and ModConfig(126) is set. VB And evaluates both sides, so
                ' RealTimeData(39) is read even when the model name does not match.
                If InitValue(0) = "EVRILINA" And RealTimeData(39) >= AddEnStrVersion_9000A Then
                    If ModConfig(126) <> 0 Then
                        .Add("AIN8-2数据显示")
                        TreeView1.Nodes(1).LastNode.Tag = &H11A00A
                    End If
                End If
                If ModConfig(118) <> 0 Then
                    .Add("HMP300数据显示")
                    TreeView1.Nodes(1).LastNode.Tag = &H11B000
                End If

            End With
            ' The state, I/O and history pages hang under index 0, which is the model's data node
            ' added before every optional entry.
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("状态监控")
                .Add("I/O口监控")
                .Add("历史记录")
            End With
            '模块校准
            TreeView1.Nodes.Add("模块校准") '2
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
                TreeView1.Nodes(2).Nodes.Add("扩展数据校准")
            End If
        ElseIf InitValue(1) = 1 Then
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Edit Config")   '0
            ' The English group order must match the Chinese order above, because index 6 is
            ' tagged as the extension group and indexes 7 and 8 are tagged as PLC and Custom
            ' Protocol.
            With TreeView1.Nodes(0).Nodes
                .Add("Timers") '00
                .Add("Engine") '01
                .Add("Sensor") '02
                .Add("Digital Inputs") '03
                .Add("Relay Outputs") '04
                .Add("Module") '05
                .Add("Extension Module") '06
                .Add("PLC") '07
                .Add("Custom Protocol") '08
            End With
            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("Engine Options") '010
                .Add("Power Settings")  '011
                .Add("Speed Settings")  '012
                .Add("Adjust Setting")  '013
                .Add("Other Setting") '014
            End With
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add(OPS_E(0)) '020
                .Add(OPS_E(1)) '021
                .Add(OPS_E(2)) '022
                .Add(OPS_E(3)) '023
                .Add(OPS_E(4)) '024
                .Add(OPS_E(5)) '025
                .Add(OPS_E(6)) '026
                .Add(OPS_E(7)) '027
                .Add(OPS_E(8)) '028
                .Add(OPS_E(9)) '029
                .Add("TS Speed Sensor")
            End With
            With TreeView1.Nodes(0).Nodes(3).Nodes
                .Add("Digital Inputs(1-8)") '030
                .Add("Digital Inputs(9-16)") '031
                .Add("Digital Inputs(17-18)") '032
            End With
            With TreeView1.Nodes(0).Nodes(4).Nodes
                .Add("Outputs")
                .Add("Custom Combined 1")
                .Add("Custom Combined 2")
                .Add("Custom Combined 3")
                .Add("Custom Combined 4")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes
                .Add("DOUT16 Module")
                .Add("AIN8 Module")
                .Add("AIN8-2 Module")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(1).Nodes
                .Add("Config Sensor 1")
                .Add("Config Sensor 2")
                .Add("Config Sensor 3")
                .Add("Config Sensor 4")
                .Add("Config Sensor 5")
                .Add("Config Sensor 6")
                .Add("Config Sensor 7")
                .Add("Config Sensor 8")
            End With
            With TreeView1.Nodes(0).Nodes(6).Nodes(2).Nodes
                .Add("Config Sensor 1")
                .Add("Config Sensor 2")
                .Add("Config Sensor 3")
                .Add("Config Sensor 4")
                .Add("Config Sensor 5")
                .Add("Config Sensor 6")
                .Add("Config Sensor 7")
                .Add("Config Sensor 8")
            End With
            '模块监控
            TreeView1.Nodes.Add("Module Monitoring")  '1
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display(EVRILINA)")                                     '10
                If ModConfig(99) <> 0 Then
                    .Add("Data Display(RPU560)")
                    TreeView1.Nodes(1).LastNode.Tag = &H111000
                End If
                If ModConfig(102) <> 0 Then
                    .Add("Data Display(DIN16)")
                    TreeView1.Nodes(1).LastNode.Tag = &H112000
                End If
                If ModConfig(100) <> 0 Then
                    .Add("Data Display(DOUT16)")
                    TreeView1.Nodes(1).LastNode.Tag = &H113000
                End If
                If ModConfig(104) <> 0 Then
                    .Add("Data Display(AIN16)")
                    TreeView1.Nodes(1).LastNode.Tag = &H114000
                End If
                If ModConfig(106) <> 0 Then
                    .Add("Data Display(LA16)")
                    TreeView1.Nodes(1).LastNode.Tag = &H115000
                End If
                If ModConfig(109) <> 0 Then
                    .Add("Data Display(AIN16_C)")
                    TreeView1.Nodes(1).LastNode.Tag = &H116000
                End If
                If ModConfig(111) <> 0 Or ModConfig(112) <> 0 Then
                    .Add("Data Display(AIN16_PT)")
                    TreeView1.Nodes(1).LastNode.Tag = &H117000
                End If
                If ModConfig(113) <> 0 Or ModConfig(114) <> 0 Then
                    .Add("Data Display(AIN16_K)")
                    TreeView1.Nodes(1).LastNode.Tag = &H118000
                End If
                If ModConfig(115) <> 0 Then
                    .Add("Data Display(AIN16_M01)")
                    TreeView1.Nodes(1).LastNode.Tag = &H119000
                End If
                If ModConfig(117) <> 0 Then
                    .Add("Data Display(AIN8)")
                    TreeView1.Nodes(1).LastNode.Tag = &H11A000
                End If
                If InitValue(0) = "EVRILINA" And RealTimeData(39) >= AddEnStrVersion_9000A Then
                    If ModConfig(126) <> 0 Then
                        .Add("Data Display(AIN8-2)")
                        TreeView1.Nodes(1).LastNode.Tag = &H11A00A
                    End If
                End If
                If ModConfig(118) <> 0 Then
                    .Add("Data Display(HMP300)")
                    TreeView1.Nodes(1).LastNode.Tag = &H11B000
                End If
            End With
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("State Display")
                .Add("I/O Display")
                .Add("Event Log")
            End With
            '模块校准
            TreeView1.Nodes.Add("Module Adjust") '2
            TreeView1.Nodes(2).Nodes.Add("Data/Time And Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                TreeView1.Nodes(2).Nodes.Add("Extend Data Adjust")
            End If
        End If

        ' The extension group at index 6 takes &H107200, the same code as its first child DOUT16,
        ' which follows the parent-equals-first-child pattern.
        TreeView1.Nodes(0).Tag = &H100000

        TreeView1.Nodes(0).Nodes(0).Tag = &H100000
        TreeView1.Nodes(0).Nodes(1).Tag = &H101000
        TreeView1.Nodes(0).Nodes(2).Tag = &H103000
        TreeView1.Nodes(0).Nodes(3).Tag = &H104000
        TreeView1.Nodes(0).Nodes(4).Tag = &H105000
        TreeView1.Nodes(0).Nodes(5).Tag = &H106000
        TreeView1.Nodes(0).Nodes(6).Tag = &H107200
        TreeView1.Nodes(0).Nodes(7).Tag = &H108000
        TreeView1.Nodes(0).Nodes(8).Tag = &H109000


        TreeView1.Nodes(0).Nodes(1).Nodes(0).Tag = &H101000
        ' Power Settings gets &H101101 in this tree but &H101100 in the 9000E tree, while its
        ' siblings keep the same codes. Code reading Tag therefore sees different values for this
        ' page between the two models.
        TreeView1.Nodes(0).Nodes(1).Nodes(1).Tag = &H101101
        TreeView1.Nodes(0).Nodes(1).Nodes(2).Tag = &H101200
        TreeView1.Nodes(0).Nodes(1).Nodes(3).Tag = &H101300
        TreeView1.Nodes(0).Nodes(1).Nodes(4).Tag = &H101400

        TreeView1.Nodes(0).Nodes(2).Nodes(0).Tag = &H103000
        TreeView1.Nodes(0).Nodes(2).Nodes(1).Tag = &H103100
        TreeView1.Nodes(0).Nodes(2).Nodes(2).Tag = &H103200
        TreeView1.Nodes(0).Nodes(2).Nodes(3).Tag = &H103300
        TreeView1.Nodes(0).Nodes(2).Nodes(4).Tag = &H103400
        TreeView1.Nodes(0).Nodes(2).Nodes(5).Tag = &H103500
        TreeView1.Nodes(0).Nodes(2).Nodes(6).Tag = &H103600
        TreeView1.Nodes(0).Nodes(2).Nodes(7).Tag = &H103700
        ' Indexes 8 and 9 continue the &H100 step, giving &H103800 and &H103900.
        TreeView1.Nodes(0).Nodes(2).Nodes(8).Tag = &H103800
        TreeView1.Nodes(0).Nodes(2).Nodes(9).Tag = &H103900
        ' The TS speed sensor at index 10 does not follow the step; it gets &H103F00 rather than
        ' the value that index would produce.
        TreeView1.Nodes(0).Nodes(2).Nodes(10).Tag = &H103F00

        TreeView1.Nodes(0).Nodes(3).Nodes(0).Tag = &H104000
        TreeView1.Nodes(0).Nodes(3).Nodes(1).Tag = &H104100
        TreeView1.Nodes(0).Nodes(3).Nodes(2).Tag = &H104200

        ' The relay output pages are &H105000 plus index times &H100, so Custom Combined 3 at
        ' index 3 gets &H105300.
        TreeView1.Nodes(0).Nodes(4).Nodes(0).Tag = &H105000
        TreeView1.Nodes(0).Nodes(4).Nodes(1).Tag = &H105100
        TreeView1.Nodes(0).Nodes(4).Nodes(2).Tag = &H105200
        TreeView1.Nodes(0).Nodes(4).Nodes(3).Tag = &H105300
        TreeView1.Nodes(0).Nodes(4).Nodes(4).Tag = &H105400

        TreeView1.Nodes(0).Nodes(6).Nodes(0).Tag = &H107200
        TreeView1.Nodes(0).Nodes(6).Nodes(1).Tag = &H107900
        TreeView1.Nodes(0).Nodes(6).Nodes(2).Tag = &H107910


        ' The AIN8 sensor leaves are &H107900 plus the index, so Config Sensor 5 at index 4 gets
        ' &H107904. Their parent and its first leaf both carry &H107900.
        With TreeView1.Nodes(0).Nodes(6).Nodes(1)
            .Nodes(0).Tag = &H107900
            .Nodes(1).Tag = &H107901
            .Nodes(2).Tag = &H107902
            .Nodes(3).Tag = &H107903
            .Nodes(4).Tag = &H107904
            .Nodes(5).Tag = &H107905
            .Nodes(6).Tag = &H107906
            .Nodes(7).Tag = &H107907
        End With

        ' The AIN8-2 leaves are &H107910 plus the index, so Config Sensor 8 at index 7 gets
        ' &H107917. They differ from the AIN8 codes in the second-lowest hex digit.
        With TreeView1.Nodes(0).Nodes(6).Nodes(2)
            .Nodes(0).Tag = &H107910
            .Nodes(1).Tag = &H107911
            .Nodes(2).Tag = &H107912
            .Nodes(3).Tag = &H107913
            .Nodes(4).Tag = &H107914
            .Nodes(5).Tag = &H107915
            .Nodes(6).Tag = &H107916
            .Nodes(7).Tag = &H107917
        End With

        ' The monitoring codes match the 9000E tree. The optional module entries added above
        ' already carry their own tags and are not touched here.
        TreeView1.Nodes(1).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Nodes(0).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Nodes(1).Tag = &H110100
        TreeView1.Nodes(1).Nodes(0).Nodes(2).Tag = &H110200

        TreeView1.Nodes(2).Tag = &H120000
        TreeView1.Nodes(2).Nodes(0).Tag = &H120000
        ' This guard mirrors the one in the build step. Without it, addressing Nodes(2).Nodes(1)
        ' would throw when the adjustment pages were not added.
        If PNodeIndex = 2 And ChildIndex = 1 Then
            TreeView1.Nodes(2).Nodes(1).Tag = &H121000
            TreeView1.Nodes(2).Nodes(2).Tag = &H122000
        End If

        TreeView1.EndUpdate()
    End Sub


End Class
