' Picks the page shown in the main window when a tree node is selected, and sets the window title.
' The title comes from the configured model, or, for tags from &H110000 up, from the model the
' unit reports. The node's Tag then picks the page. Most pages are reused for several nodes, so a
' shared index (Sensor_Frm_Num, Input_Frm_Num, Output_Frm_Num, Bat_Frm_Num) is set beforehand to
' tell the reused page which block of items it shows. fr holds the open page across calls: it is
' closed, reassigned and shown as a maximized MDI child.
Imports System.IO.Ports


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Also runs when code sets SelectedNode. The open page is closed first, so it stores its
    ''' values (FormClosed → WriteValue) before the next page reads them.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        fr.Close()
        ' Tag_treeview must be set before TreeViewEvents runs, because both the title choice and
        ' the page lookup read it rather than taking the node.
        Tag_treeview = e.Node.Tag
        TreeViewEvents(e.Node.Text)
    End Sub

    ''' <summary>
    ''' Public, so it can also be called with Tag_treeview already set. TextStr is the node text and
    ''' becomes the label, the page caption and, for most numbered sensor nodes, the group box
    ''' title.
    ''' </summary>
    Public Sub TreeViewEvents(ByVal TextStr As String)
        ' Each branch compares the configured ControlType with the model code the unit reports. On
        ' a mismatch the title falls back to the "checking" text, Chinese when InitValue(1) is 0
        ' and English otherwise. For example, ControlType 9030 with RealTimeData(38) = 9000 gives
        ' the checking title, not EVRILINA.
        If Tag_treeview >= &H110000 Then
            If ControlType = 9000 Then
                If RealTimeData(38) = 9000 Then
                    Me.Text = "EVRILIN"
                Else
                    Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                End If
            ElseIf ControlType = 9010 Then
                ' An EVRILINE setting also accepts a reported 9000, so an EVRILINE setting on a
                ' unit that reports 9000 is still titled EVRILINE. The other models need an exact
                ' match.
                If RealTimeData(38) = 9010 Or RealTimeData(38) = 9000 Then
                    Me.Text = "EVRILINE"
                Else
                    Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                End If
            ElseIf ControlType = 9030 Then
                If RealTimeData(38) = 9030 Then
                    Me.Text = "EVRILINA"
                Else
                    Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                End If
            ElseIf ControlType = 9060 Then
                If RealTimeData(38) = 9060 Then
                    Me.Text = "EVRILINS"
                Else
                    Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                End If
            ElseIf ControlType = 560 Then
                ' The RPU560 models report their type in RealTimeData(181), not in
                ' RealTimeData(38) like the EVRILIN family.
                If RealTimeData(181) = 560 Then
                    Me.Text = "RPU560A"
                Else
                    Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                End If
            ElseIf ControlType = 570 Then
                If RealTimeData(181) = 570 Then
                    Me.Text = "RPU560B"
                Else
                    Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                End If
            ElseIf RealTimeData(38) = 9000 Then
                Me.Text = "EVRILIN"
            Else
                Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
            End If

        Else
            ' The configured name "RPU560" is treated as RPU560A. Any name not listed falls back
            ' to the EVRILIN title.
            If InitValue(0) = "EVRILIN" Then
                Me.Text = "EVRILIN"
            ElseIf InitValue(0) = "EVRILINE" Then
                Me.Text = "EVRILINE"
            ElseIf InitValue(0) = "EVRILINA" Then
                Me.Text = "EVRILINA"
            ElseIf InitValue(0) = "EVRILINS" Then
                Me.Text = "EVRILINS"
            ElseIf InitValue(0) = "RPU560A" Or InitValue(0) = "RPU560" Then
                Me.Text = "RPU560A"
            ElseIf InitValue(0) = "RPU560B" Or InitValue(0) = "RPU560B" Then
                Me.Text = "RPU560B"
            Else
                Me.Text = "EVRILIN"
            End If
        End If

        ' Maps the node tag to a page. A tag not listed leaves by Exit Sub. The title has then
        ' already been set, without the version suffix, and no new page is shown.
        Select Case Tag_treeview

            Case &H100000             '运行状态
                fr = Frm_StateDelay
            Case &H101000             '发动机状态
                ' One engine node opens one of three engine pages, chosen by the configured model
                ' name.
                If InitValue(0) = "EVRILINA" Then
                    fr = Frm_Engine_9000A
                ElseIf InitValue(0) = "EVRILINS" Then
                    fr = Frm_Engine_9000S
                Else
                    fr = Frm_Engine
                End If
            Case &H101100             '蓄电池
                ' Frm_Bat and Frm_Bat_9000A both start at battery index 1; the RPU560A battery
                ' node below reuses Frm_Bat with index 21.
                Bat_Frm_Num = 1
                fr = Frm_Bat

            Case &H101101             '蓄电池
                Bat_Frm_Num = 1
                fr = Frm_Bat_9000A
            Case &H101200             '调速
                fr = Frm_Engine_Speed
            Case &H101300             '调速均衡
                fr = Frm_Engine_Speed_Adjust
            Case &H101400
                fr = Frm_Engine_control
            Case &H102000
                fr = Frm_ATS

            Case &H103000             'Sensor
                ' The first sensor node's box title is a fixed text in the chosen language. The
                ' numbered sensor nodes below use the node text instead.
                Sensor_Frm_Num = 1
                With Frm_Sensor1
                    If InitValue(1) = 0 Then
                        .GroupBox1.Text = OPS_C(0)
                    Else
                        .GroupBox1.Text = OPS_E(0)
                    End If
                End With
                fr = Frm_Sensor1
            Case &H103100, &H103200, &H103300, &H103400, &H103500, &H103600, &H103700, &H103800, &H103900
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' The third hex digit of the tag gives the index. For &H103300: (&H300 >> 8) + 1 =
                ' 4. So &H103100 to &H103900 map to 2 to 10, after the base node's 1.
                Sensor_Frm_Num = ((Tag_treeview - &H103000) >> 8) + 1
                fr = Frm_Sensor1
            Case &H103F00
                fr = Frm_TSSensor
            Case &H104000             'Input
                ' The three input nodes start Frm_Input at 1, 9 and 17, eight items apart.
                Input_Frm_Num = 1
                fr = Frm_Input
            Case &H104100
                Input_Frm_Num = 9
                fr = Frm_Input
            Case &H104200
                Input_Frm_Num = 17
                fr = Frm_Input
            Case &H105000
                Output_Frm_Num = 1
                fr = Frm_Out_Relay
            Case &H105100
                ' The relay nodes on Frm_Out_Relay_Com start at 1, 6, 11 and 16, five items apart.
                Output_Frm_Num = 1
                fr = Frm_Out_Relay_Com
            Case &H105200
                Output_Frm_Num = 6
                fr = Frm_Out_Relay_Com
            Case &H105300
                Output_Frm_Num = 11
                fr = Frm_Out_Relay_Com
            Case &H105400
                Output_Frm_Num = 16
                fr = Frm_Out_Relay_Com

            Case &H106000             '负载模块
                fr = Frm_Module
            Case &H107000             'RPU560A
                fr = Frm_RPU560
            Case &H107010             'RPU560A附属IO显示及输出画面
                fr = Frm_RPU560_IO
            Case &H107020             'RPU560A蓄电池
                Bat_Frm_Num = 21
                fr = Frm_Bat
            Case &H107050             '发动机通讯状态
                ' 250 and 251 are indices outside the numbered sensor blocks, used for these two
                ' RPU560A nodes on the shared sensor page.
                Sensor_Frm_Num = 250
                fr = Frm_Sensor1
            Case &H107060             '发动机遥控器附属
                Sensor_Frm_Num = 251
                fr = Frm_Sensor1

            Case &H107100             'Input
                Input_Frm_Num = 21
                fr = Frm_Input
            Case &H107101
                Input_Frm_Num = 29
                fr = Frm_Input
            Case &H107110
                Input_Frm_Num = 41
                fr = Frm_Input
            Case &H107111
                Input_Frm_Num = 49
                fr = Frm_Input

            Case &H107200             'Output
                Output_Frm_Num = 21
                fr = Frm_Output_Ex
            Case &H107210
                Output_Frm_Num = 41
                fr = Frm_Output_Ex
            Case &H107300             'RSensor
                Sensor_Frm_Num = 21
                fr = Frm_Sensor1
            Case &H107301, &H107302, &H107303, &H107304, &H107305, &H107306, &H107307, &H107308, &H107309, &H10730A, &H10730B, &H10730C, &H10730D, &H10730E, &H10730F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' The low hex digit is the offset within the block. &H107305 gives 5 + 21 = 26, so
                ' the block's nodes cover 21 to 36.
                Sensor_Frm_Num = Tag_treeview - &H107300 + 21
                fr = Frm_Sensor1
            Case &H107310               'LED显示模块
                Sensor_Frm_Num = 41
                fr = Frm_Sensor1
            Case &H107311, &H107312, &H107313, &H107314, &H107315, &H107316, &H107317, &H107318, &H107319, &H10731A, &H10731B, &H10731C, &H10731D, &H10731E, &H10731F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' Same rule with base 41: &H107311 gives 42 and &H10731F gives 56.
                Sensor_Frm_Num = Tag_treeview - &H107310 + 41
                fr = Frm_Sensor1
            Case &H107400          'LED显示模块1
                If InitValue(1) = 0 Then
                    ' The LED module nodes share Frm_Output_Ex. Its box title is set in the chosen
                    ' language, and Output_Frm_Num starts at 61, 81 or 101, twenty items apart.
                    Frm_Output_Ex.GroupBox2.Text = "LED显示模块1配置"
                Else
                    Frm_Output_Ex.GroupBox2.Text = "LA16-1 Config Options"
                End If
                Output_Frm_Num = 61
                fr = Frm_Output_Ex
            Case &H107410          'LED显示模块2
                If InitValue(1) = 0 Then
                    Frm_Output_Ex.GroupBox2.Text = "LED显示模块2配置"
                Else
                    Frm_Output_Ex.GroupBox2.Text = "LA16-2 Config Options"
                End If
                Output_Frm_Num = 81
                fr = Frm_Output_Ex
            Case &H107420         'LED显示模块3
                If InitValue(1) = 0 Then
                    Frm_Output_Ex.GroupBox2.Text = "LED显示模块3配置"
                Else
                    Frm_Output_Ex.GroupBox2.Text = "LA16-3 Config Options"
                End If
                Output_Frm_Num = 101
                fr = Frm_Output_Ex
            Case &H107500
                Sensor_Frm_Num = 61
                fr = Frm_Sensor1
            Case &H107501, &H107502, &H107503, &H107504, &H107505, &H107506, &H107507, &H107508, &H107509, &H10750A, &H10750B, &H10750C, &H10750D, &H10750E, &H10750F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' This block covers 61 to 76 (&H10750F gives 15 + 61). Index 77, used just below,
                ' is the next number after the block.
                Sensor_Frm_Num = Tag_treeview - &H107500 + 61
                fr = Frm_Sensor1
            Case &H1075E0
                Sensor_Frm_Num = 77
                fr = Frm_AIN16_C_Speed
            Case &H107510
                Sensor_Frm_Num = 81
                fr = Frm_Sensor1
            Case &H107511, &H107512, &H107513, &H107514, &H107515, &H107516, &H107517, &H107518, &H107519, &H10751A, &H10751B, &H10751C, &H10751D, &H10751E, &H10751F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' This block covers 81 to 96, and &H1075F0 below takes 97, the next number after
                ' it.
                Sensor_Frm_Num = Tag_treeview - &H107510 + 81
                fr = Frm_Sensor1
            Case &H1075F0
                Sensor_Frm_Num = 97
                fr = Frm_AIN16_C_Speed
            Case &H107600
                Sensor_Frm_Num = 101
                fr = Frm_Sensor1
            Case &H107601, &H107602, &H107603, &H107604, &H107605, &H107606, &H107607, &H107608, &H107609, &H10760A, &H10760B, &H10760C, &H10760D, &H10760E, &H10760F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' The later sensor blocks follow the same offset rule with bases 101, 121, 141 and
                ' 161, each covering sixteen indices.
                Sensor_Frm_Num = Tag_treeview - &H107600 + 101
                fr = Frm_Sensor1
            Case &H107610     '平台转接模块 121
                Sensor_Frm_Num = 121
                fr = Frm_Sensor1
            Case &H107611, &H107612, &H107613, &H107614, &H107615, &H107616, &H107617, &H107618, &H107619, &H10761A, &H10761B, &H10761C, &H10761D, &H10761E, &H10761F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                Sensor_Frm_Num = Tag_treeview - &H107610 + 121
                fr = Frm_Sensor1
            Case &H107700     '平台转接模块 141
                Sensor_Frm_Num = 141
                fr = Frm_Sensor1
            Case &H107701, &H107702, &H107703, &H107704, &H107705, &H107706, &H107707, &H107708, &H107709, &H10770A, &H10770B, &H10770C, &H10770D, &H10770E, &H10770F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                Sensor_Frm_Num = Tag_treeview - &H107700 + 141
                fr = Frm_Sensor1
            Case &H107710     '平台转接模块 161
                Sensor_Frm_Num = 161
                fr = Frm_Sensor1
            Case &H107711, &H107712, &H107713, &H107714, &H107715, &H107716, &H107717, &H107718, &H107719, &H10771A, &H10771B, &H10771C, &H10771D, &H10771E, &H10771F
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                Sensor_Frm_Num = Tag_treeview - &H107710 + 161
                fr = Frm_Sensor1
            Case &H107800     '平台转接模块 181
                Sensor_Frm_Num = 181
                fr = Frm_Sensor1
            Case &H107801, &H107802, &H107803, &H107804, &H107805, &H107806, &H107807, &H107808
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' This block has only eight nodes: &H107801 to &H107808 give 182 to 189. &H107809
                ' then takes 190 on the speed page.
                Sensor_Frm_Num = Tag_treeview - &H107800 + 181
                fr = Frm_Sensor1
            Case &H107809    '平台转接模块
                Sensor_Frm_Num = 190
                fr = Frm_AIN16_C_Speed
            Case &H107810    'U电IO            201
                Sensor_Frm_Num = 201
                fr = Frm_Sensor1
            Case &H107811, &H107812, &H107813, &H107814, &H107815, &H107816, &H107817, &H107818
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' Base 201: &H107811 to &H107818 give 202 to 209, and &H107819 takes 210 on the
                ' speed page.
                Sensor_Frm_Num = Tag_treeview - &H107810 + 201
                fr = Frm_Sensor1
            Case &H107819    '平台转接模块
                Sensor_Frm_Num = 210
                fr = Frm_AIN16_C_Speed
            Case &H107900
                Sensor_Frm_Num = 221
                fr = Frm_Sensor1
            Case &H107901, &H107902, &H107903, &H107904, &H107905, &H107906, &H107907
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' &H107901 to &H107907 give 222 to 228.
                Sensor_Frm_Num = Tag_treeview - &H107900 + 221
                fr = Frm_Sensor1
            Case &H107910, &H107911, &H107912, &H107913, &H107914, &H107915, &H107916, &H107917    'R电IO
                With Frm_AIN8_2
                    .GroupBox1.Text = TextStr
                End With
                ' These nodes reuse the indices 221 to 228 of the &H107900 block but open
                ' Frm_AIN8_2. They also set a zero-based channel: &H107913 gives Sensor_Frm_Num
                ' 224 and Sensor_AIN8_2_Num 3.
                Sensor_Frm_Num = Tag_treeview - &H107910 + 221
                Sensor_AIN8_2_Num = Tag_treeview - &H107910
                fr = Frm_AIN8_2
            Case &H107A10            'R电IO           231
                Sensor_Frm_Num = 231
                fr = Frm_Sensor1
            Case &H107A11, &H107A12, &H107A13, &H107A14, &H107A15, &H107A16, &H107A17, &H107A18, &H107A19, &H107A1A, &H107A1B
                With Frm_Sensor1
                    .GroupBox1.Text = TextStr
                End With
                ' &H107A11 to &H107A1B give 232 to 242. &H107A1F below uses 230, which falls
                ' between this block's base 231 and the 221 to 228 range.
                Sensor_Frm_Num = Tag_treeview - &H107A10 + 231
                fr = Frm_Sensor1
            Case &H107A1F
                Sensor_Frm_Num = 230
                fr = Frm_AIN16_M02_Speed

            Case &H108000         'PLC
                fr = Frm_PLC
            Case &H109000         'EVRILINA, RPU560A, 定制XY轴
                fr = Frm_DefXY_9000A
            Case &H109001         'EVRILINS, RPU560A, 定制XY轴
                fr = Frm_DefXY_9000S

            ' The tags from here on are the ones titled from the reported model code above. They
            ' set no page index.
            Case &H110000                     ' 数据工具栏
                fr = Frm_EVRILIN_Data
            Case &H110100                     ' IO控制工具栏
                fr = Frm_EVRILIN_IO
            Case &H110200                     ' IO事件工具栏
                fr = Frm_EVRILIN_Event

            Case &H111000                       'RPU560A数据工具栏
                fr = Frm_RPU560_Data
            Case &H112000                       'DIN16数据工具栏
                fr = Frm_DIN16_Data
            Case &H113000                       'DOUT16数据工具栏
                fr = Frm_DOUT16_Data
            Case &H114000                       'AIN16数据工具栏
                fr = Frm_AIN16_Data
            Case &H115000                       'LA16数据工具栏
                fr = Frm_LA16_Data
            Case &H116000                       'AIN16数据工具栏
                ' Several tags open the same Frm_AIN16_Data without setting an index, so
                ' Tag_treeview is the only value set here that differs between them.
                fr = Frm_AIN16_Data
            Case &H117000                       'AIN16数据工具栏
                fr = Frm_AIN16_Data
            Case &H118000                       'AIN16数据工具栏
                fr = Frm_AIN16_Data
            Case &H119000                       'AIN16数据工具栏
                fr = Frm_AIN16_Data
            Case &H11A000                       'AIN16数据工具栏
                fr = Frm_AIN16_Data
            Case &H11A00A
                fr = Frm_AIN_2
            Case &H11C000                       'AIN16数据工具栏
                fr = Frm_AIN16_Data
            Case &H11B000
                fr = Frm_HMP300_电量
            Case &H120000
                fr = Frm_Calibrate_DateTime
            Case &H121000
                fr = Frm_Calibrate_VoltCurrent
            Case &H122000
                ' Three calibration tags share Frm_Calibrate_AIN16 in the same way, differing only
                ' in Tag_treeview.
                fr = Frm_Calibrate_AIN16
            Case &H123000
                fr = Frm_Calibrate_AIN16
            Case &H124000
                fr = Frm_Calibrate_AIN16
            Case &H130000            '系统校对
                fr = Frm_Calibrate_560B
            Case Else
                Exit Sub
        End Select

        ' Clicks on the page's own surface are passed to the main form's Fr_Click.
        AddHandler fr.Click, AddressOf Fr_Click

        Label1.Text = TextStr
        ' The version number is appended to whichever title was chosen above. Unlisted tags exit
        ' before this line, so their title has no version suffix.
        Me.Text = Me.Text & "  " & "V" & SoftwareNumber
        fr.Text = TextStr
        ' AutoScroll lets a page larger than the main window's client area be scrolled while
        ' maximized.
        fr.AutoScroll = True
        ' No AutoSize: it would shrink the maximized page to its content (Mono).
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        ' The new page reads its values on Load, so a read or store request left by the last page
        ' (one that has no EnabledChanged, such as a monitoring page) is void.
        ReadWriteFlag = 0
        ' MdiParent has to be set before Show so the page opens inside the main window instead of
        ' as a separate window.
        fr.MdiParent = Me
        ' Hiding the control box leaves no close button on the page. The next selection's
        ' fr.Close() is what closes it and makes it store its values.
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        ' The page reads its values during Load, after the shared index and ReadWriteFlag above
        ' have been set.
        fr.Show()

    End Sub


End Class
