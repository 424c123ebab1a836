Partial Module Initial_Value

    ''' <summary>
    ''' Fills Define.GetName with one display string per parameter slot. The slot number is the
    ''' parameter's position, so each index is a fixed address. Define.InitValue(0) selects the
    ''' model and Define.InitValue(1) the language (0 Chinese, 1 English). Blocks are laid back to
    ''' back with a running index and then re-anchored at fixed bases.
    ''' </summary>
    Public Sub Fun_Name_init()
        ' The running index starts at 0 in both language branches, so the first name written is
        ' slot 0. From here to the first fixed base, a slot number is the sum of every earlier
        ' step, and each step must be the same in both branches.
        Dim index As Integer = 0

        ' ReDim without Preserve discards any earlier table. A second call, for a language change
        ' for example, rebuilds from nothing, and any slot not written below stays Nothing. VB
        ' array bounds are inclusive, so 5994 gives 5995 slots. Both sizes cover the highest slot
        ' written here (5707). A block moved past the bound raises IndexOutOfRangeException and
        ' leaves the table half filled.
        If Define.InitValue(0) = "EVRILINS" Or Define.InitValue(0) = "EVRILINA" Then
            ' In this larger table the method never writes slots 5708..5994, which are 287 slots.
            ' They stay unset after every call. The test compares InitValue(0) with the two model
            ' strings only, so every other value falls through to the smaller bound.
            ReDim Define.GetName(5994)
        Else
            ' 5715 gives 5716 slots. The highest slot the label block writes is 5707, so only
            ' 5708..5715 are spare here. A new label past offset 278 of the label base (5437 + 279
            ' = 5716) would raise IndexOutOfRangeException for every model that is not EVRILINS or
            ' EVRILINA.
            ReDim Define.GetName(5715)
        End If


        ' This runs before the language test, so slots 5408..5420 get enum member names in every
        ' language. They are the only names filled when InitValue(1) is neither 0 nor 1. Neither
        ' branch writes into this range: custom combined outputs end at 5370 and labels start at
        ' 5437. Enum.GetName returns Nothing for a value that has no member, so a missing member
        ' leaves its slot empty.
        For i = 0 To 12
            ' The slot is 5408 plus the enum value, so the member with value 12 lands on 5420.
            ' Only values 0..12 are looked up; a member with value 13 or more gets no slot here.
            ' If two members share a value, Enum.GetName returns one of them, and which one is not
            ' specified. This loop runs before both branches, so a branch block moved into
            ' 5408..5420 would overwrite these names rather than be overwritten.
            Define.GetName(5408 + i) = System.Enum.GetName(GetType(Mod_Enum.EVRILIN_Config_Code), i)
        Next

        ' Only the values 0 and 1 are handled. Any other value leaves every slot except the enum
        ' names as Nothing.
        If Define.InitValue(1) = 0 Then
            ' index is still 0, so each offset in this group is also its absolute slot, from start
            ' delay at slot 0 to detection delay at slot 14.
            Define.GetName(index + 0) = "开机延时(s)"
            ' Slot 1. The English branch puts its stop-side delay in the same slot, and every
            ' offset in the two branches has to match in this way.
            Define.GetName(index + 1) = "停机延时(s)"
            Define.GetName(index + 2) = "预热时间(s)"
            Define.GetName(index + 3) = "起动时间(s)"
            Define.GetName(index + 4) = "起动间隔时间(s)"
            Define.GetName(index + 5) = "安全运行时间(s)"
            Define.GetName(index + 6) = "开机怠速时间(s)"
            Define.GetName(index + 7) = "高速暖机时间(s)"
            Define.GetName(index + 8) = "高速散热时间(s)"
            Define.GetName(index + 9) = "停机怠速时间(s)"
            ' Slot 10. Slots 0..14 hold only timing names, and each one carries its unit in the
            ' text as "(s)".
            Define.GetName(index + 10) = "得电停机时间(s)"
            Define.GetName(index + 11) = "机组停稳时间(s)"
            Define.GetName(index + 12) = "合闸时间(s)"
            Define.GetName(index + 13) = "分闸时间(s)"
            ' Slot 14 is the last timing name. Slot 15 is passed over by the step of 16 that
            ' follows.
            Define.GetName(index + 14) = "检测延时(s)"

            ' Slot 15 is left unnamed, and the engine block starts at 16.
            index += 16

            ' The engine block covers 16..92, which is 77 slots (see the &H4D step). Offsets that
            ' are not named below stay Nothing.
            Define.GetName(index + 0) = "ECU使能"
            ' From here the slot is 16 plus the offset. Engine type is slot 17, teeth count slot
            ' 19 and rated speed slot 20.
            Define.GetName(index + 1) = "发动机类型"
            Define.GetName(index + 2) = "SPN报警版本"
            ' Slot 19. The RPU560 block writes this exact text again at offset 0x16 (slot 2471),
            ' so two slots carry the same display name.
            Define.GetName(index + 3) = "发动机齿数"
            ' Slot 20. The same text is written again at RPU560 offset 0x17, which is slot 2472.
            Define.GetName(index + 4) = "发动机额定转速(r/min)"
            Define.GetName(index + 5) = "带载转速百分比(%)"
            Define.GetName(index + 6) = "带载油压(kPa)"
            ' Slot 23. Offsets 7..11 (slots 23..27) hold the crank-success settings as one run.
            Define.GetName(index + 7) = "起动次数"
            Define.GetName(index + 8) = "起动成功条件"
            Define.GetName(index + 9) = "起动成功转速(%)"
            Define.GetName(index + 10) = "起动成功机油压力(kPa)"
            Define.GetName(index + 11) = "起动成功油压传感器"
            ' Offsets 12..15 (slots 28..31) hold the underspeed pair of shutdown and warning
            ' settings.
            Define.GetName(index + 12) = "欠速停机阈值百分比(%)"
            Define.GetName(index + 13) = "欠速停机延时值(s)"
            Define.GetName(index + 14) = "欠速警告阈值百分比(%)"
            Define.GetName(index + 15) = "欠速警告返回值百分比((%)"
            ' Offsets 16..19 (slots 32..35) hold overspeed shutdown and warning. RPU560 offsets
            ' 0x1C..0x1F (slots 2477..2480) repeat these four texts in the same order.
            Define.GetName(index + 16) = "超速停机阈值百分比(%)"
            Define.GetName(index + 17) = "超速停机延时值(s)"
            Define.GetName(index + 18) = "超速警告阈值百分比(%)"
            Define.GetName(index + 19) = "超速警告返回值百分比(%)"
            ' Slots 36 and 37 hold the speed-signal-loss delay and action. Slot 38 holds the
            ' charge-failure threshold.
            Define.GetName(index + 20) = "速度信号丢失延时值(s)"
            Define.GetName(index + 21) = "速度信号丢失动作"
            Define.GetName(index + 22) = "充电失败警告阈值百分比(%)"
            ' Offsets 23..29 (slots 39..45) hold the supply-voltage settings. RPU560 offsets
            ' 0x20..0x26 (slots 2481..2487) repeat the same seven texts in the same order.
            Define.GetName(index + 23) = "电源额定电压(V)"
            Define.GetName(index + 24) = "主用电源过压警告阈值百分比(%)"
            Define.GetName(index + 25) = "备用电源过压警告阈值百分比(%)"
            Define.GetName(index + 26) = "主用电源欠压警告阈值百分比(%)"
            Define.GetName(index + 27) = "备用电源欠压警告阈值百分比(%)"
            Define.GetName(index + 28) = "备用电源切换电压百分比(%)"
            Define.GetName(index + 29) = "主用电源返回电压百分比(%)"
            ' Slot 46. The relay speed limits follow at slots 47 and 48.
            Define.GetName(index + 30) = "调速输出方式"
            Define.GetName(index + 31) = "继电器调速上限值(%)"
            Define.GetName(index + 32) = "继电器调速下限值(%)"

            ' Offsets 33..36 cover slots 49..52: ECU stop enable and the three GOV output
            ' settings.
            Define.GetName(index + 33) = "ECU停机使能"
            Define.GetName(index + 34) = "GOV中心点电压(V)"
            Define.GetName(index + 35) = "GOV输出电压范围(V)"
            Define.GetName(index + 36) = "GOV输出方向"
            '增加水温加热器，燃油泵控制，预润滑
            Define.GetName(index + 37) = "水加热器关闭温度(°C)"
            ' Slot 54. The heater pair is slots 53 and 54, and the water temperature sensor is
            ' slot 55.
            Define.GetName(index + 38) = "水加热器工作温度(°C)"
            Define.GetName(index + 39) = "水温传感器"
            ' Slots 56 and 57 hold the fuel pump levels, both in percent.
            Define.GetName(index + 40) = "燃油泵工作油位(%)"
            Define.GetName(index + 41) = "燃油泵关闭油位(%)"

            ' Offsets 42..46 cover slots 58..62: the three pre-lubrication settings, then the oil
            ' pressure difference threshold and delay.
            Define.GetName(index + 42) = "预润滑功能使能"
            Define.GetName(index + 43) = "预润滑周期(min)"
            Define.GetName(index + 44) = "预润滑输出时间(s)"
            Define.GetName(index + 45) = "机油压差大报警阈值(kPa)"
            Define.GetName(index + 46) = "机油压差大报警延时值(s)"

            ' Offsets 47 and 48 (slots 63 and 64) are not named.
            Define.GetName(index + 49) = "调速速率)"
            ' Slots 66 and 67 hold the safety overspeed threshold and delay. The governor rate at
            ' offset 49 sits at slot 65.
            Define.GetName(index + 50) = "安保超速停机(%)"
            Define.GetName(index + 51) = "安保超速停机延时(s)"

            ' Slots 68 and 69 hold the normal-run output and cut-off speeds.
            Define.GetName(index + 52) = "正常运行输出转速值(%)"
            Define.GetName(index + 53) = "正常运行断开转速值(%)"

            ' Offsets 54 and 55 (slots 70 and 71) are not named.
            Define.GetName(index + 56) = "转速断线设置"
            ' Offset 57 is slot 73. The speed-wire setting at offset 56 is slot 72, and the droop
            ' speed at offset 58 is slot 74.
            Define.GetName(index + 57) = "百叶窗起动时间(s)"
            ' Slot 74 is the last engine name before the skipped offsets. The pre-lubrication
            ' pressure at offset 73 (slot 89) is the only name further up in this block.
            Define.GetName(index + 58) = "下垂转速(r/min)"

            ' Offsets 59..72 (slots 75..88) are skipped, and offset 73 is slot 89. Offsets 74..76
            ' stay unused before the next block.
            Define.GetName(index + 73) = "预润滑压力设置"

            ' 16 + 77 = 93. The step is the full width of the engine block, not the last offset
            ' used. A new name at any offset up to 76 needs no change here; anything beyond 76
            ' would collide with the module settings.
            index += &H4D                           '0x4D 77 
            ' Module settings start at slot 93: module address 93, language 94, password 95.
            Define.GetName(index + 0) = "模块地址"
            Define.GetName(index + 1) = "语言选择"
            Define.GetName(index + 2) = "口令设置"
            ' Slot 96. Slots 97 and 98 follow with the monitoring mode and the serial baud rate.
            Define.GetName(index + 3) = "模块上电模式"
            Define.GetName(index + 4) = "远程监视模式"
            ' Slot 98, the last general module setting before the enable flags at 99.
            Define.GetName(index + 5) = "串口通讯波特率(bps)"

            ' The module enable flags start at offset 6 (slot 99).
            Define.GetName(index + 6) = "RPU560模块使能"              '模块使能
            ' Expansion-module enables from here are slot 93 plus the offset. DOUT16 module 1 is
            ' slot 100 and module 2 is slot 101.
            Define.GetName(index + 7) = "DOUT16模块1使能"
            Define.GetName(index + 8) = "DOUT16模块2使能"
            ' Slots 102..107 hold the DIN16, AIN16 and LA16 enables, paired as module 1 then
            ' module 2.
            Define.GetName(index + 9) = "DIN16模块1使能"
            Define.GetName(index + 10) = "DIN16模块2使能"
            Define.GetName(index + 11) = "AIN16模块1使能"
            Define.GetName(index + 12) = "AIN16模块2使能"
            Define.GetName(index + 13) = "LA16模块1使能"
            Define.GetName(index + 14) = "LA16模块2使能"
            ' Offset 15 (slot 108) is a baud rate that sits among the enable flags. The enables
            ' resume at slot 109.
            Define.GetName(index + 15) = "扩展模块波特率(Kbps)"
            ' Slots 109..112 hold the AIN16_C and AIN16_PT enables, module 1 then module 2.
            Define.GetName(index + 16) = "AIN16_C模块1使能"
            Define.GetName(index + 17) = "AIN16_C模块2使能"
            Define.GetName(index + 18) = "AIN16_PT模块1使能"
            Define.GetName(index + 19) = "AIN16_PT模块2使能"
            ' Only EVRILINS gets AIN24 names. EVRILINA and every other model get AIN16_K names in
            ' the same slots, even though EVRILINA shares the larger array size from the ReDim.
            If Define.InitValue(0) = "EVRILINS" Then
                ' Slot 113. Module 2 follows at slot 114.
                Define.GetName(index + 20) = "AIN24模块1使能"
                Define.GetName(index + 21) = "AIN24模块2使能"
            Else
                ' The same slots 113 and 114 as the AIN24 names, so only one of the two name pairs
                ' exists after a call.
                Define.GetName(index + 20) = "AIN16_K模块1使能"
                Define.GetName(index + 21) = "AIN16_K模块2使能"
            End If

            ' Slots 115 and 116. The AIN8 enable follows at 117 and the HMP300 enable at 118.
            Define.GetName(index + 22) = "AIN16_M01模块1使能"
            Define.GetName(index + 23) = "AIN16_M01模块2使能"
            Define.GetName(index + 24) = "AIN8模块使能"
            Define.GetName(index + 25) = "HMP300模块使能"
            ' Slot 119. CAN module ID, the maintenance enable and the maintenance time follow at
            ' 120..122.
            Define.GetName(index + 26) = "TALDAVEX9800RM使能"
            Define.GetName(index + 27) = "CAN模块ID"
            Define.GetName(index + 28) = "维护使能"
            Define.GetName(index + 29) = "维护时间"
            ' Slots 123..125 hold the self-check mode, the stop bits and the remote reset enable.
            Define.GetName(index + 30) = "自检模式"
            Define.GetName(index + 31) = "停止位"
            Define.GetName(index + 32) = "远程复位使能"
            ' Slot 126, the last module setting.
            Define.GetName(index + 33) = "AIN16_M02模块使能"

            ' 93 + 40 = 133. This leaves slots 127..132 unnamed after the last module setting at
            ' offset 33.
            index += 40
            ' Each programmable sensor takes 35 slots: 19 settings (0..18), eight X resistances
            ' (19..26) and eight Y values (27..34). Ten sensors fill 133..482.
            For i = 1 To 10
                ' Sensor i starts at 133 + 35 × (i − 1). For sensor 3 that is 203, so its type is
                ' 203, its first X resistance 222 and its first Y value 230. The & operator
                ' appends i as decimal text, so sensor 10 is named "可编程传感器10类型".
                Define.GetName(index + 0) = "可编程传感器" & i & "类型"
                Define.GetName(index + 1) = "可编程传感器" & i & "曲线类型"
                ' Offset 2 is the alarm speed, as a percentage, at which the sensor's limits
                ' apply. It is followed by range at offset 3 and the open-circuit action at offset
                ' 4.
                Define.GetName(index + 2) = "可编程传感器" & i & "报警转速(%)"
                Define.GetName(index + 3) = "可编程传感器" & i & "量程"
                Define.GetName(index + 4) = "可编程传感器" & i & "开路动作"
                ' Offsets 5..10 are the upper and lower shutdown groups. Each group is enable,
                ' threshold, delay.
                Define.GetName(index + 5) = "可编程传感器" & i & "上限停机值使能"
                Define.GetName(index + 6) = "可编程传感器" & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = "可编程传感器" & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = "可编程传感器" & i & "下限停机值使能"
                Define.GetName(index + 9) = "可编程传感器" & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = "可编程传感器" & i & "下限停机值延时值(s)"
                ' Offsets 11..18 are the warning groups. Each group is enable, threshold, return,
                ' delay, so a warning takes four slots where a shutdown takes three.
                Define.GetName(index + 11) = "可编程传感器" & i & "上限警告值使能"
                Define.GetName(index + 12) = "可编程传感器" & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = "可编程传感器" & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = "可编程传感器" & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = "可编程传感器" & i & "下限警告值使能"
                Define.GetName(index + 16) = "可编程传感器" & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = "可编程传感器" & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = "可编程传感器" & i & "下限警告值延时值(s)"
                ' Point n's X resistance is at offset 18 + n, so point 8's is at offset 26.
                Define.GetName(index + 19) = "可编程传感器" & i & "第1个点X电阻"
                Define.GetName(index + 20) = "可编程传感器" & i & "第2个点X电阻"
                Define.GetName(index + 21) = "可编程传感器" & i & "第3个点X电阻"
                Define.GetName(index + 22) = "可编程传感器" & i & "第4个点X电阻"
                Define.GetName(index + 23) = "可编程传感器" & i & "第5个点X电阻"
                Define.GetName(index + 24) = "可编程传感器" & i & "第6个点X电阻"
                Define.GetName(index + 25) = "可编程传感器" & i & "第7个点X电阻"
                Define.GetName(index + 26) = "可编程传感器" & i & "第8个点X电阻"
                ' Point n's Y value is at offset 26 + n. X and Y for the same point are 8 slots
                ' apart.
                Define.GetName(index + 27) = "可编程传感器" & i & "第1个点Y值"
                Define.GetName(index + 28) = "可编程传感器" & i & "第2个点Y值"
                Define.GetName(index + 29) = "可编程传感器" & i & "第3个点Y值"
                Define.GetName(index + 30) = "可编程传感器" & i & "第4个点Y值"
                Define.GetName(index + 31) = "可编程传感器" & i & "第5个点Y值"
                Define.GetName(index + 32) = "可编程传感器" & i & "第6个点Y值"
                Define.GetName(index + 33) = "可编程传感器" & i & "第7个点Y值"
                Define.GetName(index + 34) = "可编程传感器" & i & "第8个点Y值"
                ' index advances only after all 35 writes, so the offsets inside the loop stay
                ' relative to the current record. After sensor 10, index is 133 + 350 = 483.
                index += 35
            Next

            ' Each input takes 6 slots, so the 18 inputs fill 483..590.
            For i = 1 To 18
                ' Input i starts at 483 + 6 × (i − 1). Input 5 covers 507..512.
                Define.GetName(index + 0) = "开关量输入口" & i & "设置"
                Define.GetName(index + 1) = "开关量输入口" & i & "有效类型"
                Define.GetName(index + 2) = "开关量输入口" & i & "有效范围"
                Define.GetName(index + 3) = "开关量输入口" & i & "有效动作"
                Define.GetName(index + 4) = "开关量输入口" & i & "输入延时(s)"
                Define.GetName(index + 5) = "开关量输入口" & i & "断线检测"
                ' After 18 inputs, index is 483 + 108 = 591.
                index += 6
            Next

            ' Each output takes 7 slots, so the 14 outputs fill 591..688.
            For i = 1 To 14
                ' Output i starts at 591 + 7 × (i − 1). Output 5 covers 619..625. The output key
                ' and the active period take offsets 2 and 3, where the inputs have range and
                ' action.
                Define.GetName(index + 0) = "开关量输出口" & i & "设置"
                Define.GetName(index + 1) = "开关量输出口" & i & "有效类型"
                Define.GetName(index + 2) = "开关量输出口" & i & "输出按键"
                Define.GetName(index + 3) = "开关量输出口" & i & "有效时间段"
                Define.GetName(index + 4) = "开关量输出口" & i & "延时输出时间(s)"
                Define.GetName(index + 5) = "开关量输出口" & i & "持续输出时间(s)"
                Define.GetName(index + 6) = "开关量输出口" & i & "断线检测"
                ' After 14 outputs, index is 591 + 98 = 689.
                index += 7
            Next

            ' Same 35-slot layout as the programmable sensors. 16 × 35 = 560 slots fill 689..1248.
            For i = 1 To 16
                ' Sensor i starts at 689 + 35 × (i − 1). Sensor 16 covers 1214..1248.
                Define.GetName(index + 0) = "AIN16-1传感器" & i & "类型"
                Define.GetName(index + 1) = "AIN16-1传感器" & i & "曲线类型"
                Define.GetName(index + 2) = "AIN16-1传感器" & i & "报警转速(%)"
                Define.GetName(index + 3) = "AIN16-1传感器" & i & "量程"
                Define.GetName(index + 4) = "AIN16-1传感器" & i & "开路动作"
                Define.GetName(index + 5) = "AIN16-1传感器" & i & "上限停机值使能"
                Define.GetName(index + 6) = "AIN16-1传感器" & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = "AIN16-1传感器" & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = "AIN16-1传感器" & i & "下限停机值使能"
                Define.GetName(index + 9) = "AIN16-1传感器" & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = "AIN16-1传感器" & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = "AIN16-1传感器" & i & "上限警告值使能"
                Define.GetName(index + 12) = "AIN16-1传感器" & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = "AIN16-1传感器" & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = "AIN16-1传感器" & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = "AIN16-1传感器" & i & "下限警告值使能"
                Define.GetName(index + 16) = "AIN16-1传感器" & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = "AIN16-1传感器" & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = "AIN16-1传感器" & i & "下限警告值延时值(s)"
                Define.GetName(index + 19) = "AIN16-1传感器" & i & "第1个点X电阻"
                Define.GetName(index + 20) = "AIN16-1传感器" & i & "第2个点X电阻"
                Define.GetName(index + 21) = "AIN16-1传感器" & i & "第3个点X电阻"
                Define.GetName(index + 22) = "AIN16-1传感器" & i & "第4个点X电阻"
                Define.GetName(index + 23) = "AIN16-1传感器" & i & "第5个点X电阻"
                Define.GetName(index + 24) = "AIN16-1传感器" & i & "第6个点X电阻"
                Define.GetName(index + 25) = "AIN16-1传感器" & i & "第7个点X电阻"
                Define.GetName(index + 26) = "AIN16-1传感器" & i & "第8个点X电阻"
                Define.GetName(index + 27) = "AIN16-1传感器" & i & "第1个点Y值"
                Define.GetName(index + 28) = "AIN16-1传感器" & i & "第2个点Y值"
                Define.GetName(index + 29) = "AIN16-1传感器" & i & "第3个点Y值"
                Define.GetName(index + 30) = "AIN16-1传感器" & i & "第4个点Y值"
                Define.GetName(index + 31) = "AIN16-1传感器" & i & "第5个点Y值"
                Define.GetName(index + 32) = "AIN16-1传感器" & i & "第6个点Y值"
                Define.GetName(index + 33) = "AIN16-1传感器" & i & "第7个点Y值"
                Define.GetName(index + 34) = "AIN16-1传感器" & i & "第8个点Y值"

                ' After 16 records, index is 689 + 560 = 1249.
                index += 35
            Next

            ' 16 × 6 = 96 slots fill 1249..1344.
            For i = 1 To 16
                ' Input i starts at 1249 + 6 × (i − 1). Input 16 covers 1339..1344.
                Define.GetName(index + 0) = "DIN16-1开关量输入口" & i & "设置"
                Define.GetName(index + 1) = "DIN16-1开关量输入口" & i & "有效类型"
                Define.GetName(index + 2) = "DIN16-1开关量输入口" & i & "有效范围"
                Define.GetName(index + 3) = "DIN16-1开关量输入口" & i & "有效动作"
                Define.GetName(index + 4) = "DIN16-1开关量输入口" & i & "输入延时(s)"
                Define.GetName(index + 5) = "DIN16-1开关量输入口" & i & "断线检测"

                ' 1249 + 96 = 1345.
                index += 6
            Next

            ' 16 × 7 = 112 slots fill 1345..1456.
            For i = 1 To 16
                ' Output i starts at 1345 + 7 × (i − 1). Output 16 covers 1450..1456.
                Define.GetName(index + 0) = "DOUT16-1开关量输出口" & i & "设置"
                Define.GetName(index + 1) = "DOUT16-1开关量输出口" & i & "有效类型"
                Define.GetName(index + 2) = "DOUT16-1开关量输出口" & i & "输出按键"
                Define.GetName(index + 3) = "DOUT16-1开关量输出口" & i & "有效时间段"
                Define.GetName(index + 4) = "DOUT16-1开关量输出口" & i & "延时输出时间(s)"
                Define.GetName(index + 5) = "DOUT16-1开关量输出口" & i & "持续输出时间(s)"
                Define.GetName(index + 6) = "DOUT16-1开关量输出口" & i & "断线检测"

                ' 1345 + 112 = 1457.
                index += 7
            Next

            ' Same 7-slot width as the digital outputs, with color in place of the open-circuit
            ' check. The block fills 1457..1568.
            For i = 1 To 16
                ' Light i starts at 1457 + 7 × (i − 1). Light 16 covers 1562..1568.
                Define.GetName(index + 0) = "LA16-1灯输出" & i & "设置"
                Define.GetName(index + 1) = "LA16-1灯输出" & i & "有效类型"
                Define.GetName(index + 2) = "LA16-1灯输出" & i & "输出按键"
                Define.GetName(index + 3) = "LA16-1灯输出" & i & "有效时间段"
                Define.GetName(index + 4) = "LA16-1灯输出" & i & "延时输出时间(s)"
                Define.GetName(index + 5) = "LA16-1灯输出" & i & "持续输出时间(s)"
                ' Offset 6 is the color. The digital outputs put the open-circuit check in this
                ' position.
                Define.GetName(index + 6) = "LA16-1灯输出" & i & "颜色"

                ' 1457 + 112 = 1569.
                index += 7
            Next

            ' 1569..2128, laid out like AIN16-1.
            For i = 1 To 16
                ' Sensor i starts at 1569 + 35 × (i − 1). Sensor 16 covers 2094..2128.
                Define.GetName(index + 0) = "AIN16-2传感器" & i & "类型"
                Define.GetName(index + 1) = "AIN16-2传感器" & i & "曲线类型"
                Define.GetName(index + 2) = "AIN16-2传感器" & i & "报警转速(%)"
                Define.GetName(index + 3) = "AIN16-2传感器" & i & "量程"
                Define.GetName(index + 4) = "AIN16-2传感器" & i & "开路动作"
                Define.GetName(index + 5) = "AIN16-2传感器" & i & "上限停机值使能"
                Define.GetName(index + 6) = "AIN16-2传感器" & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = "AIN16-2传感器" & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = "AIN16-2传感器" & i & "下限停机值使能"
                Define.GetName(index + 9) = "AIN16-2传感器" & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = "AIN16-2传感器" & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = "AIN16-2传感器" & i & "上限警告值使能"
                Define.GetName(index + 12) = "AIN16-2传感器" & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = "AIN16-2传感器" & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = "AIN16-2传感器" & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = "AIN16-2传感器" & i & "下限警告值使能"
                Define.GetName(index + 16) = "AIN16-2传感器" & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = "AIN16-2传感器" & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = "AIN16-2传感器" & i & "下限警告值延时值(s)"
                Define.GetName(index + 19) = "AIN16-2传感器" & i & "第1个点X电阻"
                Define.GetName(index + 20) = "AIN16-2传感器" & i & "第2个点X电阻"
                Define.GetName(index + 21) = "AIN16-2传感器" & i & "第3个点X电阻"
                Define.GetName(index + 22) = "AIN16-2传感器" & i & "第4个点X电阻"
                Define.GetName(index + 23) = "AIN16-2传感器" & i & "第5个点X电阻"
                Define.GetName(index + 24) = "AIN16-2传感器" & i & "第6个点X电阻"
                Define.GetName(index + 25) = "AIN16-2传感器" & i & "第7个点X电阻"
                Define.GetName(index + 26) = "AIN16-2传感器" & i & "第8个点X电阻"
                Define.GetName(index + 27) = "AIN16-2传感器" & i & "第1个点Y值"
                Define.GetName(index + 28) = "AIN16-2传感器" & i & "第2个点Y值"
                Define.GetName(index + 29) = "AIN16-2传感器" & i & "第3个点Y值"
                Define.GetName(index + 30) = "AIN16-2传感器" & i & "第4个点Y值"
                Define.GetName(index + 31) = "AIN16-2传感器" & i & "第5个点Y值"
                Define.GetName(index + 32) = "AIN16-2传感器" & i & "第6个点Y值"
                Define.GetName(index + 33) = "AIN16-2传感器" & i & "第7个点Y值"
                Define.GetName(index + 34) = "AIN16-2传感器" & i & "第8个点Y值"

                ' 1569 + 560 = 2129.
                index += 35
            Next

            ' 2129..2224.
            For i = 1 To 16
                ' Input i starts at 2129 + 6 × (i − 1). Input 16 covers 2219..2224.
                Define.GetName(index + 0) = "DIN16-2开关量输入口" & i & "设置"
                Define.GetName(index + 1) = "DIN16-2开关量输入口" & i & "有效类型"
                Define.GetName(index + 2) = "DIN16-2开关量输入口" & i & "有效范围"
                Define.GetName(index + 3) = "DIN16-2开关量输入口" & i & "有效动作"
                Define.GetName(index + 4) = "DIN16-2开关量输入口" & i & "输入延时(s)"
                Define.GetName(index + 5) = "DIN16-2开关量输入口" & i & "断线检测"

                ' 2129 + 96 = 2225.
                index += 6
            Next

            ' 2225..2336.
            For i = 1 To 16
                ' Output i starts at 2225 + 7 × (i − 1). Output 16 covers 2330..2336.
                Define.GetName(index + 0) = "DOUT16-2开关量输出口" & i & "设置"
                Define.GetName(index + 1) = "DOUT16-2开关量输出口" & i & "有效类型"
                Define.GetName(index + 2) = "DOUT16-2开关量输出口" & i & "输出按键"
                Define.GetName(index + 3) = "DOUT16-2开关量输出口" & i & "有效时间段"
                Define.GetName(index + 4) = "DOUT16-2开关量输出口" & i & "延时输出时间(s)"
                Define.GetName(index + 5) = "DOUT16-2开关量输出口" & i & "持续输出时间(s)"
                Define.GetName(index + 6) = "DOUT16-2开关量输出口" & i & "断线检测"

                ' 2225 + 112 = 2337.
                index += 7
            Next
            ' 2337..2448.
            For i = 1 To 16
                ' Light i starts at 2337 + 7 × (i − 1). Light 16 covers 2442..2448.
                Define.GetName(index + 0) = "LA16-2灯输出" & i & "设置"
                Define.GetName(index + 1) = "LA16-2灯输出" & i & "有效类型"
                Define.GetName(index + 2) = "LA16-2灯输出" & i & "输出按键"
                Define.GetName(index + 3) = "LA16-2灯输出" & i & "有效时间段"
                Define.GetName(index + 4) = "LA16-2灯输出" & i & "延时输出时间(s)"
                Define.GetName(index + 5) = "LA16-2灯输出" & i & "持续输出时间(s)"
                Define.GetName(index + 6) = "LA16-2灯输出" & i & "颜色"

                ' 2337 + 112 = 2449, the RPU560 input base.
                index += 7
            Next

            ' Each RPU560 input takes four slots, so the five inputs fill 2449..2468. The step
            ' back by 0x14 below depends on this block being exactly 20 slots.
            For i = 1 To 5
                ' Input i starts at 2449 + 4 × (i − 1), so input 5 covers 2465..2468. These
                ' records hold setting, active type, delay and open-circuit check, with no range
                ' or action slots.
                Define.GetName(index + 0) = "RPU560开关量输入口" & i & "设置"
                Define.GetName(index + 1) = "RPU560开关量输入口" & i & "有效类型"
                Define.GetName(index + 2) = "RPU560开关量输入口" & i & "输入延时(s)"
                Define.GetName(index + 3) = "RPU560开关量输入口" & i & "断线检测"

                ' After the fifth input, index is 2469. The re-basing below subtracts from this
                ' value, not from 2449.
                index += 4
            Next

            ' Stepping back by 0x14 (20) puts index at the start of the RPU560 input block: 2469 −
            ' 20 = 2449. The hex offsets below are therefore RPU560-relative. Offsets 0x00..0x13
            ' are the five 4-slot inputs just written, 0x14 is the first slot after them (2469),
            ' and 0x2D ends the block at 2494. The subtraction and the offsets must change
            ' together, or every RPU560 name shifts.
            index = index - &H14
            ' 2449 + 0x14 = 2469, the first slot after the five inputs. Output 1's active type
            ' follows at 0x15 = 2470.
            Define.GetName(index + &H14) = "RPU560开关量输出口1设置"
            Define.GetName(index + &H15) = "RPU560开关量输出口1有效类型"

            ' This is the same text as engine slot 19 (offset 3 of the engine block). Text alone
            ' does not identify a slot; only the index does.
            Define.GetName(index + &H16) = "发动机齿数"
            ' 0x17 = 23, so slot 2472. This is the same text as engine slot 20.
            Define.GetName(index + &H17) = "发动机额定转速(r/min)"
            ' 0x18 is slot 2473, which holds the only fuel-output speed name in this method.
            Define.GetName(index + &H18) = "燃油输出转速(%)"
            ' Input warn speeds 1..3 take 0x19..0x1B (slots 2474..2476). Input 4's warn speed is
            ' not next to them; it sits at 0x2C (slot 2493).
            Define.GetName(index + &H19) = "开关量输入口1报警转速(%)"
            Define.GetName(index + &H1A) = "开关量输入口2报警转速(%)"
            Define.GetName(index + &H1B) = "开关量输入口3报警转速(%)"
            ' 0x1C..0x1F are slots 2477..2480. The four overspeed texts match engine slots 32..35.
            Define.GetName(index + &H1C) = "超速停机阈值百分比(%)"
            Define.GetName(index + &H1D) = "超速停机延时值(s)"
            Define.GetName(index + &H1E) = "超速警告阈值百分比(%)"
            Define.GetName(index + &H1F) = "超速警告返回值百分比(%)"
            ' 0x20..0x26 are slots 2481..2487. The seven supply texts match engine slots 39..45.
            Define.GetName(index + &H20) = "电源额定电压(V)"
            Define.GetName(index + &H21) = "主用电源过压警告阈值百分比(%)"
            Define.GetName(index + &H22) = "备用电源过压警告阈值百分比(%)"
            Define.GetName(index + &H23) = "主用电源欠压警告阈值百分比(%)"
            Define.GetName(index + &H24) = "备用电源欠压警告阈值百分比(%)"
            Define.GetName(index + &H25) = "备用电源切换电压百分比(%)"
            Define.GetName(index + &H26) = "主用电源返回电压百分比(%)"
            ' 0x27 is slot 2488 and 0x28 is slot 2489.
            Define.GetName(index + &H27) = "RPU560设备地址"
            Define.GetName(index + &H28) = "RPU560模式选择"
            ' 0x29 and 0x2A are slots 2490 and 2491, the open-circuit checks for the fuel and stop
            ' outputs.
            Define.GetName(index + &H29) = "燃油输出断线检测"
            Define.GetName(index + &H2A) = "停机输出断线检测"
            ' 0x2B is slot 2492.
            Define.GetName(index + &H2B) = "CAN通信波特率(Kbps)"
            ' 0x2C is slot 2493. It sits apart from inputs 1..3 at 0x19..0x1B.
            Define.GetName(index + &H2C) = "开关量输入口4报警转速(%)"
            Define.GetName(index + &H2D) = "紧急停机断线检测使能"

            ' A fixed base (0x9C3 = 2499) replaces the running index. The RPU560 block ends at
            ' 2494, so slots 2495..2498 stay Nothing. Later code depends on this value: 2499 + 2 ×
            ' 35 + 14 = 2583 is where AIN16_C-1 has to begin, and where the English branch puts
            ' it.
            index = &H9C3
            ' name is declared inside this branch, and the English branch declares its own, so
            ' each is scoped to its block. It is reassigned before every later group that uses it.
            Dim name As String = "560B传感器"
            ' Two 35-slot records at 2499..2568, laid out like the programmable sensors: 19
            ' settings, then eight X resistances and eight Y values.
            For i = 1 To 2
                ' Record i starts at 2499 + 35 × (i − 1), so sensor 2 covers 2534..2568.
                Define.GetName(index + 0) = name & i & "类型"
                Define.GetName(index + 1) = name & i & "曲线类型"
                Define.GetName(index + 2) = name & i & "报警转速(%)"
                Define.GetName(index + 3) = name & i & "量程"
                Define.GetName(index + 4) = name & i & "开路动作"
                Define.GetName(index + 5) = name & i & "上限停机值使能"
                Define.GetName(index + 6) = name & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = name & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = name & i & "下限停机值使能"
                Define.GetName(index + 9) = name & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = name & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = name & i & "上限警告值使能"
                Define.GetName(index + 12) = name & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = name & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = name & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = name & i & "下限警告值使能"
                Define.GetName(index + 16) = name & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = name & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = name & i & "下限警告值延时值(s)"
                ' X points again sit at offsets 19..26 and Y values at 27..34, the same as the
                ' 35-slot records above.
                Define.GetName(index + 19) = name & i & "第1个点X电阻"
                Define.GetName(index + 20) = name & i & "第2个点X电阻"
                Define.GetName(index + 21) = name & i & "第3个点X电阻"
                Define.GetName(index + 22) = name & i & "第4个点X电阻"
                Define.GetName(index + 23) = name & i & "第5个点X电阻"
                Define.GetName(index + 24) = name & i & "第6个点X电阻"
                Define.GetName(index + 25) = name & i & "第7个点X电阻"
                Define.GetName(index + 26) = name & i & "第8个点X电阻"
                Define.GetName(index + 27) = name & i & "第1个点Y值"
                Define.GetName(index + 28) = name & i & "第2个点Y值"
                Define.GetName(index + 29) = name & i & "第3个点Y值"
                Define.GetName(index + 30) = name & i & "第4个点Y值"
                Define.GetName(index + 31) = name & i & "第5个点Y值"
                Define.GetName(index + 32) = name & i & "第6个点Y值"
                Define.GetName(index + 33) = name & i & "第7个点Y值"
                Define.GetName(index + 34) = name & i & "第8个点Y值"
                ' After two records, index is 2569, the first of the 14 skipped slots.
                index += 35
            Next

            ' Skips 14 unnamed slots: 2569 + 14 = 2583.
            index += 14
            ' From here the sensor records are 19 slots wide. Offsets 0..18 keep the same meaning
            ' as in the 35-slot records, so a setting is found at the same offset in both sizes.
            name = "AIN16_C-1传感器"
            ' These records are 19 slots with no curve points. 16 × 19 = 304 slots fill
            ' 2583..2886.
            For i = 1 To 16
                ' Record i starts at 2583 + 19 × (i − 1). Sensor 16 covers 2868..2886.
                Define.GetName(index + 0) = name & i & "类型"
                Define.GetName(index + 1) = name & i & "曲线类型"
                Define.GetName(index + 2) = name & i & "报警转速(%)"
                Define.GetName(index + 3) = name & i & "量程"
                Define.GetName(index + 4) = name & i & "开路动作"
                Define.GetName(index + 5) = name & i & "上限停机值使能"
                Define.GetName(index + 6) = name & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = name & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = name & i & "下限停机值使能"
                Define.GetName(index + 9) = name & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = name & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = name & i & "上限警告值使能"
                Define.GetName(index + 12) = name & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = name & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = name & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = name & i & "下限警告值使能"
                Define.GetName(index + 16) = name & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = name & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = name & i & "下限警告值延时值(s)"
                ' After 16 records, index is 2887. The speed-sensor lines below do not read it,
                ' and it is overwritten with 2893.
                index += 19
            Next

            ' These hard-coded slots equal the running index only while every block above keeps
            ' its size: 2583 + 16 × 19 = 2887. If an earlier block grows, the loop above
            ' overwrites these names or leaves a gap before them.
            Define.GetName(2887) = "AIN16_C-1转速传感器1使能"
            ' Speed sensor k has its enable at 2885 + 2k and its teeth count at 2886 + 2k. Sensor
            ' 1 uses 2887 and 2888, sensor 3 uses 2891 and 2892.
            Define.GetName(2888) = "AIN16_C-1转速传感器1齿数"
            Define.GetName(2889) = "AIN16_C-1转速传感器2使能"
            Define.GetName(2890) = "AIN16_C-1转速传感器2齿数"
            Define.GetName(2891) = "AIN16_C-1转速传感器3使能"
            Define.GetName(2892) = "AIN16_C-1转速传感器3齿数"
            ' 2887 plus the six speed-sensor slots gives 2893. The value is assigned outright
            ' rather than advanced, so it must change together with the numbers above.
            index = 2893

            ' Record i starts at 2893 + 19 × (i − 1). Sensor 16 covers 3178..3196.
            name = "AIN16_PT-1传感器"
            For i = 1 To 16
                Define.GetName(index + 0) = name & i & "类型"
                Define.GetName(index + 1) = name & i & "曲线类型"
                Define.GetName(index + 2) = name & i & "报警转速(%)"
                Define.GetName(index + 3) = name & i & "量程"
                Define.GetName(index + 4) = name & i & "开路动作"
                Define.GetName(index + 5) = name & i & "上限停机值使能"
                Define.GetName(index + 6) = name & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = name & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = name & i & "下限停机值使能"
                Define.GetName(index + 9) = name & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = name & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = name & i & "上限警告值使能"
                Define.GetName(index + 12) = name & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = name & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = name & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = name & i & "下限警告值使能"
                Define.GetName(index + 16) = name & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = name & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = name & i & "下限警告值延时值(s)"
                ' After 16 records, index is 3197.
                index += 19
            Next
            ' 0xC7D = 3197 is the same value the PT-1 loop leaves (2893 + 304). Resetting to a
            ' constant pins AIN16_C-2 at 3197 even if a block above changes size; a size change
            ' then shows up as overlap or a gap instead of moving this block.
            index = &HC7D
            ' Record i starts at 3197 + 19 × (i − 1). Sensor 16 covers 3482..3500.
            name = "AIN16_C-2传感器"
            For i = 1 To 16
                Define.GetName(index + 0) = name & i & "类型"
                Define.GetName(index + 1) = name & i & "曲线类型"
                Define.GetName(index + 2) = name & i & "报警转速(%)"
                Define.GetName(index + 3) = name & i & "量程"
                Define.GetName(index + 4) = name & i & "开路动作"
                Define.GetName(index + 5) = name & i & "上限停机值使能"
                Define.GetName(index + 6) = name & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = name & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = name & i & "下限停机值使能"
                Define.GetName(index + 9) = name & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = name & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = name & i & "上限警告值使能"
                Define.GetName(index + 12) = name & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = name & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = name & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = name & i & "下限警告值使能"
                Define.GetName(index + 16) = name & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = name & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = name & i & "下限警告值延时值(s)"
                ' After 16 records, index is 3501, the base of the speed-sensor pairs.
                index += 19
            Next
            ' Three speed sensors, each with two slots (enable, teeth count), occupy 3501..3506.
            Define.GetName(index + 0) = "AIN16_C-2转速传感器1使能"
            ' Slot 3502. Pair k takes 3499 + 2k and 3500 + 2k.
            Define.GetName(index + 1) = "AIN16_C-2转速传感器1齿数"
            Define.GetName(index + 2) = "AIN16_C-2转速传感器2使能"
            Define.GetName(index + 3) = "AIN16_C-2转速传感器2齿数"
            Define.GetName(index + 4) = "AIN16_C-2转速传感器3使能"
            Define.GetName(index + 5) = "AIN16_C-2转速传感器3齿数"

            ' 3501 + 6 = 3507. AIN16_PT-2 fills 3507..3810.
            index += 6
            ' Record i starts at 3507 + 19 × (i − 1). Sensor 16 covers 3792..3810.
            name = "AIN16_PT-2传感器"
            For i = 1 To 16
                Define.GetName(index + 0) = name & i & "类型"
                Define.GetName(index + 1) = name & i & "曲线类型"
                Define.GetName(index + 2) = name & i & "报警转速(%)"
                Define.GetName(index + 3) = name & i & "量程"
                Define.GetName(index + 4) = name & i & "开路动作"
                Define.GetName(index + 5) = name & i & "上限停机值使能"
                Define.GetName(index + 6) = name & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = name & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = name & i & "下限停机值使能"
                Define.GetName(index + 9) = name & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = name & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = name & i & "上限警告值使能"
                Define.GetName(index + 12) = name & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = name & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = name & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = name & i & "下限警告值使能"
                Define.GetName(index + 16) = name & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = name & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = name & i & "下限警告值延时值(s)"
                ' After 16 records, index is 3811, the same value as the constant set next.
                index += 19
            Next
            ' 0xEE3 = 3811, which again equals where the PT-2 loop stops (3507 + 304).
            index = &HEE3
            ' The text has a space before 传感器, so record 1's type reads "AIN16_M01-1 传感器1类型".
            ' Record i starts at 3811 + 19 × (i − 1); record 9 covers 3963..3981.
            name = "AIN16_M01-1 传感器"
            ' Nine 19-slot records fill 3811..3981.
            For i = 1 To 9
                Define.GetName(index + 0) = name & i & "类型"
                Define.GetName(index + 1) = name & i & "曲线类型"
                Define.GetName(index + 2) = name & i & "报警转速(%)"
                Define.GetName(index + 3) = name & i & "量程"
                Define.GetName(index + 4) = name & i & "开路动作"
                Define.GetName(index + 5) = name & i & "上限停机值使能"
                Define.GetName(index + 6) = name & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = name & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = name & i & "下限停机值使能"
                Define.GetName(index + 9) = name & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = name & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = name & i & "上限警告值使能"
                Define.GetName(index + 12) = name & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = name & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = name & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = name & i & "下限警告值使能"
                Define.GetName(index + 16) = name & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = name & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = name & i & "下限警告值延时值(s)"
                ' After nine records, index is 3811 + 171 = 3982, the base of this module's
                ' extras.
                index += 19
            Next
            ' Four current-output pairs (configuration, range) occupy 3982..3989.
            Define.GetName(index + 0) = "AIN16_M01-1电流4_20mA输出配置1"
            ' Output k has its configuration at 3980 + 2k and its range at 3981 + 2k. Range 1 is
            ' slot 3983 and output 4 uses 3988 and 3989.
            Define.GetName(index + 1) = "AIN16_M01-1电流4_20mA输出量程1"
            Define.GetName(index + 2) = "AIN16_M01-1电流4_20mA输出配置2"
            Define.GetName(index + 3) = "AIN16_M01-1电流4_20mA输出量程2"
            Define.GetName(index + 4) = "AIN16_M01-1电流4_20mA输出配置3"
            Define.GetName(index + 5) = "AIN16_M01-1电流4_20mA输出量程3"
            Define.GetName(index + 6) = "AIN16_M01-1电流4_20mA输出配置4"
            Define.GetName(index + 7) = "AIN16_M01-1电流4_20mA输出量程4"

            ' Three 8-slot speed groups start at offsets 0x08, 0x10 and 0x18 (slots 3990, 3998 and
            ' 4006). Each group holds enable and teeth, then shutdown and warning enable,
            ' threshold and delay. The last slot is 0x1F = 4013.
            Define.GetName(index + &H8) = "AIN16_M01-1转速传感器1使能"
            ' Group 1 uses 3990..3997, so the teeth count is 3991. Speed group k starts at 3982 +
            ' 8k.
            Define.GetName(index + &H9) = "AIN16_M01-1转速传感器1齿数"
            Define.GetName(index + &HA) = "AIN16_M01-1转速1超速停机使能"
            ' Slot 3993. The speed thresholds are given in r/min, while the sensor records give
            ' percentages.
            Define.GetName(index + &HB) = "AIN16_M01-1转速1超速停机阈值(r/min)"
            Define.GetName(index + &HC) = "AIN16_M01-1转速1超速停机延时值(s)"
            Define.GetName(index + &HD) = "AIN16_M01-1转速1超速警告使能"
            Define.GetName(index + &HE) = "AIN16_M01-1转速1超速警告阈值(r/min)"
            Define.GetName(index + &HF) = "AIN16_M01-1转速1超速警告延时值(s)"

            ' Group 2 starts at 3998, with its teeth count at 3999.
            Define.GetName(index + &H10) = "AIN16_M01-1转速传感器2使能"
            Define.GetName(index + &H11) = "AIN16_M01-1转速传感器2齿数"
            Define.GetName(index + &H12) = "AIN16_M01-1转速2超速停机使能"
            Define.GetName(index + &H13) = "AIN16_M01-1转速2超速停机阈值(r/min)"
            Define.GetName(index + &H14) = "AIN16_M01-1转速2超速停机延时值(s)"
            Define.GetName(index + &H15) = "AIN16_M01-1转速2超速警告使能"
            Define.GetName(index + &H16) = "AIN16_M01-1转速2超速警告阈值(r/min)"
            Define.GetName(index + &H17) = "AIN16_M01-1转速2超速警告延时值(s)"

            ' Group 3 starts at 4006. Its warning delay at 0x1F (4013) is this module's last slot.
            Define.GetName(index + &H18) = "AIN16_M01-1转速传感器3使能"
            Define.GetName(index + &H19) = "AIN16_M01-1转速传感器3齿数"
            Define.GetName(index + &H1A) = "AIN16_M01-1转速3超速停机使能"
            Define.GetName(index + &H1B) = "AIN16_M01-1转速3超速停机阈值(r/min)"
            Define.GetName(index + &H1C) = "AIN16_M01-1转速3超速停机延时值(s)"
            Define.GetName(index + &H1D) = "AIN16_M01-1转速3超速警告使能"
            Define.GetName(index + &H1E) = "AIN16_M01-1转速3超速警告阈值(r/min)"
            Define.GetName(index + &H1F) = "AIN16_M01-1转速3超速警告延时值(s)"

            ' 0x20 = 32 steps over the 8 current-output slots and 24 speed slots just written:
            ' 3982 + 32 = 4014.
            index += &H20
            ' The same space before 传感器 as module 1. Record i starts at 4014 + 19 × (i − 1).
            name = "AIN16_M01-2 传感器"
            ' The records fill 4014..4184. The extras that follow occupy 4185..4216, with the same
            ' offsets as module 1.
            For i = 1 To 9
                Define.GetName(index + 0) = name & i & "类型"
                Define.GetName(index + 1) = name & i & "曲线类型"
                Define.GetName(index + 2) = name & i & "报警转速(%)"
                Define.GetName(index + 3) = name & i & "量程"
                Define.GetName(index + 4) = name & i & "开路动作"
                Define.GetName(index + 5) = name & i & "上限停机值使能"
                Define.GetName(index + 6) = name & i & "上限停机值阈值(%)"
                Define.GetName(index + 7) = name & i & "上限停机值延时值(s)"
                Define.GetName(index + 8) = name & i & "下限停机值使能"
                Define.GetName(index + 9) = name & i & "下限停机值阈值(%)"
                Define.GetName(index + 10) = name & i & "下限停机值延时值(s)"
                Define.GetName(index + 11) = name & i & "上限警告值使能"
                Define.GetName(index + 12) = name & i & "上限警告值阈值(%)"
                Define.GetName(index + 13) = name & i & "上限警告值返回值(%)"
                Define.GetName(index + 14) = name & i & "上限警告延时值(s)"
                Define.GetName(index + 15) = name & i & "下限警告值使能"
                Define.GetName(index + 16) = name & i & "下限警告值阈值(%)"
                Define.GetName(index + 17) = name & i & "下限警告值返回值(%)"
                Define.GetName(index + 18) = name & i & "下限警告值延时值(s)"
                ' After nine records, index is 4014 + 171 = 4185.
                index += 19
            Next
            ' 4185..4192. The speed groups follow at 4193..4216.
            Define.GetName(index + 0) = "AIN16_M01-2电流4_20mA输出配置1"
            ' Output k has its configuration at 4183 + 2k and its range at 4184 + 2k. Range 1 is
            ' slot 4186.
            Define.GetName(index + 1) = "AIN16_M01-2电流4_20mA输出量程1"
            Define.GetName(index + 2) = "AIN16_M01-2电流4_20mA输出配置2"
            Define.GetName(index + 3) = "AIN16_M01-2电流4_20mA输出量程2"
            Define.GetName(index + 4) = "AIN16_M01-2电流4_20mA输出配置3"
            Define.GetName(index + 5) = "AIN16_M01-2电流4_20mA输出量程3"
            Define.GetName(index + 6) = "AIN16_M01-2电流4_20mA输出配置4"
            Define.GetName(index + 7) = "AIN16_M01-2电流4_20mA输出量程4"

            ' Group 1 covers 4193..4200. Group k starts at 4185 + 8k.
            Define.GetName(index + &H8) = "AIN16_M01-2转速传感器1使能"
            Define.GetName(index + &H9) = "AIN16_M01-2转速传感器1齿数"
            Define.GetName(index + &HA) = "AIN16_M01-2转速1超速停机使能"
            Define.GetName(index + &HB) = "AIN16_M01-2转速1超速停机阈值(r/min)"
            Define.GetName(index + &HC) = "AIN16_M01-2转速1超速停机延时值(s)"
            Define.GetName(index + &HD) = "AIN16_M01-2转速1超速警告使能"
            Define.GetName(index + &HE) = "AIN16_M01-2转速1超速警告阈值(r/min)"
            Define.GetName(index + &HF) = "AIN16_M01-2转速1超速警告延时值(s)"

            ' Group 2 covers 4201..4208.
            Define.GetName(index + &H10) = "AIN16_M01-2转速传感器2使能"
            Define.GetName(index + &H11) = "AIN16_M01-2转速传感器2齿数"
            Define.GetName(index + &H12) = "AIN16_M01-2转速2超速停机使能"
            Define.GetName(index + &H13) = "AIN16_M01-2转速2超速停机阈值(r/min)"
            Define.GetName(index + &H14) = "AIN16_M01-2转速2超速停机延时值(s)"
            Define.GetName(index + &H15) = "AIN16_M01-2转速2超速警告使能"
            Define.GetName(index + &H16) = "AIN16_M01-2转速2超速警告阈值(r/min)"
            Define.GetName(index + &H17) = "AIN16_M01-2转速2超速警告延时值(s)"

            ' Group 3 covers 4209..4216. Its last slot, 4216, is immediately followed by the
            ' AIN16_M02 base, 4217.
            Define.GetName(index + &H18) = "AIN16_M01-2转速传感器3使能"
            Define.GetName(index + &H19) = "AIN16_M01-2转速传感器3齿数"
            Define.GetName(index + &H1A) = "AIN16_M01-2转速3超速停机使能"
            Define.GetName(index + &H1B) = "AIN16_M01-2转速3超速停机阈值(r/min)"
            Define.GetName(index + &H1C) = "AIN16_M01-2转速3超速停机延时值(s)"
            Define.GetName(index + &H1D) = "AIN16_M01-2转速3超速警告使能"
            Define.GetName(index + &H1E) = "AIN16_M01-2转速3超速警告阈值(r/min)"
            Define.GetName(index + &H1F) = "AIN16_M01-2转速3超速警告延时值(s)"

            ' 0x1079 = 4217, directly after the AIN16_M01-2 extras (4185 + 32). Records are 19
            ' slots wide (0x13), but only the first slot of each is named. The 12 records span
            ' 4217..4444, and the other 18 slots of each stay Nothing.
            For i = 0 To 11
                ' In VB, + binds tighter than &, so i + 1 is added before it is concatenated. With
                ' i = 0 the text reads "...传感器1设置", not "...01...".
                Define.GetName(&H1079 + i * &H13) = "AIN16_M02传感器" & i + 1 & "设置"
            Next

            ' 4445 = 4217 + 12 × 19, the first slot after the last AIN16_M02 record.
            Define.GetName(4445) = "电流4_20mA输出配置1"
            ' Slot 4446. Each output takes a configuration slot, then a range slot. These three
            ' pairs fill 4445..4450, and the AIN8 base 4451 follows.
            Define.GetName(4446) = "电流4_20mA输出量程1"
            Define.GetName(4447) = "电流4_20mA输出配置2"
            Define.GetName(4448) = "电流4_20mA输出量程2"
            Define.GetName(4449) = "电流4_20mA输出配置3"
            Define.GetName(4450) = "电流4_20mA输出量程3"

            ' Slots are addressed by formula rather than by the running index: sensor i starts at
            ' 4451 + 35i. The eight records span 4451..4730, and the custom protocol base 0x127B
            ' (4731) relies on this block ending at 4730.
            For i = 0 To 7
                ' The slot is the fixed number plus 35 × i, and the text uses i + 1. Record i = 2
                ' is sensor 3 at 4521..4555.
                Define.GetName(4451 + i * 35) = "AIN8传感器" & i + 1 & "类型"
                Define.GetName(4452 + i * 35) = "AIN8传感器" & i + 1 & "曲线类型"
                Define.GetName(4453 + i * 35) = "AIN8传感器" & i + 1 & "报警转速"
                Define.GetName(4454 + i * 35) = "AIN8传感器" & i + 1 & "量程"
                Define.GetName(4455 + i * 35) = "AIN8传感器" & i + 1 & "开路动作"
                Define.GetName(4456 + i * 35) = "AIN8传感器" & i + 1 & "上限停机值使能"
                Define.GetName(4457 + i * 35) = "AIN8传感器" & i + 1 & "上限停机值阈值"
                Define.GetName(4458 + i * 35) = "AIN8传感器" & i + 1 & "上限停机值延时值"
                Define.GetName(4459 + i * 35) = "AIN8传感器" & i + 1 & "下限停机值使能"
                Define.GetName(4460 + i * 35) = "AIN8传感器" & i + 1 & "下限停机值阈值"
                Define.GetName(4461 + i * 35) = "AIN8传感器" & i + 1 & "下限停机值延时值"
                Define.GetName(4462 + i * 35) = "AIN8传感器" & i + 1 & "上限警告值使能"
                Define.GetName(4463 + i * 35) = "AIN8传感器" & i + 1 & "上限警告值阈值"
                Define.GetName(4464 + i * 35) = "AIN8传感器" & i + 1 & "上限警告值返回值"
                Define.GetName(4465 + i * 35) = "AIN8传感器" & i + 1 & "上限警告值延时值"
                Define.GetName(4466 + i * 35) = "AIN8传感器" & i + 1 & "下限警告值使能"
                Define.GetName(4467 + i * 35) = "AIN8传感器" & i + 1 & "下限警告值阈值"
                Define.GetName(4468 + i * 35) = "AIN8传感器" & i + 1 & "下限警告值返回值"
                Define.GetName(4469 + i * 35) = "AIN8传感器" & i + 1 & "下限警告值延时值"
                ' For sensor i + 1, point n's X resistance is at 4469 + n + 35 × i. Sensor 1's
                ' point 1 is 4470.
                Define.GetName(4470 + i * 35) = "AIN8传感器" & i + 1 & "第1个点X电阻"
                Define.GetName(4471 + i * 35) = "AIN8传感器" & i + 1 & "第2个点X电阻"
                Define.GetName(4472 + i * 35) = "AIN8传感器" & i + 1 & "第3个点X电阻"
                Define.GetName(4473 + i * 35) = "AIN8传感器" & i + 1 & "第4个点X电阻"
                Define.GetName(4474 + i * 35) = "AIN8传感器" & i + 1 & "第5个点X电阻"
                Define.GetName(4475 + i * 35) = "AIN8传感器" & i + 1 & "第6个点X电阻"
                Define.GetName(4476 + i * 35) = "AIN8传感器" & i + 1 & "第7个点X电阻"
                Define.GetName(4477 + i * 35) = "AIN8传感器" & i + 1 & "第8个点X电阻"
                ' Point n's Y value is at 4477 + n + 35 × i. It stays 8 slots after the X
                ' resistance of the same point.
                Define.GetName(4478 + i * 35) = "AIN8传感器" & i + 1 & "第1个点Y值"
                Define.GetName(4479 + i * 35) = "AIN8传感器" & i + 1 & "第2个点Y值"
                Define.GetName(4480 + i * 35) = "AIN8传感器" & i + 1 & "第3个点Y值"
                Define.GetName(4481 + i * 35) = "AIN8传感器" & i + 1 & "第4个点Y值"
                Define.GetName(4482 + i * 35) = "AIN8传感器" & i + 1 & "第5个点Y值"
                Define.GetName(4483 + i * 35) = "AIN8传感器" & i + 1 & "第6个点Y值"
                Define.GetName(4484 + i * 35) = "AIN8传感器" & i + 1 & "第7个点Y值"
                Define.GetName(4485 + i * 35) = "AIN8传感器" & i + 1 & "第8个点Y值"
            Next

            ' This is the fixed base for the label block, which covers 5437 + 0..270 = 5437..5707.
            ' That is the highest slot the method writes, so it must stay within the smaller array
            ' bound (5715). The enum names at 5408..5420 lie below this base and are left alone.
            index = 5437

            '开关量名称
            Define.GetName(index + 0) = "EVRILIN开关量输入口1字符串"
            ' Input k's label is at 5436 + k, so input 18 is at 5454.
            Define.GetName(index + 1) = "EVRILIN开关量输入口2字符串"
            Define.GetName(index + 2) = "EVRILIN开关量输入口3字符串"
            Define.GetName(index + 3) = "EVRILIN开关量输入口4字符串"
            Define.GetName(index + 4) = "EVRILIN开关量输入口5字符串"
            Define.GetName(index + 5) = "EVRILIN开关量输入口6字符串"
            Define.GetName(index + 6) = "EVRILIN开关量输入口7字符串"
            Define.GetName(index + 7) = "EVRILIN开关量输入口8字符串"
            Define.GetName(index + 8) = "EVRILIN开关量输入口9字符串"
            Define.GetName(index + 9) = "EVRILIN开关量输入口10字符串"
            Define.GetName(index + 10) = "EVRILIN开关量输入口11字符串"
            Define.GetName(index + 11) = "EVRILIN开关量输入口12字符串"
            Define.GetName(index + 12) = "EVRILIN开关量输入口13字符串"
            Define.GetName(index + 13) = "EVRILIN开关量输入口14字符串"
            Define.GetName(index + 14) = "EVRILIN开关量输入口15字符串"
            Define.GetName(index + 15) = "EVRILIN开关量输入口16字符串"
            Define.GetName(index + 16) = "EVRILIN开关量输入口17字符串"
            Define.GetName(index + 17) = "EVRILIN开关量输入口18字符串"

            ' Offsets 0..17 hold the 18 main-controller inputs, so outputs start at 18. Each
            ' group's first offset is the sum of the counts before it.
            Define.GetName(index + 18) = "EVRILIN开关量输出口1字符串"
            ' Output k's label is at 5454 + k, so output 14 is at 5468.
            Define.GetName(index + 19) = "EVRILIN开关量输出口2字符串"
            Define.GetName(index + 20) = "EVRILIN开关量输出口3字符串"
            Define.GetName(index + 21) = "EVRILIN开关量输出口4字符串"
            Define.GetName(index + 22) = "EVRILIN开关量输出口5字符串"
            Define.GetName(index + 23) = "EVRILIN开关量输出口6字符串"
            Define.GetName(index + 24) = "EVRILIN开关量输出口7字符串"
            Define.GetName(index + 25) = "EVRILIN开关量输出口8字符串"
            Define.GetName(index + 26) = "EVRILIN开关量输出口9字符串"
            Define.GetName(index + 27) = "EVRILIN开关量输出口10字符串"
            Define.GetName(index + 28) = "EVRILIN开关量输出口11字符串"
            Define.GetName(index + 29) = "EVRILIN开关量输出口12字符串"
            Define.GetName(index + 30) = "EVRILIN开关量输出口13字符串"
            Define.GetName(index + 31) = "EVRILIN开关量输出口14字符串"

            ' Only main-controller sensors 1..8 are here. Sensors 9 and 10 sit at offsets 269 and
            ' 270 at the end of the block, not after offset 39.
            Define.GetName(index + 32) = "EVRILIN传感器1字符串"
            ' Sensor k's label is at 5468 + k for k = 1..8. Sensors 9 and 10 sit at 5706 and 5707.
            Define.GetName(index + 33) = "EVRILIN传感器2字符串"
            Define.GetName(index + 34) = "EVRILIN传感器3字符串"
            Define.GetName(index + 35) = "EVRILIN传感器4字符串"
            Define.GetName(index + 36) = "EVRILIN传感器5字符串"
            Define.GetName(index + 37) = "EVRILIN传感器6字符串"
            Define.GetName(index + 38) = "EVRILIN传感器7字符串"
            Define.GetName(index + 39) = "EVRILIN传感器8字符串"

            ' DIN16-1 takes offsets 40..55, DOUT16-1 56..71 and AIN16-1 72..87. AIN16_M02 follows
            ' at 88..103, before the second-module groups.
            Define.GetName(index + 40) = "DIN16-1开关量输入口1字符串"
            ' DIN16-1 input k's label is at 5476 + k, giving 5477..5492.
            Define.GetName(index + 41) = "DIN16-1开关量输入口2字符串"
            Define.GetName(index + 42) = "DIN16-1开关量输入口3字符串"
            Define.GetName(index + 43) = "DIN16-1开关量输入口4字符串"
            Define.GetName(index + 44) = "DIN16-1开关量输入口5字符串"
            Define.GetName(index + 45) = "DIN16-1开关量输入口6字符串"
            Define.GetName(index + 46) = "DIN16-1开关量输入口7字符串"
            Define.GetName(index + 47) = "DIN16-1开关量输入口8字符串"
            Define.GetName(index + 48) = "DIN16-1开关量输入口9字符串"
            Define.GetName(index + 49) = "DIN16-1开关量输入口10字符串"
            Define.GetName(index + 50) = "DIN16-1开关量输入口11字符串"
            Define.GetName(index + 51) = "DIN16-1开关量输入口12字符串"
            Define.GetName(index + 52) = "DIN16-1开关量输入口13字符串"
            Define.GetName(index + 53) = "DIN16-1开关量输入口14字符串"
            Define.GetName(index + 54) = "DIN16-1开关量输入口15字符串"
            Define.GetName(index + 55) = "DIN16-1开关量输入口16字符串"

            ' DOUT16-1 output k's label is at 5492 + k, giving 5493..5508.
            Define.GetName(index + 56) = "DOUT16-1开关量输出口1字符串"
            Define.GetName(index + 57) = "DOUT16-1开关量输出口2字符串"
            Define.GetName(index + 58) = "DOUT16-1开关量输出口3字符串"
            Define.GetName(index + 59) = "DOUT16-1开关量输出口4字符串"
            Define.GetName(index + 60) = "DOUT16-1开关量输出口5字符串"
            Define.GetName(index + 61) = "DOUT16-1开关量输出口6字符串"
            Define.GetName(index + 62) = "DOUT16-1开关量输出口7字符串"
            Define.GetName(index + 63) = "DOUT16-1开关量输出口8字符串"
            Define.GetName(index + 64) = "DOUT16-1开关量输出口9字符串"
            Define.GetName(index + 65) = "DOUT16-1开关量输出口10字符串"
            Define.GetName(index + 66) = "DOUT16-1开关量输出口11字符串"
            Define.GetName(index + 67) = "DOUT16-1开关量输出口12字符串"
            Define.GetName(index + 68) = "DOUT16-1开关量输出口13字符串"
            Define.GetName(index + 69) = "DOUT16-1开关量输出口14字符串"
            Define.GetName(index + 70) = "DOUT16-1开关量输出口15字符串"
            Define.GetName(index + 71) = "DOUT16-1开关量输出口16字符串"

            ' AIN16-1 sensor k's label is at 5508 + k, giving 5509..5524.
            Define.GetName(index + 72) = "AIN16-1传感器1字符串"
            Define.GetName(index + 73) = "AIN16-1传感器2字符串"
            Define.GetName(index + 74) = "AIN16-1传感器3字符串"
            Define.GetName(index + 75) = "AIN16-1传感器4字符串"
            Define.GetName(index + 76) = "AIN16-1传感器5字符串"
            Define.GetName(index + 77) = "AIN16-1传感器6字符串"
            Define.GetName(index + 78) = "AIN16-1传感器7字符串"
            Define.GetName(index + 79) = "AIN16-1传感器8字符串"
            Define.GetName(index + 80) = "AIN16-1传感器9字符串"
            Define.GetName(index + 81) = "AIN16-1传感器10字符串"
            Define.GetName(index + 82) = "AIN16-1传感器11字符串"
            Define.GetName(index + 83) = "AIN16-1传感器12字符串"
            Define.GetName(index + 84) = "AIN16-1传感器13字符串"
            Define.GetName(index + 85) = "AIN16-1传感器14字符串"
            Define.GetName(index + 86) = "AIN16-1传感器15字符串"
            Define.GetName(index + 87) = "AIN16-1传感器16字符串"

            ' Sensor k's label is at 5524 + k, giving 5525..5540.
            Define.GetName(index + 88) = "AIN16-M02传感器1字符串"
            Define.GetName(index + 89) = "AIN16-M02传感器2字符串"
            Define.GetName(index + 90) = "AIN16-M02传感器3字符串"
            Define.GetName(index + 91) = "AIN16-M02传感器4字符串"
            Define.GetName(index + 92) = "AIN16-M02传感器5字符串"
            Define.GetName(index + 93) = "AIN16-M02传感器6字符串"
            Define.GetName(index + 94) = "AIN16-M02传感器7字符串"
            Define.GetName(index + 95) = "AIN16-M02传感器8字符串"
            Define.GetName(index + 96) = "AIN16-M02传感器9字符串"
            Define.GetName(index + 97) = "AIN16-M02传感器10字符串"
            Define.GetName(index + 98) = "AIN16-M02传感器11字符串"
            Define.GetName(index + 99) = "AIN16-M02传感器12字符串"
            Define.GetName(index + 100) = "AIN16-M02传感器13字符串"
            Define.GetName(index + 101) = "AIN16-M02传感器14字符串"
            Define.GetName(index + 102) = "AIN16-M02传感器15字符串"
            Define.GetName(index + 103) = "AIN16-M02传感器16字符串"

            ' DIN16-2 input k's label is at 5540 + k, giving 5541..5556.
            Define.GetName(index + 104) = "DIN16-2开关量输入口1字符串"
            Define.GetName(index + 105) = "DIN16-2开关量输入口2字符串"
            Define.GetName(index + 106) = "DIN16-2开关量输入口3字符串"
            Define.GetName(index + 107) = "DIN16-2开关量输入口4字符串"
            Define.GetName(index + 108) = "DIN16-2开关量输入口5字符串"
            Define.GetName(index + 109) = "DIN16-2开关量输入口6字符串"
            Define.GetName(index + 110) = "DIN16-2开关量输入口7字符串"
            Define.GetName(index + 111) = "DIN16-2开关量输入口8字符串"
            Define.GetName(index + 112) = "DIN16-2开关量输入口9字符串"
            Define.GetName(index + 113) = "DIN16-2开关量输入口10字符串"
            Define.GetName(index + 114) = "DIN16-2开关量输入口11字符串"
            Define.GetName(index + 115) = "DIN16-2开关量输入口12字符串"
            Define.GetName(index + 116) = "DIN16-2开关量输入口13字符串"
            Define.GetName(index + 117) = "DIN16-2开关量输入口14字符串"
            Define.GetName(index + 118) = "DIN16-2开关量输入口15字符串"
            Define.GetName(index + 119) = "DIN16-2开关量输入口16字符串"

            ' DOUT16-2 output k's label is at 5556 + k, giving 5557..5572.
            Define.GetName(index + 120) = "DOUT16-2开关量输出口1字符串"
            Define.GetName(index + 121) = "DOUT16-2开关量输出口2字符串"
            Define.GetName(index + 122) = "DOUT16-2开关量输出口3字符串"
            Define.GetName(index + 123) = "DOUT16-2开关量输出口4字符串"
            Define.GetName(index + 124) = "DOUT16-2开关量输出口5字符串"
            Define.GetName(index + 125) = "DOUT16-2开关量输出口6字符串"
            Define.GetName(index + 126) = "DOUT16-2开关量输出口7字符串"
            Define.GetName(index + 127) = "DOUT16-2开关量输出口8字符串"
            Define.GetName(index + 128) = "DOUT16-2开关量输出口9字符串"
            Define.GetName(index + 129) = "DOUT16-2开关量输出口10字符串"
            Define.GetName(index + 130) = "DOUT16-2开关量输出口11字符串"
            Define.GetName(index + 131) = "DOUT16-2开关量输出口12字符串"
            Define.GetName(index + 132) = "DOUT16-2开关量输出口13字符串"
            Define.GetName(index + 133) = "DOUT16-2开关量输出口14字符串"
            Define.GetName(index + 134) = "DOUT16-2开关量输出口15字符串"
            Define.GetName(index + 135) = "DOUT16-2开关量输出口16字符串"

            ' AIN16-2 sensor k's label is at 5572 + k, giving 5573..5588.
            Define.GetName(index + 136) = "AIN16-2传感器1字符串"
            Define.GetName(index + 137) = "AIN16-2传感器2字符串"
            Define.GetName(index + 138) = "AIN16-2传感器3字符串"
            Define.GetName(index + 139) = "AIN16-2传感器4字符串"
            Define.GetName(index + 140) = "AIN16-2传感器5字符串"
            Define.GetName(index + 141) = "AIN16-2传感器6字符串"
            Define.GetName(index + 142) = "AIN16-2传感器7字符串"
            Define.GetName(index + 143) = "AIN16-2传感器8字符串"
            Define.GetName(index + 144) = "AIN16-2传感器9字符串"
            Define.GetName(index + 145) = "AIN16-2传感器10字符串"
            Define.GetName(index + 146) = "AIN16-2传感器11字符串"
            Define.GetName(index + 147) = "AIN16-2传感器12字符串"
            Define.GetName(index + 148) = "AIN16-2传感器13字符串"
            Define.GetName(index + 149) = "AIN16-2传感器14字符串"
            Define.GetName(index + 150) = "AIN16-2传感器15字符串"
            Define.GetName(index + 151) = "AIN16-2传感器16字符串"

            ' Light k's label is at 5588 + k, giving 5589..5604. This block has no LA16-1 label
            ' group; LA16-2 follows AIN16-2 directly.
            Define.GetName(index + 152) = "LA16-2灯输出1字符串"
            Define.GetName(index + 153) = "LA16-2灯输出2字符串"
            Define.GetName(index + 154) = "LA16-2灯输出3字符串"
            Define.GetName(index + 155) = "LA16-2灯输出4字符串"
            Define.GetName(index + 156) = "LA16-2灯输出5字符串"
            Define.GetName(index + 157) = "LA16-2灯输出6字符串"
            Define.GetName(index + 158) = "LA16-2灯输出7字符串"
            Define.GetName(index + 159) = "LA16-2灯输出8字符串"
            Define.GetName(index + 160) = "LA16-2灯输出9字符串"
            Define.GetName(index + 161) = "LA16-2灯输出10字符串"
            Define.GetName(index + 162) = "LA16-2灯输出11字符串"
            Define.GetName(index + 163) = "LA16-2灯输出12字符串"
            Define.GetName(index + 164) = "LA16-2灯输出13字符串"
            Define.GetName(index + 165) = "LA16-2灯输出14字符串"
            Define.GetName(index + 166) = "LA16-2灯输出15字符串"
            Define.GetName(index + 167) = "LA16-2灯输出16字符串"

            ' The five RPU560 input labels end at offset 172, so the next group starts at 0xAD =
            ' 173.
            Define.GetName(index + 168) = "RPU560开关量输入口1字符串"
            ' RPU560 input k's label is at 5604 + k, so input 5 is at 5609.
            Define.GetName(index + 169) = "RPU560开关量输入口2字符串"
            Define.GetName(index + 170) = "RPU560开关量输入口3字符串"
            Define.GetName(index + 171) = "RPU560开关量输入口4字符串"
            Define.GetName(index + 172) = "RPU560开关量输入口5字符串"

            ' Four interleaved 16-slot groups start at 0xAD = 173, 0xBD = 189, 0xCD = 205 and 0xDD
            ' = 221. This loop fills offsets 173..236 (slots 5610..5673).
            For i = 0 To 15
                ' Each pass writes one slot in each of the four groups. For i = 0 those are 5610,
                ' 5626, 5642 and 5658; for i = 15 they are 5625, 5641, 5657 and 5673. The four
                ' bases are 16 apart, so the groups fill disjoint ranges.
                Define.GetName(index + &HAD + i) = "AIN16_C-1传感器" & i + 1 & "字符串"
                Define.GetName(index + &HBD + i) = "AIN16_PT-1传感器" & i + 1 & "字符串"
                Define.GetName(index + &HCD + i) = "AIN16_C-2传感器" & i + 1 & "字符串"
                Define.GetName(index + &HDD + i) = "AIN16_PT-2传感器" & i + 1 & "字符串"
            Next

            ' Each AIN16_M01 module gets a 12-slot label group, at 0xED = 237 and 0xF9 = 249.
            ' Slots 0..8 of a group are sensor labels; slots 9..11 are the speed labels written by
            ' the next loop.
            For i = 0 To 8
                ' With i = 0 the two writes are 5674 and 5686. The groups span 5674..5685 and
                ' 5686..5697.
                Define.GetName(index + &HED + i) = "AIN16_M01-1传感器" & i + 1 & "字符串"
                Define.GetName(index + &HF9 + i) = "AIN16_M01-2传感器" & i + 1 & "字符串"
            Next

            ' i continues from 9 so the offset carries on inside the same 12-slot group. Meanwhile
            ' i − 9 + 1 numbers the speeds 1..3: offset 237 + 9 = 246 holds "转速1".
            For i = 9 To 11
                ' With i = 9 the writes are 5683 and 5695, and with i = 11 they are 5685 and 5697,
                ' the last slot of each group.
                Define.GetName(index + &HED + i) = "AIN16_M01-1转速" & i - 9 + 1 & "字符串"
                Define.GetName(index + &HF9 + i) = "AIN16_M01-2转速" & i - 9 + 1 & "字符串"
            Next

            ' 0x105 = 261 and 0x109 = 265, four slots each. The groups end at offset 268, just
            ' before sensors 9 and 10.
            For i = 0 To 3
                ' With i = 0 the writes are 5698 and 5702; with i = 3 they are 5701 and 5705.
                ' These labels number the speeds 1 to 4.
                Define.GetName(index + &H105 + i) = "AIN16_C-1转速" & i + 1 & "字符串"
                Define.GetName(index + &H109 + i) = "AIN16_C-2转速" & i + 1 & "字符串"

            Next
            ' Offsets 269 and 270 (slots 5706 and 5707) are the last slots this method writes.
            Define.GetName(index + 269) = "EVRILIN传感器9字符串"
            ' Slot 5707. Sensor 9's label is at 5706.
            Define.GetName(index + 270) = "EVRILIN传感器10字符串"

            ' 0x127B = 4731, the slot right after the last AIN8 record. The 500 entries fill
            ' 4731..5230. Unlike most groups, numbering starts at 0 (CStr(i)).
            For i = 0 To 499
                ' The numbers run from 0, so slot 4731 is "用户自定义协议0" and slot 5230 is
                ' "用户自定义协议499". The block ends one slot before the combined-output base at 5231.
                Define.GetName(&H127B + i) = "用户自定义协议" & CStr(i)
            Next

            ' 0x146F = 5231, directly after the custom protocol entries. The stride is 35, but
            ' only the first slot of each record is named: 5231, 5266, 5301 and 5336. The records
            ' end at 5370, and numbering starts at 0.
            For i = 0 To 3
                ' With i = 2 the write is 5301, named "自定义组合输出2". Slots between these record
                ' starts, such as 5232..5265, stay unset, and so do 5371..5407 before the enum
                ' names.
                Define.GetName(&H146F + i * 35) = "自定义组合输出" & i
            Next


        ElseIf Define.InitValue(1) = 1 Then

            ' English names go into the same slots as the Chinese ones and use the same index
            ' steps. The two branches must keep matching offsets, or a slot would name a different
            ' parameter in each language.
            Define.GetName(index + 0) = "Start Delay(s)"
            ' This branch runs only when the Chinese one did not, so index is still 0 and offsets
            ' 0..14 are absolute slots, as before.
            Define.GetName(index + 1) = "Return Delay(s)"
            Define.GetName(index + 2) = "Pre-heating Delay(s)"
            Define.GetName(index + 3) = "Crank Time(s)"
            Define.GetName(index + 4) = "Crank Reset Time(s)"
            Define.GetName(index + 5) = "Safe Time(s)"
            Define.GetName(index + 6) = "Start Idle Time(s)"
            Define.GetName(index + 7) = "Warm Up Time(s)"
            Define.GetName(index + 8) = "Cool Time(s)"
            Define.GetName(index + 9) = "Stop Idle Time(s)"
            Define.GetName(index + 10) = "ETS Hold Time(s)"
            Define.GetName(index + 11) = "Wait Stop Time(s)"
            Define.GetName(index + 12) = "Close Time(s)"
            Define.GetName(index + 13) = "Open Time(s)"
            ' Slot 14, the last timing name.
            Define.GetName(index + 14) = "Transit Check Time(s)"

            ' The same step of 16, so slot 15 again stays unset and the engine block starts at 16.
            index += 16

            ' Engine names again map to 16 plus the offset. Flywheel Teeth is slot 19 and the
            ' rated speed slot 20.
            Define.GetName(index + 0) = "ECU Enable"
            Define.GetName(index + 1) = "Engine Type"
            Define.GetName(index + 2) = "SPN Warn Version"
            Define.GetName(index + 3) = "Flywheel Teeth"
            Define.GetName(index + 4) = "Engine Rated Speed(r/min)"
            Define.GetName(index + 5) = "Load Speed(%)"
            Define.GetName(index + 6) = "Load Oil Pressure(kPa)"
            ' Slot 23. Offsets 7..11 (slots 23..27) hold the crank-success settings, as in the
            ' Chinese branch.
            Define.GetName(index + 7) = "Crank Num"
            Define.GetName(index + 8) = "Disconnect Condition"
            Define.GetName(index + 9) = "Disconnect Speed(%)"
            Define.GetName(index + 10) = "Disconnect Oil Pressure"
            Define.GetName(index + 11) = "Disconnect Oil Pressure Sensor"
            ' Slots 28..31 hold the underspeed group and 32..35 the overspeed group, the same
            ' slots as the Chinese texts.
            Define.GetName(index + 12) = "Under Speed Shutdown SetVal(%)"
            Define.GetName(index + 13) = "Under Speed Shutdown Delay(s)"
            Define.GetName(index + 14) = "Under Speed Warn SetVal(%)"
            Define.GetName(index + 15) = "Under Speed Warn Return(%)"
            Define.GetName(index + 16) = "Over Speed Shutdown SetVal(%)"
            Define.GetName(index + 17) = "Over Speed Shutdown Delay(s)"
            Define.GetName(index + 18) = "Over Speed Warn SetVal(%)"
            Define.GetName(index + 19) = "Over Speed Warn Return(%)"
            ' Slots 36 and 37 hold the speed-loss delay and action, and slot 38 the charge-failure
            ' threshold.
            Define.GetName(index + 20) = "Lost Speed(s)"
            Define.GetName(index + 21) = "Lost Speed Act"
            Define.GetName(index + 22) = "Charge Fail SetVal(%)"
            ' Slots 39..45 hold the supply-voltage group. The RPU560 block repeats these texts at
            ' 2481..2487.
            Define.GetName(index + 23) = "Battery Rated Voltage(V)"
            Define.GetName(index + 24) = "Main Battery Over Voltage Warn SetVal(%)"
            Define.GetName(index + 25) = "Standby Battery Over Voltage Warn SetVal(%)"
            Define.GetName(index + 26) = "Main Battery Under Voltage Warn SetVal(%)"
            Define.GetName(index + 27) = "Standby Battery Under Voltage Warn SetVal(%)"
            Define.GetName(index + 28) = "Standby Battery Used Voltage(%)"
            Define.GetName(index + 29) = "Main Battery Used Voltage(%)"
            ' Slot 46. The relay speed limits follow at 47 and 48.
            Define.GetName(index + 30) = "Speed control mode"
            Define.GetName(index + 31) = "relay control speed upper limit setval(%)"
            Define.GetName(index + 32) = "relay control speed lower limit setval(%)"

            ' Slots 49..52 hold ECU stop and the GOV settings.
            Define.GetName(index + 33) = "ECU Stop Enable"
            Define.GetName(index + 34) = "GOV Center Voltage(V)"
            Define.GetName(index + 35) = "GOV Range Voltage(V)"
            Define.GetName(index + 36) = "GOV Reverse"
            '增加水温加热器，燃油泵控制，预润滑
            Define.GetName(index + 37) = "Temperature heat work setval(°C)"
            ' Slot 54. The temperature sensor follows at 55.
            Define.GetName(index + 38) = "Temperature heat rest setval(°C)"
            Define.GetName(index + 39) = "Temperature Sensor"
            ' Slots 56 and 57.
            Define.GetName(index + 40) = "Fuel contorl work setval(%)"
            Define.GetName(index + 41) = "Fuel contorl rest setval(%)"

            ' Slots 58..62 hold the pre-lubrication and oil pressure difference settings.
            Define.GetName(index + 42) = "Pre-lubricate enable"
            Define.GetName(index + 43) = "Pre-lubricate cycle time(min)"
            Define.GetName(index + 44) = "Pre-lubricate output time(s)"
            Define.GetName(index + 45) = "Oil Press Diffence Big SetVal(kPa)"
            Define.GetName(index + 46) = "Oil Press Diffence Big Delay(s)"

            ' As in the Chinese branch, offsets 47 and 48 are passed over, so this name is at slot
            ' 65.
            Define.GetName(index + 49) = "Adjust Speed Rate)"
            ' Slots 66 and 67.
            Define.GetName(index + 50) = "Safety Protection Speed(%)"
            Define.GetName(index + 51) = "Safety Protection Delay(s)"
            ' Slots 68 and 69. Offsets 54 and 55 (slots 70 and 71) are passed over next.
            Define.GetName(index + 52) = "Normal Run Output Speed(%)"
            Define.GetName(index + 53) = "Normal Run Disconnect Speed(%)"

            ' Slot 72. The blind start and drop speed names follow at 73 and 74.
            Define.GetName(index + 56) = "Speed Breakage"
            Define.GetName(index + 57) = "Blind Start(s)"
            Define.GetName(index + 58) = "Drop Speed(r/min)"

            ' Offset 73 is slot 89, the same slot as the Chinese pre-lubrication pressure.
            Define.GetName(index + 73) = "Iubricate Press"

            ' Same step as the Chinese branch: 16 + 77 = 93.
            index += &H4D                           '0x4D 77 
            ' Module settings again start at slot 93, with the slave ID.
            Define.GetName(index + 0) = "Slave ID"
            Define.GetName(index + 1) = "Language"
            Define.GetName(index + 2) = "Password"
            Define.GetName(index + 3) = "Power On Mode"
            ' Slot 97. The Chinese branch writes its own text for offset 4 into this same slot.
            Define.GetName(index + 4) = "Remote CAN Baud Rate(kbps)"
            Define.GetName(index + 5) = "Com Baud Rate(bps)"

            ' Slot 99, the first enable flag.
            Define.GetName(index + 6) = "RPU560 Module Enable"
            Define.GetName(index + 7) = "DOUT16-1 Module Enable"
            Define.GetName(index + 8) = "DOUT16-2 Module Enable"
            Define.GetName(index + 9) = "DIN16-1 Module Enable"
            Define.GetName(index + 10) = "DIN16-2 Module Enable"
            Define.GetName(index + 11) = "AIN16-1 Module Enable"
            Define.GetName(index + 12) = "AIN16-2 Module Enable"
            Define.GetName(index + 13) = "LA16-1 Module Enable"
            Define.GetName(index + 14) = "LA16-2 Module Enable"
            ' Slot 108 is again a baud rate among the enable flags.
            Define.GetName(index + 15) = "Ext_Modue Baud Rate(kbps)"
            Define.GetName(index + 16) = "AIN16_C-1 Module Enable"
            Define.GetName(index + 17) = "AIN16_C-2 Module Enable"
            Define.GetName(index + 18) = "AIN16_PT-1 Module Enable"
            Define.GetName(index + 19) = "AIN16_PT-2 Module Enable"
            ' As in the Chinese branch, only EVRILINS gets AIN24 names; every other model gets
            ' AIN16_K names in these two slots.
            If Define.InitValue(0) = "EVRILINS" Then
                ' Slots 113 and 114, chosen by the same model test as the Chinese branch.
                Define.GetName(index + 20) = "AIN24_1 Module Enable"
                Define.GetName(index + 21) = "AIN24_2 Module Enable"
            Else
                Define.GetName(index + 20) = "AIN16_K-1 Module Enable"
                Define.GetName(index + 21) = "AIN16_K-2 Module Enable"
            End If
            ' Slots 115 and 116. AIN8 follows at 117.
            Define.GetName(index + 22) = "AIN16_M01-1 Module Enable"
            Define.GetName(index + 23) = "AIN16_M01-2 Module Enable"
            Define.GetName(index + 24) = "AIN8 Module Enable"
            Define.GetName(index + 25) = "HMP300 Module Enable"
            Define.GetName(index + 26) = "TALDAVEX9800RM Enable"
            ' Slot 120. Maintenance enable and time follow at 121 and 122.
            Define.GetName(index + 27) = "CAN Module ID"
            Define.GetName(index + 28) = "Maintenance Enable"
            Define.GetName(index + 29) = "Maintenance Time"
            Define.GetName(index + 30) = "Self Check Mode"
            Define.GetName(index + 31) = "Stop Bits"
            Define.GetName(index + 32) = "Remote Reset Enable"
            ' Slot 126, the last module setting.
            Define.GetName(index + 33) = "AIN16_M02 Module Enable"

            ' 93 + 40 = 133, which matches the Chinese programmable-sensor base.
            index += 40
            For i = 1 To 10
                ' Record i starts at 133 + 35 × (i − 1). The spaces around i give, for example,
                ' "Config sensor 1 type".
                Define.GetName(index + 0) = "Config sensor " & i & " type"
                Define.GetName(index + 1) = "Config sensor " & i & " curve type"
                Define.GetName(index + 2) = "Config sensor " & i & " warn speed(%)"
                Define.GetName(index + 3) = "Config sensor " & i & " range"
                Define.GetName(index + 4) = "Config sensor " & i & " open circuit act"
                Define.GetName(index + 5) = "Config sensor " & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = "Config sensor " & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = "Config sensor " & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = "Config sensor " & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = "Config sensor " & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = "Config sensor " & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = "Config sensor " & i & " upper limit warn enable"
                Define.GetName(index + 12) = "Config sensor " & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = "Config sensor " & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = "Config sensor " & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = "Config sensor " & i & " lower limit warn enable"
                Define.GetName(index + 16) = "Config sensor " & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = "Config sensor " & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = "Config sensor " & i & " lower limit warn delay(s)"
                ' X point n at offset 18 + n and Y point n at offset 26 + n, matching the Chinese
                ' record.
                Define.GetName(index + 19) = "Config sensor " & i & " X1 resistance"
                Define.GetName(index + 20) = "Config sensor " & i & " X2 resistance"
                Define.GetName(index + 21) = "Config sensor " & i & " X3 resistance"
                Define.GetName(index + 22) = "Config sensor " & i & " X4 resistance"
                Define.GetName(index + 23) = "Config sensor " & i & " X5 resistance"
                Define.GetName(index + 24) = "Config sensor " & i & " X6 resistance"
                Define.GetName(index + 25) = "Config sensor " & i & " X7 resistance"
                Define.GetName(index + 26) = "Config sensor " & i & " X8 resistance"
                Define.GetName(index + 27) = "Config sensor " & i & " Y1 resistance"
                Define.GetName(index + 28) = "Config sensor " & i & " Y2 resistance"
                Define.GetName(index + 29) = "Config sensor " & i & " Y3 resistance"
                Define.GetName(index + 30) = "Config sensor " & i & " Y4 resistance"
                Define.GetName(index + 31) = "Config sensor " & i & " Y5 resistance"
                Define.GetName(index + 32) = "Config sensor " & i & " Y6 resistance"
                Define.GetName(index + 33) = "Config sensor " & i & " Y7 resistance"
                Define.GetName(index + 34) = "Config sensor " & i & " Y8 resistance"
                ' After ten records, index is 483.
                index += 35
            Next

            ' 483..590, as in the Chinese branch.
            For i = 1 To 18
                ' Input i starts at 483 + 6 × (i − 1).
                Define.GetName(index + 0) = "Input " & i & " Settings"
                Define.GetName(index + 1) = "Input " & i & " valid type"
                Define.GetName(index + 2) = "Input " & i & " valid range"
                Define.GetName(index + 3) = "Input " & i & " valid act"
                Define.GetName(index + 4) = "Input " & i & " input delay(s)"
                Define.GetName(index + 5) = "Input " & i & " Open Check"
                ' After 18 inputs, index is 591.
                index += 6
            Next

            ' 591..688.
            For i = 1 To 14
                ' Output i starts at 591 + 7 × (i − 1).
                Define.GetName(index + 0) = "Output " & i & " Settings"
                Define.GetName(index + 1) = "Output " & i & " valid type"
                Define.GetName(index + 2) = "Output " & i & " Key Of Output"
                Define.GetName(index + 3) = "Output " & i & " valid time"
                Define.GetName(index + 4) = "Output " & i & " Delay output(s)"
                Define.GetName(index + 5) = "Output " & i & " output time(s)"
                Define.GetName(index + 6) = "Output " & i & " Open Check"
                ' After 14 outputs, index is 689.
                index += 7
            Next

            ' 689..1248.
            For i = 1 To 16
                ' Record i starts at 689 + 35 × (i − 1).
                Define.GetName(index + 0) = "AIN16-1 sensor " & i & " type"
                Define.GetName(index + 1) = "AIN16-1 sensor " & i & " curve type"
                Define.GetName(index + 2) = "AIN16-1 sensor " & i & " warn speed(%)"
                Define.GetName(index + 3) = "AIN16-1 sensor " & i & " range"
                Define.GetName(index + 4) = "AIN16-1 sensor " & i & " open circuit act"
                Define.GetName(index + 5) = "AIN16-1 sensor " & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = "AIN16-1 sensor " & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = "AIN16-1 sensor " & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = "AIN16-1 sensor " & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = "AIN16-1 sensor " & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = "AIN16-1 sensor " & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = "AIN16-1 sensor " & i & " upper limit warn enable"
                Define.GetName(index + 12) = "AIN16-1 sensor " & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = "AIN16-1 sensor " & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = "AIN16-1 sensor " & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = "AIN16-1 sensor " & i & " lower limit warn enable"
                Define.GetName(index + 16) = "AIN16-1 sensor " & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = "AIN16-1 sensor " & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = "AIN16-1 sensor " & i & " lower limit warn delay(s)"
                Define.GetName(index + 19) = "AIN16-1 sensor " & i & " X1 resistance"
                Define.GetName(index + 20) = "AIN16-1 sensor " & i & " X2 resistance"
                Define.GetName(index + 21) = "AIN16-1 sensor " & i & " X3 resistance"
                Define.GetName(index + 22) = "AIN16-1 sensor " & i & " X4 resistance"
                Define.GetName(index + 23) = "AIN16-1 sensor " & i & " X5 resistance"
                Define.GetName(index + 24) = "AIN16-1 sensor " & i & " X6 resistance"
                Define.GetName(index + 25) = "AIN16-1 sensor " & i & " X7 resistance"
                Define.GetName(index + 26) = "AIN16-1 sensor " & i & " X8 resistance"
                Define.GetName(index + 27) = "AIN16-1 sensor " & i & " Y1 resistance"
                Define.GetName(index + 28) = "AIN16-1 sensor " & i & " Y2 resistance"
                Define.GetName(index + 29) = "AIN16-1 sensor " & i & " Y3 resistance"
                Define.GetName(index + 30) = "AIN16-1 sensor " & i & " Y4 resistance"
                Define.GetName(index + 31) = "AIN16-1 sensor " & i & " Y5 resistance"
                Define.GetName(index + 32) = "AIN16-1 sensor " & i & " Y6 resistance"
                Define.GetName(index + 33) = "AIN16-1 sensor " & i & " Y7 resistance"
                Define.GetName(index + 34) = "AIN16-1 sensor " & i & " Y8 resistance"

                ' After 16 records, index is 1249.
                index += 35
            Next

            ' 1249..1344.
            For i = 1 To 16
                ' Input i starts at 1249 + 6 × (i − 1).
                Define.GetName(index + 0) = "DIN16-1 Input " & i & " Settings"
                Define.GetName(index + 1) = "DIN16-1 Input " & i & " valid type"
                Define.GetName(index + 2) = "DIN16-1 Input " & i & " valid range"
                Define.GetName(index + 3) = "DIN16-1 Input " & i & " valid act"
                Define.GetName(index + 4) = "DIN16-1 Input " & i & " input delay(s)"
                Define.GetName(index + 5) = "DIN16-1 Input " & i & " Open Check"

                ' After 16 inputs, index is 1345.
                index += 6
            Next

            ' 1345..1456.
            For i = 1 To 16
                ' Output i starts at 1345 + 7 × (i − 1).
                Define.GetName(index + 0) = "DOUT16-1 Output " & i & " Settings"
                Define.GetName(index + 1) = "DOUT16-1 Output " & i & " valid type"
                Define.GetName(index + 2) = "DOUT16-1 Output " & i & " Key Of Output"
                Define.GetName(index + 3) = "DOUT16-1 Output " & i & " valid time"
                Define.GetName(index + 4) = "DOUT16-1 Output " & i & " Delay output(s)"
                Define.GetName(index + 5) = "DOUT16-1 Output " & i & " output time(s)"
                Define.GetName(index + 6) = "DOUT16-1 Output " & i & " Open Check"

                ' After 16 outputs, index is 1457.
                index += 7
            Next

            ' 1457..1568.
            For i = 1 To 16
                ' Light i starts at 1457 + 7 × (i − 1). Offset 6 holds the color.
                Define.GetName(index + 0) = "LA16-1 LED " & i & " Settings"
                Define.GetName(index + 1) = "LA16-1 LED " & i & " valid type"
                Define.GetName(index + 2) = "LA16-1 LED " & i & " Key Of Output"
                Define.GetName(index + 3) = "LA16-1 LED " & i & " valid time"
                Define.GetName(index + 4) = "LA16-1 LED " & i & " Delay output(s)"
                Define.GetName(index + 5) = "LA16-1 LED " & i & " output time(s)"
                Define.GetName(index + 6) = "LA16-1 LED " & i & " Color"

                ' After 16 lights, index is 1569.
                index += 7
            Next

            ' 1569..2128.
            For i = 1 To 16
                ' Record i starts at 1569 + 35 × (i − 1).
                Define.GetName(index + 0) = "AIN16-2 sensor " & i & " type"
                Define.GetName(index + 1) = "AIN16-2 sensor " & i & " curve type"
                Define.GetName(index + 2) = "AIN16-2 sensor " & i & " warn speed(%)"
                Define.GetName(index + 3) = "AIN16-2 sensor " & i & " range"
                Define.GetName(index + 4) = "AIN16-2 sensor " & i & " open circuit act"
                Define.GetName(index + 5) = "AIN16-2 sensor " & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = "AIN16-2 sensor " & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = "AIN16-2 sensor " & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = "AIN16-2 sensor " & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = "AIN16-2 sensor " & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = "AIN16-2 sensor " & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = "AIN16-2 sensor " & i & " upper limit warn enable"
                Define.GetName(index + 12) = "AIN16-2 sensor " & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = "AIN16-2 sensor " & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = "AIN16-2 sensor " & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = "AIN16-2 sensor " & i & " lower limit warn enable"
                Define.GetName(index + 16) = "AIN16-2 sensor " & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = "AIN16-2 sensor " & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = "AIN16-2 sensor " & i & " lower limit warn delay(s)"
                Define.GetName(index + 19) = "AIN16-2 sensor " & i & " X1 resistance"
                Define.GetName(index + 20) = "AIN16-2 sensor " & i & " X2 resistance"
                Define.GetName(index + 21) = "AIN16-2 sensor " & i & " X3 resistance"
                Define.GetName(index + 22) = "AIN16-2 sensor " & i & " X4 resistance"
                Define.GetName(index + 23) = "AIN16-2 sensor " & i & " X5 resistance"
                Define.GetName(index + 24) = "AIN16-2 sensor " & i & " X6 resistance"
                Define.GetName(index + 25) = "AIN16-2 sensor " & i & " X7 resistance"
                Define.GetName(index + 26) = "AIN16-2 sensor " & i & " X8 resistance"
                Define.GetName(index + 27) = "AIN16-2 sensor " & i & " Y1 resistance"
                Define.GetName(index + 28) = "AIN16-2 sensor " & i & " Y2 resistance"
                Define.GetName(index + 29) = "AIN16-2 sensor " & i & " Y3 resistance"
                Define.GetName(index + 30) = "AIN16-2 sensor " & i & " Y4 resistance"
                Define.GetName(index + 31) = "AIN16-2 sensor " & i & " Y5 resistance"
                Define.GetName(index + 32) = "AIN16-2 sensor " & i & " Y6 resistance"
                Define.GetName(index + 33) = "AIN16-2 sensor " & i & " Y7 resistance"
                Define.GetName(index + 34) = "AIN16-2 sensor " & i & " Y8 resistance"

                ' After 16 records, index is 2129.
                index += 35
            Next

            ' 2129..2224.
            For i = 1 To 16
                ' Input i starts at 2129 + 6 × (i − 1).
                Define.GetName(index + 0) = "DIN16-2 Input " & i & " Settings"
                Define.GetName(index + 1) = "DIN16-2 Input " & i & " valid type"
                Define.GetName(index + 2) = "DIN16-2 Input " & i & " valid range"
                Define.GetName(index + 3) = "DIN16-2 Input " & i & " valid act"
                Define.GetName(index + 4) = "DIN16-2 Input " & i & " input delay(s)"
                Define.GetName(index + 5) = "DIN16-2 Input " & i & " Open Check"

                ' After 16 inputs, index is 2225.
                index += 6
            Next

            ' 2225..2336.
            For i = 1 To 16
                ' Output i starts at 2225 + 7 × (i − 1).
                Define.GetName(index + 0) = "DOUT16-2 Output " & i & " Settings"
                Define.GetName(index + 1) = "DOUT16-2 Output " & i & " valid type"
                Define.GetName(index + 2) = "DOUT16-2 Output " & i & " Key Of Output"
                Define.GetName(index + 3) = "DOUT16-2 Output " & i & " valid time"
                Define.GetName(index + 4) = "DOUT16-2 Output " & i & " Delay output(s)"
                Define.GetName(index + 5) = "DOUT16-2 Output " & i & " output time(s)"
                Define.GetName(index + 6) = "DOUT16-2 Output " & i & " Open Check"

                ' After 16 outputs, index is 2337.
                index += 7
            Next
            ' 2337..2448.
            For i = 1 To 16
                ' Light i starts at 2337 + 7 × (i − 1).
                Define.GetName(index + 0) = "LA16-2 LED " & i & " Settings"
                Define.GetName(index + 1) = "LA16-2 LED " & i & " valid type"
                Define.GetName(index + 2) = "LA16-2 LED " & i & " Key Of Output"
                Define.GetName(index + 3) = "LA16-2 LED " & i & " valid time"
                Define.GetName(index + 4) = "LA16-2 LED " & i & " Delay output(s)"
                Define.GetName(index + 5) = "LA16-2 LED " & i & " output time(s)"
                Define.GetName(index + 6) = "LA16-2 LED " & i & " Color"

                ' After 16 lights, index is 2449.
                index += 7
            Next

            ' 2449..2468. The step back by 0x14 below depends on these 20 slots.
            For i = 1 To 5
                ' No space separates "Input" and the number, so input 1 reads "RPU560 Input1
                ' Settings". Input i starts at 2449 + 4 × (i − 1).
                Define.GetName(index + 0) = "RPU560 Input" & i & " Settings"
                Define.GetName(index + 1) = "RPU560 Input" & i & " valid type"
                Define.GetName(index + 2) = "RPU560 Input" & i & " input delay(s)"
                Define.GetName(index + 3) = "RPU560 Input" & i & " Open Check"

                ' After five inputs, index is 2469, and the next step subtracts 20 from it.
                index += 4
            Next

            ' This is the same re-basing as in the Chinese branch: index becomes 2449, so the hex
            ' offsets are RPU560-relative.
            index = index - &H14
            ' Slot 2469. Output 1's active type follows at 2470.
            Define.GetName(index + &H14) = "RPU560 Output 1 Settings"
            Define.GetName(index + &H15) = "RPU560 Output 1 valid type"
            ' Slot 2471, the same text as engine slot 19.
            Define.GetName(index + &H16) = "Flywheel Teeth"
            Define.GetName(index + &H17) = "Engine Rated Speed(r/min)"
            ' Slot 2473.
            Define.GetName(index + &H18) = "Fuel Output Speed(%)"
            ' Slots 2474..2476. Input 4's warn speed is at 0x2C (2493).
            Define.GetName(index + &H19) = "Input 1 warn speed(%)"
            Define.GetName(index + &H1A) = "Input 2 warn speed(%)"
            Define.GetName(index + &H1B) = "Input 3 warn speed(%)"
            ' Slots 2477..2480, the same overspeed texts as engine slots 32..35.
            Define.GetName(index + &H1C) = "Over Speed Shutdown SetVal(%)"
            Define.GetName(index + &H1D) = "Over Speed Shutdown Delay(s)"
            Define.GetName(index + &H1E) = "Over Speed Warn SetVal(%)"
            Define.GetName(index + &H1F) = "Over Speed Warn Return(%)"
            ' Slots 2481..2487, the same supply texts as engine slots 39..45.
            Define.GetName(index + &H20) = "Battery Rated Voltage(V)"
            Define.GetName(index + &H21) = "Main Battery Over Voltage Warn SetVal(%)"
            Define.GetName(index + &H22) = "Standby Battery Over Voltage Warn SetVal(%)"
            Define.GetName(index + &H23) = "Main Battery Under Voltage Warn SetVal(%)"
            Define.GetName(index + &H24) = "Standby Battery Under Voltage Warn SetVal(%)"
            Define.GetName(index + &H25) = "Standby Battery Used Voltage(%)"
            Define.GetName(index + &H26) = "Main Battery Used Voltage(%)"
            ' Slot 2488. The mode select follows at 2489.
            Define.GetName(index + &H27) = "RPU560 Slave ID"
            Define.GetName(index + &H28) = "RPU560 Mode Select"
            ' Slots 2490 and 2491.
            Define.GetName(index + &H29) = "Fuel Open Check"
            Define.GetName(index + &H2A) = "Stop Open Check"
            ' Slot 2492.
            Define.GetName(index + &H2B) = "CAN Baud Rate(Kbps)"
            ' Slot 2493.
            Define.GetName(index + &H2C) = "Input 4 warn speed(%)"
            ' Slot 2494, the last RPU560 slot.
            Define.GetName(index + &H2D) = "RPU Emergency Stop BW Enable"

            ' 2449 + 134 = 2583. That is the AIN16_C-1 base the Chinese branch reaches through
            ' 0x9C3 + 2 × 35 + 14. Here the jump is relative to the re-based index, so it follows
            ' the RPU560 block if that block moves; the Chinese path uses a fixed constant and
            ' does not.
            index += 134
            ' A separate declaration from the Chinese branch's name, since each is scoped to its
            ' own branch block.
            Dim name As String = "AIN16_C-1 sensor "
            For i = 1 To 16
                ' Record i starts at 2583 + 19 × (i − 1). Sensor 16 covers 2868..2886.
                Define.GetName(index + 0) = name & i & " type"
                Define.GetName(index + 1) = name & i & " curve type"
                Define.GetName(index + 2) = name & i & " warn speed(%)"
                Define.GetName(index + 3) = name & i & " range"
                Define.GetName(index + 4) = name & i & " open circuit act"
                Define.GetName(index + 5) = name & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = name & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = name & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = name & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = name & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = name & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = name & i & " upper limit warn enable"
                Define.GetName(index + 12) = name & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = name & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = name & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = name & i & " lower limit warn enable"
                Define.GetName(index + 16) = name & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = name & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = name & i & " lower limit warn delay(s)"
                ' After 16 records, index is 2887.
                index += 19
            Next

            ' The running index here is 2583 + 304 = 2887, the same slots the Chinese branch
            ' writes by number.
            Define.GetName(index + 0) = "AIN16_C-1 speed sensor1 enable"
            ' Slot 2888. Pair k takes 2885 + 2k and 2886 + 2k.
            Define.GetName(index + 1) = "AIN16_C-1 speed sensor1 teeth"
            Define.GetName(index + 2) = "AIN16_C-1 speed sensor2 enable"
            Define.GetName(index + 3) = "AIN16_C-1 speed sensor2 teeth"
            Define.GetName(index + 4) = "AIN16_C-1 speed sensor3 enable"
            Define.GetName(index + 5) = "AIN16_C-1 speed sensor3 teeth"
            ' 2893, the start of AIN16_PT-1, as in the Chinese branch.
            index += 6

            ' Record i starts at 2893 + 19 × (i − 1).
            name = "AIN16_PT-1 sensor "
            For i = 1 To 16
                Define.GetName(index + 0) = name & i & " type"
                Define.GetName(index + 1) = name & i & " curve type"
                Define.GetName(index + 2) = name & i & " warn speed(%)"
                Define.GetName(index + 3) = name & i & " range"
                Define.GetName(index + 4) = name & i & " open circuit act"
                Define.GetName(index + 5) = name & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = name & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = name & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = name & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = name & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = name & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = name & i & " upper limit warn enable"
                Define.GetName(index + 12) = name & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = name & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = name & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = name & i & " lower limit warn enable"
                Define.GetName(index + 16) = name & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = name & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = name & i & " lower limit warn delay(s)"
                ' After 16 records, index is 3197, which the constant set next repeats.
                index += 19
            Next
            ' 3197. This matches the Chinese branch and the point where the PT-1 loop stops.
            index = &HC7D
            ' Record i starts at 3197 + 19 × (i − 1).
            name = "AIN16_C-2 sensor "
            For i = 1 To 16
                Define.GetName(index + 0) = name & i & " type"
                Define.GetName(index + 1) = name & i & " curve type"
                Define.GetName(index + 2) = name & i & " warn speed(%)"
                Define.GetName(index + 3) = name & i & " range"
                Define.GetName(index + 4) = name & i & " open circuit act"
                Define.GetName(index + 5) = name & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = name & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = name & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = name & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = name & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = name & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = name & i & " upper limit warn enable"
                Define.GetName(index + 12) = name & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = name & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = name & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = name & i & " lower limit warn enable"
                Define.GetName(index + 16) = name & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = name & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = name & i & " lower limit warn delay(s)"
                ' After 16 records, index is 3501.
                index += 19
            Next
            ' Slots 3501..3506. Pair k takes 3499 + 2k and 3500 + 2k.
            Define.GetName(index + 0) = "AIN16_C-2 speed sensor1 enable"
            Define.GetName(index + 1) = "AIN16_C-2 speed sensor1 teeth"
            Define.GetName(index + 2) = "AIN16_C-2 speed sensor2 enable"
            Define.GetName(index + 3) = "AIN16_C-2 speed sensor2 teeth"
            Define.GetName(index + 4) = "AIN16_C-2 speed sensor3 enable"
            Define.GetName(index + 5) = "AIN16_C-2 speed sensor3 teeth"

            ' 3501 + 6 = 3507, the start of AIN16_PT-2.
            index += 6
            ' Record i starts at 3507 + 19 × (i − 1).
            name = "AIN16_PT-2 sensor "
            For i = 1 To 16
                Define.GetName(index + 0) = name & i & " type"
                Define.GetName(index + 1) = name & i & " curve type"
                Define.GetName(index + 2) = name & i & " warn speed(%)"
                Define.GetName(index + 3) = name & i & " range"
                Define.GetName(index + 4) = name & i & " open circuit act"
                Define.GetName(index + 5) = name & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = name & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = name & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = name & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = name & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = name & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = name & i & " upper limit warn enable"
                Define.GetName(index + 12) = name & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = name & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = name & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = name & i & " lower limit warn enable"
                Define.GetName(index + 16) = name & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = name & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = name & i & " lower limit warn delay(s)"
                ' After 16 records, index is 3811, the value the next constant restates.
                index += 19
            Next
            ' 3811, as in the Chinese branch.
            index = &HEE3
            ' With the trailing space the text reads "AIN16_M01-1 sensor 1 type". Record i starts
            ' at 3811 + 19 × (i − 1).
            name = "AIN16_M01-1 sensor "
            For i = 1 To 9
                Define.GetName(index + 0) = name & i & " type"
                Define.GetName(index + 1) = name & i & " curve type"
                Define.GetName(index + 2) = name & i & " warn speed(%)"
                Define.GetName(index + 3) = name & i & " range"
                Define.GetName(index + 4) = name & i & " open circuit act"
                Define.GetName(index + 5) = name & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = name & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = name & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = name & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = name & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = name & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = name & i & " upper limit warn enable"
                Define.GetName(index + 12) = name & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = name & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = name & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = name & i & " lower limit warn enable"
                Define.GetName(index + 16) = name & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = name & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = name & i & " lower limit warn delay(s)"
                ' After nine records, index is 3982.
                index += 19
            Next
            ' Configuration k at 3980 + 2k and range k at 3981 + 2k, slots 3982..3989.
            Define.GetName(index + 0) = "AIN16_M01-1 4_20mA Output Set1"
            Define.GetName(index + 1) = "AIN16_M01-1 4_20mA Output Range1"
            Define.GetName(index + 2) = "AIN16_M01-1 4_20mA Output Set2"
            Define.GetName(index + 3) = "AIN16_M01-1 4_20mA Output Range2"
            Define.GetName(index + 4) = "AIN16_M01-1 4_20mA Output Set3"
            Define.GetName(index + 5) = "AIN16_M01-1 4_20mA Output Range3"
            Define.GetName(index + 6) = "AIN16_M01-1 4_20mA Output Set4"
            Define.GetName(index + 7) = "AIN16_M01-1 4_20mA Output Range4"

            ' Group 1 covers 3990..3997. Group k starts at 3982 + 8k.
            Define.GetName(index + &H8) = "AIN16_M01-1 speed sensor1 enable"
            Define.GetName(index + &H9) = "AIN16_M01-1 speed sensor1 teeth"
            Define.GetName(index + &HA) = "AIN16_M01-1 speed1 upper limit shutdown enable"
            Define.GetName(index + &HB) = "AIN16_M01-1 speed1 upper limit shutdown setval(r/min)"
            Define.GetName(index + &HC) = "AIN16_M01-1 speed1 upper limit shutdown delay(s)"
            Define.GetName(index + &HD) = "AIN16_M01-1 speed1 upper limit warn enable"
            Define.GetName(index + &HE) = "AIN16_M01-1 speed1 upper limit warn setval(r/min)"
            Define.GetName(index + &HF) = "AIN16_M01-1 speed1 upper limit warn delay(s)"

            ' Group 2 covers 3998..4005.
            Define.GetName(index + &H10) = "AIN16_M01-1 speed sensor2 enable"
            Define.GetName(index + &H11) = "AIN16_M01-1 speed sensor2 teeth"
            Define.GetName(index + &H12) = "AIN16_M01-1 speed2 upper limit shutdown enable"
            Define.GetName(index + &H13) = "AIN16_M01-1 speed2 upper limit shutdown setval(r/min)"
            Define.GetName(index + &H14) = "AIN16_M01-1 speed2 upper limit shutdown delay(s)"
            Define.GetName(index + &H15) = "AIN16_M01-1 speed2 upper limit warn enable"
            Define.GetName(index + &H16) = "AIN16_M01-1 speed2 upper limit warn setval(r/min)"
            Define.GetName(index + &H17) = "AIN16_M01-1 speed2 upper limit warn delay(s)"

            ' Group 3 covers 4006..4013.
            Define.GetName(index + &H18) = "AIN16_M01-1 speed sensor3 enable"
            Define.GetName(index + &H19) = "AIN16_M01-1 speed sensor3 teeth"
            Define.GetName(index + &H1A) = "AIN16_M01-1 speed3 upper limit shutdown enable"
            Define.GetName(index + &H1B) = "AIN16_M01-1 speed3 upper limit shutdown setval(r/min)"
            Define.GetName(index + &H1C) = "AIN16_M01-1 speed3 upper limit shutdown delay(s)"
            Define.GetName(index + &H1D) = "AIN16_M01-1 speed3 upper limit warn enable"
            Define.GetName(index + &H1E) = "AIN16_M01-1 speed3 upper limit warn setval(r/min)"
            Define.GetName(index + &H1F) = "AIN16_M01-1 speed3 upper limit warn delay(s)"

            ' 3982 + 32 = 4014, as in the Chinese branch.
            index += &H20
            ' Record i starts at 4014 + 19 × (i − 1).
            name = "AIN16_M01-2 sensor "
            For i = 1 To 9
                Define.GetName(index + 0) = name & i & " type"
                Define.GetName(index + 1) = name & i & " curve type"
                Define.GetName(index + 2) = name & i & " warn speed(%)"
                Define.GetName(index + 3) = name & i & " range"
                Define.GetName(index + 4) = name & i & " open circuit act"
                Define.GetName(index + 5) = name & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = name & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = name & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = name & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = name & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = name & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = name & i & " upper limit warn enable"
                Define.GetName(index + 12) = name & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = name & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = name & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = name & i & " lower limit warn enable"
                Define.GetName(index + 16) = name & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = name & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = name & i & " lower limit warn delay(s)"
                ' After nine records, index is 4185.
                index += 19
            Next
            ' Slots 4185..4192.
            Define.GetName(index + 0) = "AIN16_M01-2 4_20mA Output Set1"
            Define.GetName(index + 1) = "AIN16_M01-2 4_20mA Output Range1"
            Define.GetName(index + 2) = "AIN16_M01-2 4_20mA Output Set2"
            Define.GetName(index + 3) = "AIN16_M01-2 4_20mA Output Range2"
            Define.GetName(index + 4) = "AIN16_M01-2 4_20mA Output Set3"
            Define.GetName(index + 5) = "AIN16_M01-2 4_20mA Output Range3"
            Define.GetName(index + 6) = "AIN16_M01-2 4_20mA Output Set4"
            Define.GetName(index + 7) = "AIN16_M01-2 4_20mA Output Range4"

            ' Group 1 covers 4193..4200.
            Define.GetName(index + &H8) = "AIN16_M01-2 speed sensor1 enable"
            Define.GetName(index + &H9) = "AIN16_M01-2 speed sensor1 teeth"
            Define.GetName(index + &HA) = "AIN16_M01-2 speed1 upper limit shutdown enable"
            Define.GetName(index + &HB) = "AIN16_M01-2 speed1 upper limit shutdown setval(r/min)"
            Define.GetName(index + &HC) = "AIN16_M01-2 speed1 upper limit shutdown delay(s)"
            Define.GetName(index + &HD) = "AIN16_M01-2 speed1 upper limit warn enable"
            Define.GetName(index + &HE) = "AIN16_M01-2 speed1 upper limit warn setval(r/min)"
            Define.GetName(index + &HF) = "AIN16_M01-2 speed1 upper limit warn delay(s)"

            ' Group 2 covers 4201..4208.
            Define.GetName(index + &H10) = "AIN16_M01-2 speed sensor2 enable"
            Define.GetName(index + &H11) = "AIN16_M01-2 speed sensor2 teeth"
            Define.GetName(index + &H12) = "AIN16_M01-2 speed2 upper limit shutdown enable"
            Define.GetName(index + &H13) = "AIN16_M01-2 speed2 upper limit shutdown setval(r/min)"
            Define.GetName(index + &H14) = "AIN16_M01-2 speed2 upper limit shutdown delay(s)"
            Define.GetName(index + &H15) = "AIN16_M01-2 speed2 upper limit warn enable"
            Define.GetName(index + &H16) = "AIN16_M01-2 speed2 upper limit warn setval(r/min)"
            Define.GetName(index + &H17) = "AIN16_M01-2 speed2 upper limit warn delay(s)"

            ' Group 3 covers 4209..4216.
            Define.GetName(index + &H18) = "AIN16_M01-2 speed sensor3 enable"
            Define.GetName(index + &H19) = "AIN16_M01-2 speed sensor3 teeth"
            Define.GetName(index + &H1A) = "AIN16_M01-2 speed3 upper limit shutdown enable"
            Define.GetName(index + &H1B) = "AIN16_M01-2 speed3 upper limit shutdown setval(r/min)"
            Define.GetName(index + &H1C) = "AIN16_M01-2 speed3 upper limit shutdown delay(s)"
            Define.GetName(index + &H1D) = "AIN16_M01-2 speed3 upper limit warn enable"
            Define.GetName(index + &H1E) = "AIN16_M01-2 speed3 upper limit warn setval(r/min)"
            Define.GetName(index + &H1F) = "AIN16_M01-2 speed3 upper limit warn delay(s)"

            ' The same slots as the Chinese 560B, AIN16_M02, current output and AIN8 names.
            index = &H9C3
            ' This branch writes the 560B records after the M01 modules, where the Chinese branch
            ' writes them before AIN16_C-1. Their slots, 2499..2568, overlap no other group, so
            ' the order does not change the result.
            name = "560B sensor "
            For i = 1 To 2
                ' Record i starts at 2499 + 35 × (i − 1).
                Define.GetName(index + 0) = name & i & " type"
                Define.GetName(index + 1) = name & i & " curve type"
                Define.GetName(index + 2) = name & i & " warn speed(%)"
                Define.GetName(index + 3) = name & i & " range"
                Define.GetName(index + 4) = name & i & " open circuit act"
                Define.GetName(index + 5) = name & i & " upper limit shutdown enable"
                Define.GetName(index + 6) = name & i & " upper limit shutdown setval(%)"
                Define.GetName(index + 7) = name & i & " upper limit shutdown delay(s)"
                Define.GetName(index + 8) = name & i & " lower limit shutdown enable"
                Define.GetName(index + 9) = name & i & " lower limit shutdown setval(%)"
                Define.GetName(index + 10) = name & i & " lower limit shutdown delay(s)"
                Define.GetName(index + 11) = name & i & " upper limit warn enable"
                Define.GetName(index + 12) = name & i & " upper limit warn setval(%)"
                Define.GetName(index + 13) = name & i & " upper limit warn return(%)"
                Define.GetName(index + 14) = name & i & " upper limit warn delay(s)"
                Define.GetName(index + 15) = name & i & " lower limit warn enable"
                Define.GetName(index + 16) = name & i & " lower limit warn setval(%)"
                Define.GetName(index + 17) = name & i & " lower limit warn return(%)"
                Define.GetName(index + 18) = name & i & " lower limit warn delay(s)"
                ' X point n at offset 18 + n. The Y entries below are named "value".
                Define.GetName(index + 19) = name & i & " X1 resistance"
                Define.GetName(index + 20) = name & i & " X2 resistance"
                Define.GetName(index + 21) = name & i & " X3 resistance"
                Define.GetName(index + 22) = name & i & " X4 resistance"
                Define.GetName(index + 23) = name & i & " X5 resistance"
                Define.GetName(index + 24) = name & i & " X6 resistance"
                Define.GetName(index + 25) = name & i & " X7 resistance"
                Define.GetName(index + 26) = name & i & " X8 resistance"
                Define.GetName(index + 27) = name & i & " Y1 value"
                Define.GetName(index + 28) = name & i & " Y2 value"
                Define.GetName(index + 29) = name & i & " Y3 value"
                Define.GetName(index + 30) = name & i & " Y4 value"
                Define.GetName(index + 31) = name & i & " Y5 value"
                Define.GetName(index + 32) = name & i & " Y6 value"
                Define.GetName(index + 33) = name & i & " Y7 value"
                Define.GetName(index + 34) = name & i & " Y8 value"
                ' After two records, index is 2569. Nothing below reads it before it is set to
                ' 5437.
                index += 35
            Next
            ' Record i + 1 starts at 4217 + 19 × i, so i = 11 names slot 4426. Only the first slot
            ' of each record is named.
            For i = 0 To 11
                Define.GetName(&H1079 + i * &H13) = "AIN16_M02 sensor " & i + 1 & " Settings"
            Next
            For i = 1 To 3
                ' With i = 1 the writes are 4445 and 4446, and with i = 3 they are 4449 and 4450.
                ' These are the same six slots the Chinese branch writes by number.
                Define.GetName(4443 + i * 2) = "4_20mA Output Set" & i
                Define.GetName(4444 + i * 2) = "4_20mA Output Range" & i
            Next
            For i = 0 To 7
                ' The same 4451 + 35 × i addressing as the Chinese AIN8 block. Sensor i + 1 covers
                ' 4451 + 35i..4485 + 35i.
                Define.GetName(4451 + i * 35) = "AIN8 sensor " & i + 1 & " type"
                Define.GetName(4452 + i * 35) = "AIN8 sensor " & i + 1 & " curve type"
                Define.GetName(4453 + i * 35) = "AIN8 sensor " & i + 1 & " warn speed"
                Define.GetName(4454 + i * 35) = "AIN8 sensor " & i + 1 & " range"
                Define.GetName(4455 + i * 35) = "AIN8 sensor " & i + 1 & " open circuit act"
                Define.GetName(4456 + i * 35) = "AIN8 sensor " & i + 1 & " upper limit shutdown enable"
                Define.GetName(4457 + i * 35) = "AIN8 sensor " & i + 1 & " upper limit shutdown setval"
                Define.GetName(4458 + i * 35) = "AIN8 sensor " & i + 1 & " upper limit shutdown delay"
                Define.GetName(4459 + i * 35) = "AIN8 sensor " & i + 1 & " lower limit shutdown enable"
                Define.GetName(4460 + i * 35) = "AIN8 sensor " & i + 1 & " lower limit shutdown setval"
                Define.GetName(4461 + i * 35) = "AIN8 sensor " & i + 1 & " lower limit shutdown delay"
                Define.GetName(4462 + i * 35) = "AIN8 sensor " & i + 1 & " upper limit warn enable"
                Define.GetName(4463 + i * 35) = "AIN8 sensor " & i + 1 & " upper limit warn setval"
                Define.GetName(4464 + i * 35) = "AIN8 sensor " & i + 1 & " upper limit warn return"
                Define.GetName(4465 + i * 35) = "AIN8 sensor " & i + 1 & " upper limit warn delay"
                Define.GetName(4466 + i * 35) = "AIN8 sensor " & i + 1 & " lower limit warn enable"
                Define.GetName(4467 + i * 35) = "AIN8 sensor " & i + 1 & " lower limit warn setval"
                Define.GetName(4468 + i * 35) = "AIN8 sensor " & i + 1 & " lower limit warn return"
                Define.GetName(4469 + i * 35) = "AIN8 sensor " & i + 1 & " lower limit warn delay"
                Define.GetName(4470 + i * 35) = "AIN8 sensor " & i + 1 & " X1 resistance"
                Define.GetName(4471 + i * 35) = "AIN8 sensor " & i + 1 & " X2 resistance"
                Define.GetName(4472 + i * 35) = "AIN8 sensor " & i + 1 & " X3 resistance"
                Define.GetName(4473 + i * 35) = "AIN8 sensor " & i + 1 & " X4 resistance"
                Define.GetName(4474 + i * 35) = "AIN8 sensor " & i + 1 & " X5 resistance"
                Define.GetName(4475 + i * 35) = "AIN8 sensor " & i + 1 & " X6 resistance"
                Define.GetName(4476 + i * 35) = "AIN8 sensor " & i + 1 & " X7 resistance"
                Define.GetName(4477 + i * 35) = "AIN8 sensor " & i + 1 & " X8 resistance"
                Define.GetName(4478 + i * 35) = "AIN8 sensor " & i + 1 & " Y1 value"
                Define.GetName(4479 + i * 35) = "AIN8 sensor " & i + 1 & " Y2 value"
                Define.GetName(4480 + i * 35) = "AIN8 sensor " & i + 1 & " Y3 value"
                Define.GetName(4481 + i * 35) = "AIN8 sensor " & i + 1 & " Y4 value"
                Define.GetName(4482 + i * 35) = "AIN8 sensor " & i + 1 & " Y5 value"
                Define.GetName(4483 + i * 35) = "AIN8 sensor " & i + 1 & " Y6 value"
                Define.GetName(4484 + i * 35) = "AIN8 sensor " & i + 1 & " Y7 value"
                Define.GetName(4485 + i * 35) = "AIN8 sensor " & i + 1 & " Y8 value"
            Next

            ' Same fixed label base (5437) and offsets as the Chinese label block.
            index = 5437
            '开关量名称
            Define.GetName(index + 0) = "EVRILIN Input 1 Label"
            ' Input k's label is at 5436 + k.
            Define.GetName(index + 1) = "EVRILIN Input 2 Label"
            Define.GetName(index + 2) = "EVRILIN Input 3 Label"
            Define.GetName(index + 3) = "EVRILIN Input 4 Label"
            Define.GetName(index + 4) = "EVRILIN Input 5 Label"
            Define.GetName(index + 5) = "EVRILIN Input 6 Label"
            Define.GetName(index + 6) = "EVRILIN Input 7 Label"
            Define.GetName(index + 7) = "EVRILIN Input 8 Label"
            Define.GetName(index + 8) = "EVRILIN Input 9 Label"
            Define.GetName(index + 9) = "EVRILIN Input 10 Label"
            Define.GetName(index + 10) = "EVRILIN Input 11 Label"
            Define.GetName(index + 11) = "EVRILIN Input 12 Label"
            Define.GetName(index + 12) = "EVRILIN Input 13 Label"
            Define.GetName(index + 13) = "EVRILIN Input 14 Label"
            Define.GetName(index + 14) = "EVRILIN Input 15 Label"
            Define.GetName(index + 15) = "EVRILIN Input 16 Label"
            Define.GetName(index + 16) = "EVRILIN Input 17 Label"
            Define.GetName(index + 17) = "EVRILIN Input 18 Label"

            ' Output k's label is at 5454 + k.
            Define.GetName(index + 18) = "EVRILIN Output 1 Label"
            Define.GetName(index + 19) = "EVRILIN Output 2 Label"
            Define.GetName(index + 20) = "EVRILIN Output 3 Label"
            Define.GetName(index + 21) = "EVRILIN Output 4 Label"
            Define.GetName(index + 22) = "EVRILIN Output 5 Label"
            Define.GetName(index + 23) = "EVRILIN Output 6 Label"
            Define.GetName(index + 24) = "EVRILIN Output 7 Label"
            Define.GetName(index + 25) = "EVRILIN Output 8 Label"
            Define.GetName(index + 26) = "EVRILIN Output 9 Label"
            Define.GetName(index + 27) = "EVRILIN Output 10 Label"
            Define.GetName(index + 28) = "EVRILIN Output 11 Label"
            Define.GetName(index + 29) = "EVRILIN Output 12 Label"
            Define.GetName(index + 30) = "EVRILIN Output 13 Label"
            Define.GetName(index + 31) = "EVRILIN Output 14 Label"

            ' Sensor k's label is at 5468 + k for k = 1..8.
            Define.GetName(index + 32) = "EVRILIN Sensor 1 Label"
            Define.GetName(index + 33) = "EVRILIN Sensor 2 Label"
            Define.GetName(index + 34) = "EVRILIN Sensor 3 Label"
            Define.GetName(index + 35) = "EVRILIN Sensor 4 Label"
            Define.GetName(index + 36) = "EVRILIN Sensor 5 Label"
            Define.GetName(index + 37) = "EVRILIN Sensor 6 Label"
            Define.GetName(index + 38) = "EVRILIN Sensor 7 Label"
            Define.GetName(index + 39) = "EVRILIN Sensor 8 Label"

            ' Input k's label is at 5476 + k.
            Define.GetName(index + 40) = "DIN16-1 Input 1 Label"
            Define.GetName(index + 41) = "DIN16-1 Input 2 Label"
            Define.GetName(index + 42) = "DIN16-1 Input 3 Label"
            Define.GetName(index + 43) = "DIN16-1 Input 4 Label"
            Define.GetName(index + 44) = "DIN16-1 Input 5 Label"
            Define.GetName(index + 45) = "DIN16-1 Input 6 Label"
            Define.GetName(index + 46) = "DIN16-1 Input 7 Label"
            Define.GetName(index + 47) = "DIN16-1 Input 8 Label"
            Define.GetName(index + 48) = "DIN16-1 Input 9 Label"
            Define.GetName(index + 49) = "DIN16-1 Input 10 Label"
            Define.GetName(index + 50) = "DIN16-1 Input 11 Label"
            Define.GetName(index + 51) = "DIN16-1 Input 12 Label"
            Define.GetName(index + 52) = "DIN16-1 Input 13 Label"
            Define.GetName(index + 53) = "DIN16-1 Input 14 Label"
            Define.GetName(index + 54) = "DIN16-1 Input 15 Label"
            Define.GetName(index + 55) = "DIN16-1 Input 16 Label"

            ' Output k's label is at 5492 + k.
            Define.GetName(index + 56) = "DOUT16-1 Output 1 Label"
            Define.GetName(index + 57) = "DOUT16-1 Output 2 Label"
            Define.GetName(index + 58) = "DOUT16-1 Output 3 Label"
            Define.GetName(index + 59) = "DOUT16-1 Output 4 Label"
            Define.GetName(index + 60) = "DOUT16-1 Output 5 Label"
            Define.GetName(index + 61) = "DOUT16-1 Output 6 Label"
            Define.GetName(index + 62) = "DOUT16-1 Output 7 Label"
            Define.GetName(index + 63) = "DOUT16-1 Output 8 Label"
            Define.GetName(index + 64) = "DOUT16-1 Output 9 Label"
            Define.GetName(index + 65) = "DOUT16-1 Output 10 Label"
            Define.GetName(index + 66) = "DOUT16-1 Output 11 Label"
            Define.GetName(index + 67) = "DOUT16-1 Output 12 Label"
            Define.GetName(index + 68) = "DOUT16-1 Output 13 Label"
            Define.GetName(index + 69) = "DOUT16-1 Output 14 Label"
            Define.GetName(index + 70) = "DOUT16-1 Output 15 Label"
            Define.GetName(index + 71) = "DOUT16-1 Output 16 Label"

            ' Sensor k's label is at 5508 + k.
            Define.GetName(index + 72) = "AIN16-1 Sensor 1 Label"
            Define.GetName(index + 73) = "AIN16-1 Sensor 2 Label"
            Define.GetName(index + 74) = "AIN16-1 Sensor 3 Label"
            Define.GetName(index + 75) = "AIN16-1 Sensor 4 Label"
            Define.GetName(index + 76) = "AIN16-1 Sensor 5 Label"
            Define.GetName(index + 77) = "AIN16-1 Sensor 6 Label"
            Define.GetName(index + 78) = "AIN16-1 Sensor 7 Label"
            Define.GetName(index + 79) = "AIN16-1 Sensor 8 Label"
            Define.GetName(index + 80) = "AIN16-1 Sensor 9 Label"
            Define.GetName(index + 81) = "AIN16-1 Sensor 10 Label"
            Define.GetName(index + 82) = "AIN16-1 Sensor 11 Label"
            Define.GetName(index + 83) = "AIN16-1 Sensor 12 Label"
            Define.GetName(index + 84) = "AIN16-1 Sensor 13 Label"
            Define.GetName(index + 85) = "AIN16-1 Sensor 14 Label"
            Define.GetName(index + 86) = "AIN16-1 Sensor 15 Label"
            Define.GetName(index + 87) = "AIN16-1 Sensor 16 Label"

            ' Sensor k's label is at 5524 + k.
            Define.GetName(index + 88) = "AIN16-M02 Sensor 1 Label"
            Define.GetName(index + 89) = "AIN16-M02 Sensor 2 Label"
            Define.GetName(index + 90) = "AIN16-M02 Sensor 3 Label"
            Define.GetName(index + 91) = "AIN16-M02 Sensor 4 Label"
            Define.GetName(index + 92) = "AIN16-M02 Sensor 5 Label"
            Define.GetName(index + 93) = "AIN16-M02 Sensor 6 Label"
            Define.GetName(index + 94) = "AIN16-M02 Sensor 7 Label"
            Define.GetName(index + 95) = "AIN16-M02 Sensor 8 Label"
            Define.GetName(index + 96) = "AIN16-M02 Sensor 9 Label"
            Define.GetName(index + 97) = "AIN16-M02 Sensor 10 Label"
            Define.GetName(index + 98) = "AIN16-M02 Sensor 11 Label"
            Define.GetName(index + 99) = "AIN16-M02 Sensor 12 Label"
            Define.GetName(index + 100) = "AIN16-M02 Sensor 13 Label"
            Define.GetName(index + 101) = "AIN16-M02 Sensor 14 Label"
            Define.GetName(index + 102) = "AIN16-M02 Sensor 15 Label"
            Define.GetName(index + 103) = "AIN16-M02 Sensor 16 Label"

            ' Input k's label is at 5540 + k.
            Define.GetName(index + 104) = "DIN16-2 Input 1 Label"
            Define.GetName(index + 105) = "DIN16-2 Input 2 Label"
            Define.GetName(index + 106) = "DIN16-2 Input 3 Label"
            Define.GetName(index + 107) = "DIN16-2 Input 4 Label"
            Define.GetName(index + 108) = "DIN16-2 Input 5 Label"
            Define.GetName(index + 109) = "DIN16-2 Input 6 Label"
            Define.GetName(index + 110) = "DIN16-2 Input 7 Label"
            Define.GetName(index + 111) = "DIN16-2 Input 8 Label"
            Define.GetName(index + 112) = "DIN16-2 Input 9 Label"
            Define.GetName(index + 113) = "DIN16-2 Input 10 Label"
            Define.GetName(index + 114) = "DIN16-2 Input 11 Label"
            Define.GetName(index + 115) = "DIN16-2 Input 12 Label"
            Define.GetName(index + 116) = "DIN16-2 Input 13 Label"
            Define.GetName(index + 117) = "DIN16-2 Input 14 Label"
            Define.GetName(index + 118) = "DIN16-2 Input 15 Label"
            Define.GetName(index + 119) = "DIN16-2 Input 16 Label"

            ' Output k's label is at 5556 + k.
            Define.GetName(index + 120) = "DOUT16-2 Output 1 Label"
            Define.GetName(index + 121) = "DOUT16-2 Output 2 Label"
            Define.GetName(index + 122) = "DOUT16-2 Output 3 Label"
            Define.GetName(index + 123) = "DOUT16-2 Output 4 Label"
            Define.GetName(index + 124) = "DOUT16-2 Output 5 Label"
            Define.GetName(index + 125) = "DOUT16-2 Output 6 Label"
            Define.GetName(index + 126) = "DOUT16-2 Output 7 Label"
            Define.GetName(index + 127) = "DOUT16-2 Output 8 Label"
            Define.GetName(index + 128) = "DOUT16-2 Output 9 Label"
            Define.GetName(index + 129) = "DOUT16-2 Output 10 Label"
            Define.GetName(index + 130) = "DOUT16-2 Output 11 Label"
            Define.GetName(index + 131) = "DOUT16-2 Output 12 Label"
            Define.GetName(index + 132) = "DOUT16-2 Output 13 Label"
            Define.GetName(index + 133) = "DOUT16-2 Output 14 Label"
            Define.GetName(index + 134) = "DOUT16-2 Output 15 Label"
            Define.GetName(index + 135) = "DOUT16-2 Output 16 Label"

            ' Sensor k's label is at 5572 + k.
            Define.GetName(index + 136) = "AIN16-2 Sensor 1 Label"
            Define.GetName(index + 137) = "AIN16-2 Sensor 2 Label"
            Define.GetName(index + 138) = "AIN16-2 Sensor 3 Label"
            Define.GetName(index + 139) = "AIN16-2 Sensor 4 Label"
            Define.GetName(index + 140) = "AIN16-2 Sensor 5 Label"
            Define.GetName(index + 141) = "AIN16-2 Sensor 6 Label"
            Define.GetName(index + 142) = "AIN16-2 Sensor 7 Label"
            Define.GetName(index + 143) = "AIN16-2 Sensor 8 Label"
            Define.GetName(index + 144) = "AIN16-2 Sensor 9 Label"
            Define.GetName(index + 145) = "AIN16-2 Sensor 10 Label"
            Define.GetName(index + 146) = "AIN16-2 Sensor 11 Label"
            Define.GetName(index + 147) = "AIN16-2 Sensor 12 Label"
            Define.GetName(index + 148) = "AIN16-2 Sensor 13 Label"
            Define.GetName(index + 149) = "AIN16-2 Sensor 14 Label"
            Define.GetName(index + 150) = "AIN16-2 Sensor 15 Label"
            Define.GetName(index + 151) = "AIN16-2 Sensor 16 Label"

            ' LED k's label is at 5588 + k. As in the Chinese branch, no LA16-1 label group is
            ' written.
            Define.GetName(index + 152) = "LA16-2 LED 1 Label"
            Define.GetName(index + 153) = "LA16-2 LED 2 Label"
            Define.GetName(index + 154) = "LA16-2 LED 3 Label"
            Define.GetName(index + 155) = "LA16-2 LED 4 Label"
            Define.GetName(index + 156) = "LA16-2 LED 5 Label"
            Define.GetName(index + 157) = "LA16-2 LED 6 Label"
            Define.GetName(index + 158) = "LA16-2 LED 7 Label"
            Define.GetName(index + 159) = "LA16-2 LED 8 Label"
            Define.GetName(index + 160) = "LA16-2 LED 9 Label"
            Define.GetName(index + 161) = "LA16-2 LED 10 Label"
            Define.GetName(index + 162) = "LA16-2 LED 11 Label"
            Define.GetName(index + 163) = "LA16-2 LED 12 Label"
            Define.GetName(index + 164) = "LA16-2 LED 13 Label"
            Define.GetName(index + 165) = "LA16-2 LED 14 Label"
            Define.GetName(index + 166) = "LA16-2 LED 15 Label"
            Define.GetName(index + 167) = "LA16-2 LED 16 Label"

            ' Input k's label is at 5604 + k.
            Define.GetName(index + 168) = "RPU560 Input 1 Label"
            Define.GetName(index + 169) = "RPU560 Input 2 Label"
            Define.GetName(index + 170) = "RPU560 Input 3 Label"
            Define.GetName(index + 171) = "RPU560 Input 4 Label"
            Define.GetName(index + 172) = "RPU560 Input 5 Label"

            ' Same 16-slot groups at offsets 173, 189, 205 and 221.
            For i = 0 To 15
                ' For i = 0 the writes are 5610, 5626, 5642 and 5658.
                Define.GetName(index + &HAD + i) = "AIN16_C-1 Sensor " & i + 1 & " Label"
                Define.GetName(index + &HBD + i) = "AIN16_PT-1 Sensor " & i + 1 & " Label"
                Define.GetName(index + &HCD + i) = "AIN16_C-2 Sensor " & i + 1 & " Label"
                Define.GetName(index + &HDD + i) = "AIN16_PT-2 Sensor " & i + 1 & " Label"
            Next

            ' Same 12-slot groups at offsets 237 and 249.
            For i = 0 To 8
                ' For i = 0 the writes are 5674 and 5686.
                Define.GetName(index + &HED + i) = "AIN16_M01-1 Sensor " & i + 1 & " Label"
                Define.GetName(index + &HF9 + i) = "AIN16_M01-2 Sensor " & i + 1 & " Label"
            Next

            ' As in the Chinese branch, i starts at 9 so the speed labels land after the nine
            ' sensor labels of each 12-slot group.
            For i = 9 To 11
                ' For i = 9 the writes are 5683 and 5695, and the text reads "Speed 1".
                Define.GetName(index + &HED + i) = "AIN16_M01-1 Speed " & i - 9 + 1 & " Label"
                Define.GetName(index + &HF9 + i) = "AIN16_M01-2 Speed " & i - 9 + 1 & " Label"
            Next
            '速度标签
            For i = 0 To 3
                ' Offsets 261..268, just before sensors 9 and 10.
                Define.GetName(index + &H105 + i) = "AIN16_C-1 Speed " & i + 1 & " Label"
                ' For i = 3 the writes are 5701 and 5705.
                Define.GetName(index + &H109 + i) = "AIN16_C-2 Speed " & i + 1 & " Label"
            Next
            ' Slots 5706 and 5707, the highest ones written.
            Define.GetName(index + 269) = "EVRILIN Sensor 9 Label"
            ' Slot 5707.
            Define.GetName(index + 270) = "EVRILIN Sensor 10 Label"

            ' 4731..5230, numbered from 0.
            For i = 0 To 499
                ' CStr(i) is appended with no space, so slot 4731 reads "Custom Protocol0" and
                ' slot 5230 "Custom Protocol499".
                Define.GetName(&H127B + i) = "Custom Protocol" & CStr(i)
            Next

            ' 5231 + 35i, with only the first slot of each record named; numbered from 0.
            For i = 0 To 3
                ' Here the text keeps a space before the number: i = 3 writes "Custom Combined 3"
                ' to 5336.
                Define.GetName(&H146F + i * 35) = "Custom Combined " & i
            Next

        End If

    End Sub


End Module
