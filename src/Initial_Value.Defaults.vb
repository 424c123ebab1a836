' Builds a default configuration image for the model named in InitValue(0), together with default
' display names for its inputs, outputs and sensors. InitConfig_Init re-creates InitConfig and
' fills it from the top down with a cursor, lOffset, that steps through runs of fixed-size records
' of 35, 19, 7, 6 or 4 words, and is reset to absolute addresses between sections. Several
' sections first write a whole run of identical records and then go back to overwrite selected
' words, so those writes must stay after their loops. It then names items through
' Common.Set_Str_Name and fills the ParaSet WTS/OPS name lists. For EVRILINA and EVRILINS with a
' qualifying RealTimeData(39), it also writes a second name set addressed by slot.
Partial Module Initial_Value

    ''' <summary>
    ''' Fills InitConfig with factory defaults and sets default names for every input, output
    ''' and sensor. InitValue(0) selects the EVRILINA, EVRILINS or other layout. InitValue(1)
    ''' selects Chinese or English for the item-numbered names. RealTimeData(39) decides whether
    ''' the address-based name slots at 5437 and 8227 are also written.
    ''' </summary>
    Public Sub InitConfig_Init()
        ' lOffset is a cursor into InitConfig. Each block writes lOffset + k and then advances the
        ' cursor by its record size, so the absolute word is lOffset plus the offset shown. Later
        ' sections reset it to literal addresses, and each literal must agree with where the block
        ' before it ended.
        Dim lOffset As Integer = 0
        ' i is the loop counter throughout. Most loops never read it, so a range such as 5 To 8
        ' only fixes how many times the loop runs (four). In the name section it is also reused as
        ' a plain item index.
        Dim i As Integer

        ' ReDim without Preserve discards whatever InitConfig held and creates a fresh array with
        ' upper bound 11456, which is 11457 words. Every element starts at its type's default, so
        ' any word this routine does not write ends up at that default rather than at an earlier
        ' value.
        ReDim InitConfig(11456)

        '8K205块
        '系统配置
        InitConfig(lOffset + 0) = 1 'IfsystemStars:报警是否自动停机()
        ' Words 0–14 take the same value for every model. In this first sixteen-word group, only
        ' word 15 depends on InitValue(0).
        InitConfig(lOffset + 1) = 1 '测保存曲线存储条数:参数修改是否记录()
        InitConfig(lOffset + 2) = 0 '参数修改权限:报警是否保存()
        InitConfig(lOffset + 3) = 8 'IfAwaysRecord:通信方式()
        InitConfig(lOffset + 4) = 10 '通信波特率:485地址()
        InitConfig(lOffset + 5) = 10 'IfSaveSystem：系统校准设置()
        InitConfig(lOffset + 6) = 0 'SysLoginType:登录方式（0-账户登录，1-密码登录）)
        InitConfig(lOffset + 7) = 10 'SysLoginOuttime:登录等待时间()
        InitConfig(lOffset + 8) = 10 'SysAlarmOutPutTime:消音延时时间()
        InitConfig(lOffset + 9) = 0 '提前预警延时时间()
        InitConfig(lOffset + 10) = 20 'EnAirPressSwitch：空压机延时启机()
        InitConfig(lOffset + 11) = 0 'FCompType1:保留()
        InitConfig(lOffset + 12) = 5 'FCompRunTime1:保留()
        InitConfig(lOffset + 13) = 60 'QTime：自检时间()

        InitConfig(lOffset + 14) = 5 'Qoffset：系统采样时间()

        ' Word 15 gets 9030 for EVRILINA, 9060 for EVRILINS and 9000 for any other string, RPU560B
        ' included. The later model tests compare against the same literal strings, so a new model
        ' name falls into every Else branch unless each test is extended.
        If InitValue(0) = "EVRILINA" Then
            InitConfig(lOffset + 15) = 9030 '系统类型
        ElseIf InitValue(0) = "EVRILINS" Then
            InitConfig(lOffset + 15) = 9060
        Else
            InitConfig(lOffset + 15) = 9000
        End If

        ' From here offsets are relative to 16, so offset k is word 16 + k. Offset 12 is word 28,
        ' and offset 76, the last one written, is word 92.
        lOffset = 16
        InitConfig(lOffset + 0) = 0 'Language:语言()
        InitConfig(lOffset + 1) = 0 '命令权限:登录密码()
        InitConfig(lOffset + 2) = 1 'PMass:变压器至线电压()
        InitConfig(lOffset + 3) = 118 '性能标准:线电压()
        InitConfig(lOffset + 4) = 1500 '电压方式:变压器至线电压()
        InitConfig(lOffset + 5) = 90 'BatNorValue:相电压()
        InitConfig(lOffset + 6) = 200 'BatHighValue:电流()
        InitConfig(lOffset + 7) = 3 'BatLowValue:功率因子()
        InitConfig(lOffset + 8) = 0 'CT1Ration:额定功率()
        InitConfig(lOffset + 9) = 25 'CT2Ration:额定频率()
        InitConfig(lOffset + 10) = 80 'GFuelVol:额定转速()
        InitConfig(lOffset + 11) = 5 'GFuelHVol:ECU闭环调速过速保护值()

        ' Index 28. This and index 30 below are model-dependent, and EVRILINA gets 0 in both.
        If InitValue(0) = "EVRILINA" Then
            InitConfig(lOffset + 12) = 0 '充电机电压
        Else
            InitConfig(lOffset + 12) = 85 'Generator Speed:发电机速度
        End If

        InitConfig(lOffset + 13) = 1 '燃油液位
        If InitValue(0) = "EVRILINA" Then
            InitConfig(lOffset + 14) = 0    '充电机电池电压
        Else
            InitConfig(lOffset + 14) = 90   '联络板速度
        End If

        InitConfig(lOffset + 15) = 92 'Main Sw:电池电压()
        InitConfig(lOffset + 16) = 115 '断流电压:变压器比()
        InitConfig(lOffset + 17) = 1 '通讯波特率:CT1比()
        InitConfig(lOffset + 18) = 110 'ACCV:CT2比()
        InitConfig(lOffset + 19) = 108 '最低市电电压:最低市电电压()
        ' Offset 20 (word 36) has no inline note and is 1 for every model.
        InitConfig(lOffset + 20) = 1

        ' Index 37: 2 for EVRILINA, 1 for every other model.
        If InitValue(0) = "EVRILINA" Then
            InitConfig(lOffset + 21) = 2    'Comport1:客户列表
        Else
            InitConfig(lOffset + 21) = 1    'Comport1:客户列表
        End If

        ' Offsets 22–32 (words 38–48) are the same for every model. Only offset 21 before them and
        ' offset 33 after them differ by model.
        InitConfig(lOffset + 22) = 160 'Comport2:Comport()

        InitConfig(lOffset + 23) = 240 'CenterPhone:中心电话()
        InitConfig(lOffset + 24) = 125 '中央接地调节信号:接地故障模块()
        InitConfig(lOffset + 25) = 125 'SecurityPW：退出工程模式时间()
        InitConfig(lOffset + 26) = 75 'Com2Baud:com2波特率()
        InitConfig(lOffset + 27) = 75 'JBModBusBaud:并机波特率()
        InitConfig(lOffset + 28) = 75 'ExpandsionAddr:输入二()
        InitConfig(lOffset + 29) = 90 '模拟量扩展五六:保留()
        InitConfig(lOffset + 30) = 0 '模拟量扩展七八:保留()
        InitConfig(lOffset + 31) = 120 '报警启用时间:保留()
        InitConfig(lOffset + 32) = 80 '报警启用时间:保留()
        ' Index 49: 0 for EVRILINA, 1 otherwise.
        If InitValue(0) = "EVRILINA" Then
            InitConfig(lOffset + 33) = 0    '调压板机型
        Else
            InitConfig(lOffset + 33) = 1    '706-2L
        End If

        ' Offsets 34–44 are words 50–60 and do not depend on the model.
        InitConfig(lOffset + 34) = 0 '通信类型:保留()
        InitConfig(lOffset + 35) = 0 'First_PowerOn:PC端通信方式()
        InitConfig(lOffset + 36) = 0 '是否正常停机：RPU协议传输方式()
        InitConfig(lOffset + 37) = 42 'ESet：记录运行信息()
        InitConfig(lOffset + 38) = 37 'BSet：停机方式()
        InitConfig(lOffset + 39) = 1 'BatSenseEn:电池充电提示()
        InitConfig(lOffset + 40) = 20 'BatSenseHigh1:历史报警回看条数()
        InitConfig(lOffset + 41) = 30 'BatSenseHigh2:自定义设置()
        InitConfig(lOffset + 42) = 0 'BatSenseOffset:传感器校准()
        InitConfig(lOffset + 43) = 300 'BatSenseType:传感器校准显示()
        InitConfig(lOffset + 44) = 300 '485通讯波特率()

        ' Words 61 and 62 (offsets 45 and 46) depend on the model: EVRILINA gets 0 and 3, and
        ' every other model gets 100 and 5.
        If InitValue(0) = "EVRILINA" Then
            InitConfig(lOffset + 45) = 0    'PI_Bandlimit：
            InitConfig(lOffset + 46) = 3    'HzVgraded:额定电压校准
        Else
            InitConfig(lOffset + 45) = 100  'PI_Bandlimit：
            InitConfig(lOffset + 46) = 5    'HzVadjust:额定电压校准
        End If

        ' Offsets 47–51 are words 63–67 and are common to all models. Offset 51 (word 67) carries
        ' no inline label.
        InitConfig(lOffset + 47) = 500 '报警屏蔽时间()

        InitConfig(lOffset + 48) = 0 '屏蔽超速和停速报警:保留()

        InitConfig(lOffset + 49) = 10 '超频率报警值:
        InitConfig(lOffset + 50) = 113 '停频率报警值:无压停机(0=abled,1=enabled)
        InitConfig(lOffset + 51) = 1

        ' Indices 68–77. The EVRILINS branch writes 0 at word 52 and 85/75 at words 53/54. The
        ' other two branches put 85/75 at words 52/53, so the 超速报警百分比 pair sits one word later
        ' for EVRILINS. Edit each branch against its own layout.
        If InitValue(0) = "EVRILINS" Then
            InitConfig(lOffset + 52) = 0 '紧急停机：紧急停机（0-常开，1-常闭）
            '超速报警百分比
            InitConfig(lOffset + 53) = 85
            InitConfig(lOffset + 54) = 75
            'BREAKER_OFF
            InitConfig(lOffset + 55) = 65535
            '主电压高低阈值
            InitConfig(lOffset + 56) = 0

            ' (105 − 100) / 5 evaluates to 5 / 5 = 1, so word 73 gets 1 for EVRILINS, while the
            ' other two branches put 10 there.
            InitConfig(lOffset + 57) = (105 - 100) / 5
            ' Offsets 58 and 59 (words 74 and 75) are 80 and 30 here, against 30 and 10 in the
            ' other two branches.
            InitConfig(lOffset + 58) = 80
            InitConfig(lOffset + 59) = 30
            InitConfig(lOffset + 60) = 1    'OutPut_Sensor
            '自动调压投入时间
            InitConfig(lOffset + 61) = 3
        ElseIf InitValue(0) = "EVRILINA" Then
            '超速报警百分比
            InitConfig(lOffset + 52) = 85
            InitConfig(lOffset + 53) = 75
            'BREAKER_OFF
            InitConfig(lOffset + 54) = 65535
            ' EVRILINA puts 65535 at both word 70 and word 71. The last branch puts 20 at word 70
            ' and 65535 at word 71. EVRILINS has 65535 only at word 71, because of its one-word
            ' shift.
            InitConfig(lOffset + 55) = 65535
            '主电压高低阈值
            InitConfig(lOffset + 56) = 1
            InitConfig(lOffset + 57) = 10
            InitConfig(lOffset + 58) = 30
            InitConfig(lOffset + 59) = 10
            InitConfig(lOffset + 60) = 1
            '自动调压投入时间
            InitConfig(lOffset + 61) = 0
        Else
            '超速报警百分比
            InitConfig(lOffset + 52) = 85
            InitConfig(lOffset + 53) = 75
            InitConfig(lOffset + 54) = 20
            InitConfig(lOffset + 55) = 65535
            '主电压高低阈值
            InitConfig(lOffset + 56) = 1
            InitConfig(lOffset + 57) = 10
            InitConfig(lOffset + 58) = 30
            InitConfig(lOffset + 59) = 10
            InitConfig(lOffset + 60) = 1
            '自动调压投入时间
            InitConfig(lOffset + 61) = 2
        End If

        ' Offsets 62–76 (words 78–92) follow the model branches and are the same for every model,
        ' so the EVRILINS shift inside the branches does not move them.
        InitConfig(lOffset + 62) = 0    '保留，
        InitConfig(lOffset + 63) = 1    '闭环调速
        InitConfig(lOffset + 64) = 3    '过速值，速度单位%
        InitConfig(lOffset + 65) = 1    'Dance或较远的超速过速保护相对百分比
        InitConfig(lOffset + 66) = 20    '停机机速度值
        InitConfig(lOffset + 67) = 1    '延时时间发动机起动失败关闭时间秒。
        InitConfig(lOffset + 68) = 3    '机油压力
        InitConfig(lOffset + 69) = 1    '机油压力关闭时间秒。
        InitConfig(lOffset + 70) = 20    '冷却水温度
        InitConfig(lOffset + 71) = 1    '冷却水温度关闭时间秒。
        InitConfig(lOffset + 72) = 1    'Preheat functions预热加热器
        InitConfig(lOffset + 73) = 80    'Preheat功能是在开放的温度，摄氏度。
        InitConfig(lOffset + 74) = 1    'Preheat功能的预热加热器，
        InitConfig(lOffset + 75) = 3    'Preheat功能的时间秒关闭。
        InitConfig(lOffset + 76) = 0 '地址并机
        ' Offsets 0–76 made 77 words, so the cursor becomes 16 + 77 = 93 and the next block
        ' occupies words 93–132.
        lOffset = lOffset + 77

        ' Forty-word block starting at 93. Offsets 22, 23 and 33 (words 115, 116 and 126) are not
        ' assigned, so they keep the ReDim default, like their zero-filled neighbours.
        InitConfig(lOffset + 0) = 1    '2.PC通信地址  ()
        InitConfig(lOffset + 1) = 0    'AutoCheckEnable:自动校准模式开关(0k,1open)()
        InitConfig(lOffset + 2) = 1234 'SensorTcal:传感器校准()
        InitConfig(lOffset + 3) = 0    '市电相序:系统节点时间()
        InitConfig(lOffset + 4) = 0 '发电机相序:发电机功率方向()
        InitConfig(lOffset + 5) = 2 'AutoControlTimes:防止精度太大()
        InitConfig(lOffset + 6) = 0 '紧机时延时值
        InitConfig(lOffset + 7) = 0 'OV_Times_RecordOut:缩小系数保护脉冲输出()
        InitConfig(lOffset + 8) = 0 'UV_Times_RecordOut:脉冲输出显示()
        InitConfig(lOffset + 9) = 0 '欠频率报警延时()
        InitConfig(lOffset + 10) = 0 '缺相报警延时()
        InitConfig(lOffset + 11) = 0 '欠频率报警值()
        InitConfig(lOffset + 12) = 0 '保留()
        InitConfig(lOffset + 13) = 0 '保留()
        InitConfig(lOffset + 14) = 0    '保留()
        InitConfig(lOffset + 15) = 0    '保留()
        InitConfig(lOffset + 16) = 0 '保留()
        InitConfig(lOffset + 17) = 0 '保留()
        InitConfig(lOffset + 18) = 0    'AutoControlEnable:保留()
        InitConfig(lOffset + 19) = 0 '保留()
        InitConfig(lOffset + 20) = 0 '调节系数Kp()
        InitConfig(lOffset + 21) = 0 '调节系数Ki()
        InitConfig(lOffset + 24) = 0    '控制死区()
        InitConfig(lOffset + 25) = 0 '控制上限
        InitConfig(lOffset + 26) = 0 '控制下限()
        InitConfig(lOffset + 27) = 0
        InitConfig(lOffset + 28) = 0
        InitConfig(lOffset + 29) = 200
        InitConfig(lOffset + 30) = 0
        InitConfig(lOffset + 31) = 2
        InitConfig(lOffset + 32) = 0
        InitConfig(lOffset + 34) = 0
        InitConfig(lOffset + 35) = 0
        InitConfig(lOffset + 36) = 0
        InitConfig(lOffset + 37) = 0
        InitConfig(lOffset + 38) = 0
        InitConfig(lOffset + 39) = 0
        ' 93 + 40 = 133, where the first group of 35-word records begins.
        lOffset = lOffset + 40

        ' Three 35-word records at 133, 168 and 203 share one layout. Words 0–19 form a header,
        ' and words 20–34 hold fifteen numbers written unchanged into each record. The loop runs
        ' for i = 0, 1 and 2 only to count three, and the cursor ends at 133 + 3·35 = 238.
        For i = 0 To 2
            '油温
            InitConfig(lOffset + 0) = 2 '类型
            InitConfig(lOffset + 1) = 1 '冲灭起始时的状态
            InitConfig(lOffset + 2) = 80 '摄氏度的开始冲灭
            InitConfig(lOffset + 3) = 1000 '报警冲灭的时间趋势
            InitConfig(lOffset + 4) = 1 '显示在GUI
            InitConfig(lOffset + 5) = 1 'Active文本使用正常
            InitConfig(lOffset + 6) = 98 '低于警报阈值摄氏度
            InitConfig(lOffset + 7) = 5 '摄氏度所需的低于警报阈值。
            InitConfig(lOffset + 8) = 0 '高警报阈值摄氏度
            InitConfig(lOffset + 9) = 0 '摄氏度所需的高于警报阈值。
            InitConfig(lOffset + 10) = 5 '持续时间秒，考虑阈值过去了，否则传感器故障是命中。
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92 '正常显示
            InitConfig(lOffset + 13) = 88 '发生故障的阈值
            InitConfig(lOffset + 14) = 2 '报警显示
            InitConfig(lOffset + 15) = 0 '显示故障
            InitConfig(lOffset + 16) = 0 '显示在GUI.
            InitConfig(lOffset + 17) = 0    '冲灭起始时的状态.
            InitConfig(lOffset + 18) = 2 '类型温度传感器()
            InitConfig(lOffset + 19) = 0 '使用非线性曲线()
            InitConfig(lOffset + 20) = 21
            InitConfig(lOffset + 21) = 28
            InitConfig(lOffset + 22) = 39
            InitConfig(lOffset + 23) = 56
            InitConfig(lOffset + 24) = 116
            InitConfig(lOffset + 25) = 258
            InitConfig(lOffset + 26) = 300
            InitConfig(lOffset + 27) = 140
            InitConfig(lOffset + 28) = 110
            InitConfig(lOffset + 29) = 100
            InitConfig(lOffset + 30) = 90
            InitConfig(lOffset + 31) = 80
            InitConfig(lOffset + 32) = 60
            InitConfig(lOffset + 33) = 40
            InitConfig(lOffset + 34) = 20
            lOffset = lOffset + 35
        Next
        ' A single record at 238 with its own values, including 3 at word 0 and a different
        ' fifteen-number tail at words 20–34. It ends at 272, leaving the cursor at 273.
        InitConfig(lOffset + 0) = 3 '类型(0001 0000)
        InitConfig(lOffset + 1) = 4 '冲灭起始时的状态.
        InitConfig(lOffset + 2) = 0 '摄氏度的开始冲灭()
        InitConfig(lOffset + 3) = 100 '报警冲灭的时间趋势()
        InitConfig(lOffset + 4) = 1 '显示在GUI()
        InitConfig(lOffset + 5) = 0 '活动文本使用正常()
        InitConfig(lOffset + 6) = 0 '低警报的冲灭阈值摄氏。
        InitConfig(lOffset + 7) = 0 '低警报的冲灭阈值摄氏。
        InitConfig(lOffset + 8) = 0 '高警报阈值的冲灭摄氏。
        InitConfig(lOffset + 9) = 0 '高警报阈值的冲灭摄氏。
        InitConfig(lOffset + 10) = 5 '延迟以秒为单位的考虑阈值穿过阈值突破了，否则传感器故障是命中。
        InitConfig(lOffset + 11) = 0 '警报指数报警启用传感器()
        InitConfig(lOffset + 12) = 0 '正常显示()
        InitConfig(lOffset + 13) = 0 '冲灭阈值()
        InitConfig(lOffset + 14) = 0 '报警显示()
        InitConfig(lOffset + 15) = 1 '故障显示()
        InitConfig(lOffset + 16) = 10 '显示在GUI.摄氏度()
        InitConfig(lOffset + 17) = 15 '滤波处理()
        InitConfig(lOffset + 18) = 2 '类型温度传感器()
        InitConfig(lOffset + 19) = 0 '使用非线性曲线()
        InitConfig(lOffset + 20) = 20
        InitConfig(lOffset + 21) = 40
        InitConfig(lOffset + 22) = 80
        InitConfig(lOffset + 23) = 100
        InitConfig(lOffset + 24) = 120
        InitConfig(lOffset + 25) = 160
        InitConfig(lOffset + 26) = 200
        InitConfig(lOffset + 27) = 0
        InitConfig(lOffset + 28) = 10
        InitConfig(lOffset + 29) = 20
        InitConfig(lOffset + 30) = 40
        InitConfig(lOffset + 31) = 50
        InitConfig(lOffset + 32) = 60
        InitConfig(lOffset + 33) = 80
        InitConfig(lOffset + 34) = 100
        lOffset = lOffset + 35

        ' Four records (i = 5 To 8) at 273, 308, 343 and 378 reuse the tail of the records at 133
        ' but change the header. For example, word 0 is 1, and words 8 and 9 are 1 and 95 instead
        ' of 0 and 0. The cursor ends at 413.
        For i = 5 To 8
            InitConfig(lOffset + 0) = 1 'PT100油温(0000 0001)
            InitConfig(lOffset + 1) = 1 '冲灭起始时的状态.
            InitConfig(lOffset + 2) = 80 '摄氏度的开始冲灭()
            InitConfig(lOffset + 3) = 1000 '报警冲灭的时间趋势()
            InitConfig(lOffset + 4) = 1 '显示在GUI()
            InitConfig(lOffset + 5) = 0 '活动文本使用正常()
            InitConfig(lOffset + 6) = 0 '低警报阈值摄氏。
            InitConfig(lOffset + 7) = 0 '低警报的冲灭阈值摄氏。
            InitConfig(lOffset + 8) = 1 '高警报阈值摄氏。
            InitConfig(lOffset + 9) = 95 '高警报阈值的冲灭摄氏。
            InitConfig(lOffset + 10) = 5 '延迟以秒为单位的考虑阈值穿过阈值突破了，否则传感器故障是命中。
            InitConfig(lOffset + 11) = 0 '警报索引报警启用传感器()
            InitConfig(lOffset + 12) = 0 '正常显示()
            InitConfig(lOffset + 13) = 0 '冲灭阈值()
            InitConfig(lOffset + 14) = 0 '报警显示()
            InitConfig(lOffset + 15) = 1 '故障显示()
            InitConfig(lOffset + 16) = 124 '显示在GUI.摄氏度()
            InitConfig(lOffset + 17) = 138 '滤波处理()
            InitConfig(lOffset + 18) = 2 '类型温度传感器()
            InitConfig(lOffset + 19) = 0 '使用非线性曲线()
            InitConfig(lOffset + 20) = 21
            InitConfig(lOffset + 21) = 28
            InitConfig(lOffset + 22) = 39
            InitConfig(lOffset + 23) = 56
            InitConfig(lOffset + 24) = 116
            InitConfig(lOffset + 25) = 258
            InitConfig(lOffset + 26) = 300
            InitConfig(lOffset + 27) = 140
            InitConfig(lOffset + 28) = 110
            InitConfig(lOffset + 29) = 100
            InitConfig(lOffset + 30) = 90
            InitConfig(lOffset + 31) = 80
            InitConfig(lOffset + 32) = 60
            InitConfig(lOffset + 33) = 40
            InitConfig(lOffset + 34) = 20
            lOffset = lOffset + 35
        Next

        ' Two records at 413 and 448 with the same tail. Their header puts 600 at word 6 and 550
        ' at words 12 and 13. The cursor ends at 413 + 2·35 = 483, the address reused by the reset
        ' below.
        For i = 9 To 10
            InitConfig(lOffset + 0) = 1
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 1000
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 0
            InitConfig(lOffset + 6) = 600
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 0
            InitConfig(lOffset + 12) = 550
            InitConfig(lOffset + 13) = 550
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            InitConfig(lOffset + 19) = 0
            InitConfig(lOffset + 20) = 21
            InitConfig(lOffset + 21) = 28
            InitConfig(lOffset + 22) = 39
            InitConfig(lOffset + 23) = 56
            InitConfig(lOffset + 24) = 116
            InitConfig(lOffset + 25) = 258
            InitConfig(lOffset + 26) = 300
            InitConfig(lOffset + 27) = 140
            InitConfig(lOffset + 28) = 110
            InitConfig(lOffset + 29) = 100
            InitConfig(lOffset + 30) = 90
            InitConfig(lOffset + 31) = 80
            InitConfig(lOffset + 32) = 60
            InitConfig(lOffset + 33) = 40
            InitConfig(lOffset + 34) = 20
            lOffset = lOffset + 35
        Next

        ' Eighteen six-word records fill words 483–590. Each gets 20 at word 4 and 0 everywhere
        ' else.
        For i = 1 To 18
            InitConfig(lOffset + 0) = 0    '传感器故障(0000 0001)
            InitConfig(lOffset + 1) = 0    '传感器故障时的超时()
            InitConfig(lOffset + 2) = 0    '传感器故障电阻室第一个故障值启用。()
            InitConfig(lOffset + 3) = 0    '电阻室第一部分的故障值.
            InitConfig(lOffset + 4) = 20    '延迟显示()
            InitConfig(lOffset + 5) = 0 '保留()
            lOffset = lOffset + 6
        Next

        ' Resetting to 483 returns to the start of the eighteen records just written so that
        ' individual words can be overwritten. The literal equals the cursor value that loop
        ' started from, so changing any record count above means changing this literal too. Offset
        ' 6·r is word 0 of record r, while offsets such as 14, 20 and 25 fall on other words of
        ' records 2, 3 and 4.
        lOffset = 483
        InitConfig(lOffset + 0) = 15
        InitConfig(lOffset + 6) = 16
        InitConfig(lOffset + 12) = 1
        InitConfig(lOffset + 14) = 0
        InitConfig(lOffset + 15) = 0
        InitConfig(lOffset + 18) = 1
        InitConfig(lOffset + 20) = 2
        InitConfig(lOffset + 21) = 0
        InitConfig(lOffset + 24) = 1
        InitConfig(lOffset + 26) = 0
        InitConfig(lOffset + 25) = 0
        ' This sets word 0 of records 0, 1, 5 and 6. EVRILINA ends with 15, 16, 9, 10. Every
        ' other model overwrites the 15 and 16 set above and ends with 9, 10, 4, 5, so these
        ' writes must stay after those two.
        If InitValue(0) = "EVRILINA" Then
            InitConfig(lOffset + 30) = 9
            InitConfig(lOffset + 36) = 10
        Else
            InitConfig(lOffset + 0) = 9
            InitConfig(lOffset + 6) = 10
            InitConfig(lOffset + 30) = 4
            InitConfig(lOffset + 36) = 5
        End If

        ' Offsets 42–102 in steps of 6 set word 0 of records 7–17. Records 7, 8 and 9 get 11, 12
        ' and 31, and records 10–17 get 0. The cursor then jumps to 483 + 18·6 = 591.
        InitConfig(lOffset + 42) = 11
        InitConfig(lOffset + 48) = 12
        InitConfig(lOffset + 54) = 31
        InitConfig(lOffset + 60) = 0
        InitConfig(lOffset + 66) = 0
        InitConfig(lOffset + 72) = 0
        InitConfig(lOffset + 78) = 0
        InitConfig(lOffset + 84) = 0
        InitConfig(lOffset + 90) = 0
        InitConfig(lOffset + 96) = 0
        InitConfig(lOffset + 102) = 0
        lOffset = lOffset + 108

        ' Fourteen all-zero seven-word records fill words 591–688.
        For i = 1 To 14
            InitConfig(lOffset + 0) = 0    '传感器(0000 0001)
            InitConfig(lOffset + 1) = 0    '传感器故障()
            InitConfig(lOffset + 2) = 0    '传感器循环传感器时的超时故障()
            InitConfig(lOffset + 3) = 0    '传感器故障时的超时()
            InitConfig(lOffset + 4) = 0    '传感器故障电阻室第一部分是启用()
            InitConfig(lOffset + 5) = 0    '报警指数报警第一次启用()
            InitConfig(lOffset + 6) = 0    '传感器某些文件()
            lOffset = lOffset + 7
        Next

        ' The reset to 591 revisits those fourteen records. Offsets 0, 7, …, 91 (91 = 13·7) are
        ' word 0 of each one: record 0 gets 8, record 1 gets 71, and records 10–13 get 0.
        lOffset = 591
        InitConfig(lOffset + 0) = 8 ' PC校准模型()
        InitConfig(lOffset + 7) = 71 '市电模型()
        InitConfig(lOffset + 14) = 75 '发电机模型()
        InitConfig(lOffset + 21) = 3 ' PC校准模型()
        InitConfig(lOffset + 28) = 18 '市电模型()
        InitConfig(lOffset + 35) = 49 '发电机模型()
        InitConfig(lOffset + 42) = 27 ' CT2模型()
        InitConfig(lOffset + 49) = 2 ' CT2模型()
        InitConfig(lOffset + 56) = 15 'PC校准模型()
        InitConfig(lOffset + 63) = 50 '发电机模型()

        InitConfig(lOffset + 70) = 0 'SensorTcal:传感器校准()
        InitConfig(lOffset + 77) = 0 '保留()
        InitConfig(lOffset + 84) = 0 '保留()
        InitConfig(lOffset + 91) = 0 'Fcal_Roll: all Roll for adjust()

        ' 689 = 591 + 14·7, the first word after the seven-word records.
        lOffset = 689

        ' Sixteen records in the 35-word layout of the records at 133, tail included, fill words
        ' 689–1248.
        For i = 1 To 16
            InitConfig(lOffset + 0) = 2 '类型
            InitConfig(lOffset + 1) = 1 '冲灭起始时的状态
            InitConfig(lOffset + 2) = 80 '摄氏度的开始冲灭
            InitConfig(lOffset + 3) = 1000 '报警冲灭的时间趋势
            InitConfig(lOffset + 4) = 1 '显示在GUI
            InitConfig(lOffset + 5) = 1 'Active文本使用正常
            InitConfig(lOffset + 6) = 98 '低于警报阈值摄氏度
            InitConfig(lOffset + 7) = 5 '摄氏度所需的低于警报阈值。
            InitConfig(lOffset + 8) = 0 '高警报阈值摄氏度
            InitConfig(lOffset + 9) = 0 '摄氏度所需的高于警报阈值。
            InitConfig(lOffset + 10) = 5 '持续时间秒，考虑阈值过去了，否则传感器故障是命中。
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92 '正常显示
            InitConfig(lOffset + 13) = 88 '发生故障的阈值
            InitConfig(lOffset + 14) = 2 '报警显示
            InitConfig(lOffset + 15) = 0 '显示故障
            InitConfig(lOffset + 16) = 0 '显示在GUI.
            InitConfig(lOffset + 17) = 0    '冲灭起始时的状态.
            InitConfig(lOffset + 18) = 2 '类型温度传感器()
            InitConfig(lOffset + 19) = 0 '使用非线性曲线()
            InitConfig(lOffset + 20) = 21
            InitConfig(lOffset + 21) = 28
            InitConfig(lOffset + 22) = 39
            InitConfig(lOffset + 23) = 56
            InitConfig(lOffset + 24) = 116
            InitConfig(lOffset + 25) = 258
            InitConfig(lOffset + 26) = 300
            InitConfig(lOffset + 27) = 140
            InitConfig(lOffset + 28) = 110
            InitConfig(lOffset + 29) = 100
            InitConfig(lOffset + 30) = 90
            InitConfig(lOffset + 31) = 80
            InitConfig(lOffset + 32) = 60
            InitConfig(lOffset + 33) = 40
            InitConfig(lOffset + 34) = 20
            lOffset = lOffset + 35
        Next

        ' Next come sixteen six-word records at 1249–1344 with 20 at word 4. After them are two
        ' runs of sixteen all-zero seven-word records, at 1345–1456 and 1457–1568.
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 0
            InitConfig(lOffset + 2) = 0
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 20
            InitConfig(lOffset + 5) = 0
            lOffset = lOffset + 6
        Next
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0 '传感器()
            InitConfig(lOffset + 1) = 0 '传感器故障()
            InitConfig(lOffset + 2) = 0 '传感器循环传感器时的超时故障()
            InitConfig(lOffset + 3) = 0 '传感器故障时的超时()
            InitConfig(lOffset + 4) = 0    '传感器故障电阻室第一个故障值启用。()
            InitConfig(lOffset + 5) = 0    '传感器其他文件的行为()
            InitConfig(lOffset + 6) = 0    '传感器KP保存，详见小气候报表()
            lOffset = lOffset + 7
        Next
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0 '传感器()
            InitConfig(lOffset + 1) = 0 '传感器故障()
            InitConfig(lOffset + 2) = 0 '传感器循环传感器时的超时故障()
            InitConfig(lOffset + 3) = 0 '传感器故障时的超时()
            InitConfig(lOffset + 4) = 0    '传感器故障电阻室第一个故障值启用。()
            InitConfig(lOffset + 5) = 0    '传感器其他文件的行为()
            InitConfig(lOffset + 6) = 0    '传感器KP保存，详见小气候报表()
            lOffset = lOffset + 7
        Next

        '端口模拟量模块1
        For i = 1 To 16
            ' A second group repeats the same four-part layout: 35-word records at 1569–2128,
            ' six-word records at 2129–2224, and seven-word records at 2225–2336 and 2337–2448.
            InitConfig(lOffset + 0) = 2 '类型
            InitConfig(lOffset + 1) = 1 '冲灭起始时的状态
            InitConfig(lOffset + 2) = 80 '摄氏度的开始冲灭
            InitConfig(lOffset + 3) = 1000 '报警冲灭的时间趋势
            InitConfig(lOffset + 4) = 1 '显示在GUI
            InitConfig(lOffset + 5) = 1 'Active文本使用正常
            InitConfig(lOffset + 6) = 98 '低于警报阈值摄氏度
            InitConfig(lOffset + 7) = 5 '摄氏度所需的低于警报阈值。
            InitConfig(lOffset + 8) = 0 '高警报阈值摄氏度
            InitConfig(lOffset + 9) = 0 '摄氏度所需的高于警报阈值。
            InitConfig(lOffset + 10) = 5 '持续时间秒，考虑阈值过去了，否则传感器故障是命中。
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92 '正常显示
            InitConfig(lOffset + 13) = 88 '发生故障的阈值
            InitConfig(lOffset + 14) = 2 '报警显示
            InitConfig(lOffset + 15) = 0 '显示故障
            InitConfig(lOffset + 16) = 0 '显示在GUI.
            InitConfig(lOffset + 17) = 0    '冲灭起始时的状态.
            InitConfig(lOffset + 18) = 2 '类型温度传感器()
            InitConfig(lOffset + 19) = 0 '使用非线性曲线()
            InitConfig(lOffset + 20) = 21
            InitConfig(lOffset + 21) = 28
            InitConfig(lOffset + 22) = 39
            InitConfig(lOffset + 23) = 56
            InitConfig(lOffset + 24) = 116
            InitConfig(lOffset + 25) = 258
            InitConfig(lOffset + 26) = 300
            InitConfig(lOffset + 27) = 140
            InitConfig(lOffset + 28) = 110
            InitConfig(lOffset + 29) = 100
            InitConfig(lOffset + 30) = 90
            InitConfig(lOffset + 31) = 80
            InitConfig(lOffset + 32) = 60
            InitConfig(lOffset + 33) = 40
            InitConfig(lOffset + 34) = 20
            lOffset = lOffset + 35
        Next

        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 0
            InitConfig(lOffset + 2) = 0
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 20
            InitConfig(lOffset + 5) = 0
            lOffset = lOffset + 6
        Next
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 0
            InitConfig(lOffset + 2) = 0
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 0
            InitConfig(lOffset + 5) = 0
            InitConfig(lOffset + 6) = 0
            lOffset = lOffset + 7
        Next
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 0
            InitConfig(lOffset + 2) = 0
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 0
            InitConfig(lOffset + 5) = 0
            InitConfig(lOffset + 6) = 0
            lOffset = lOffset + 7
        Next
        ' Five four-word records at 2449–2468, each with 20 at word 2. The cursor ends at 2469.
        For i = 1 To 5
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 0
            InitConfig(lOffset + 2) = 20
            InitConfig(lOffset + 3) = 0
            lOffset = lOffset + 4
        Next

        ' Subtracting 20 (five records of four words) brings the cursor back to 2449. Offsets 0–16
        ' in steps of 4 set word 0 of those records to 1, 1, 1, 1 and 2. Offsets 20–45 run past
        ' them into words 2469–2494, which nothing earlier wrote.
        lOffset = lOffset - 20
        InitConfig(lOffset + 0) = 1
        InitConfig(lOffset + 4) = 1
        InitConfig(lOffset + 8) = 1
        InitConfig(lOffset + 12) = 1
        InitConfig(lOffset + 16) = 2
        InitConfig(lOffset + 20) = 1
        InitConfig(lOffset + 21) = 0
        InitConfig(lOffset + 22) = 118
        InitConfig(lOffset + 23) = 1500
        InitConfig(lOffset + 24) = 25
        InitConfig(lOffset + 25) = 0
        InitConfig(lOffset + 26) = 0
        InitConfig(lOffset + 27) = 0
        InitConfig(lOffset + 28) = 115
        InitConfig(lOffset + 29) = 1
        InitConfig(lOffset + 30) = 110
        InitConfig(lOffset + 31) = 108
        InitConfig(lOffset + 32) = 240
        InitConfig(lOffset + 33) = 125
        InitConfig(lOffset + 34) = 125
        InitConfig(lOffset + 35) = 80
        InitConfig(lOffset + 36) = 80
        ' Words 2486 and 2487 (2449 + 37 and 2449 + 38) are 0 for RPU560B and 80 and 100 for every
        ' other model. This is the only test for RPU560B in the numeric defaults.
        If InitValue(0) = "RPU560B" Then
            InitConfig(lOffset + 37) = 0
            InitConfig(lOffset + 38) = 0
        Else
            InitConfig(lOffset + 37) = 80
            InitConfig(lOffset + 38) = 100
        End If
        InitConfig(lOffset + 39) = 1
        InitConfig(lOffset + 40) = 0
        InitConfig(lOffset + 41) = 1
        InitConfig(lOffset + 42) = 0
        InitConfig(lOffset + 43) = 0
        InitConfig(lOffset + 44) = 0
        InitConfig(lOffset + 45) = 0

        ' Two more 35-word records in the layout of the records at 133 fill 2499–2568. Words
        ' 2495–2498, between this block and the one above, are not assigned.
        lOffset = 2499
        For i = 0 To 1
            InitConfig(lOffset + 0) = 2
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 1000
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            InitConfig(lOffset + 19) = 0
            InitConfig(lOffset + 20) = 21
            InitConfig(lOffset + 21) = 28
            InitConfig(lOffset + 22) = 39
            InitConfig(lOffset + 23) = 56
            InitConfig(lOffset + 24) = 116
            InitConfig(lOffset + 25) = 258
            InitConfig(lOffset + 26) = 300
            InitConfig(lOffset + 27) = 140
            InitConfig(lOffset + 28) = 110
            InitConfig(lOffset + 29) = 100
            InitConfig(lOffset + 30) = 90
            InitConfig(lOffset + 31) = 80
            InitConfig(lOffset + 32) = 60
            InitConfig(lOffset + 33) = 40
            InitConfig(lOffset + 34) = 20
            lOffset = lOffset + 35
        Next

        ' Sixteen 19-word records at 2583–2886 use one template. Call it A: 1000 at word 3, 500 at
        ' word 6, 100 at word 9, and 130 and 110 at words 16 and 17. Word 0 is written as 0 in
        ' each record; the first record's word 0 is set further down.
        lOffset = 2583
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 1000
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 0
            InitConfig(lOffset + 6) = 500
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 100
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 0
            InitConfig(lOffset + 12) = 500
            InitConfig(lOffset + 13) = 450
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 130
            InitConfig(lOffset + 17) = 110
            InitConfig(lOffset + 18) = 2
            lOffset = lOffset + 19
        Next
        ' These six words start just past the block, at 2583 + 16·19 = 2887, and run to 2892,
        ' holding the pair 0, 2 three times.
        InitConfig(2887) = 0
        InitConfig(2888) = 2
        InitConfig(2889) = 0
        InitConfig(2890) = 2
        InitConfig(2891) = 0
        InitConfig(2892) = 2

        ' Words 2893–3196 hold sixteen records of a second template, B. It differs from A at words
        ' 3, 5, 6, 9, 11, 12, 13, 16 and 17; for example, word 3 is 0 instead of 1000.
        lOffset = 2893
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            lOffset = lOffset + 19
        Next

        ' Words 3197–3500 repeat the template-A block, and the six pair words at 3501–3506 follow
        ' it.
        lOffset = 3197
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 1000
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 0
            InitConfig(lOffset + 6) = 500
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 100
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 0
            InitConfig(lOffset + 12) = 500
            InitConfig(lOffset + 13) = 450
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 130
            InitConfig(lOffset + 17) = 110
            InitConfig(lOffset + 18) = 2
            lOffset = lOffset + 19
        Next
        InitConfig(3501) = 0
        InitConfig(3502) = 2
        InitConfig(3503) = 0
        InitConfig(3504) = 2
        InitConfig(3505) = 0
        InitConfig(3506) = 2

        ' Words 3507–3810 hold template-B records again. 3507 + 16·19 = 3811 is where the mixed
        ' block begins.
        lOffset = 3507
        For i = 1 To 16
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            lOffset = lOffset + 19
        Next

        ' The block at 3811 mixes templates: one template-A record, then eight template-B records
        ' for i = 2 To 9. Nine records end at 3811 + 9·19 = 3982.
        lOffset = 3811
        InitConfig(lOffset + 0) = 0
        InitConfig(lOffset + 1) = 1
        InitConfig(lOffset + 2) = 80
        InitConfig(lOffset + 3) = 1000
        InitConfig(lOffset + 4) = 1
        InitConfig(lOffset + 5) = 0
        InitConfig(lOffset + 6) = 500
        InitConfig(lOffset + 7) = 5
        InitConfig(lOffset + 8) = 0
        InitConfig(lOffset + 9) = 100
        InitConfig(lOffset + 10) = 5
        InitConfig(lOffset + 11) = 0
        InitConfig(lOffset + 12) = 500
        InitConfig(lOffset + 13) = 450
        InitConfig(lOffset + 14) = 2
        InitConfig(lOffset + 15) = 0
        InitConfig(lOffset + 16) = 130
        InitConfig(lOffset + 17) = 110
        InitConfig(lOffset + 18) = 2
        lOffset = lOffset + 19
        For i = 2 To 9
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            lOffset = lOffset + 19
        Next
        ' Word 0 of the template-A record at 3811 was written as 0 above and becomes 1 here, after
        ' the loop.
        InitConfig(3811) = 1
        ' Words 3982–3990 are zero. Three runs then start at 3991, 3999 and 4007, each holding 2,
        ' 0, 1800, 1, 0, 0, 1. The first two runs are each followed by a single 0 (3998 and 4006),
        ' and the third ends at 4013, just before the next block.
        InitConfig(3982) = 0
        InitConfig(3983) = 0
        InitConfig(3984) = 0
        InitConfig(3985) = 0
        InitConfig(3986) = 0
        InitConfig(3987) = 0
        InitConfig(3988) = 0
        InitConfig(3989) = 0
        InitConfig(3990) = 0
        InitConfig(3991) = 2
        InitConfig(3992) = 0
        InitConfig(3993) = 1800
        InitConfig(3994) = 1
        InitConfig(3995) = 0
        InitConfig(3996) = 0
        InitConfig(3997) = 1
        InitConfig(3998) = 0
        InitConfig(3999) = 2
        InitConfig(4000) = 0
        InitConfig(4001) = 1800
        InitConfig(4002) = 1
        InitConfig(4003) = 0
        InitConfig(4004) = 0
        InitConfig(4005) = 1
        InitConfig(4006) = 0
        InitConfig(4007) = 2
        InitConfig(4008) = 0
        InitConfig(4009) = 1800
        InitConfig(4010) = 1
        InitConfig(4011) = 0
        InitConfig(4012) = 0
        InitConfig(4013) = 1

        ' 4014 repeats the shape of the block at 3811: one template-A record and eight template-B
        ' records, ending at 4014 + 171 = 4185.
        lOffset = 4014
        InitConfig(lOffset + 0) = 0
        InitConfig(lOffset + 1) = 1
        InitConfig(lOffset + 2) = 80
        InitConfig(lOffset + 3) = 1000
        InitConfig(lOffset + 4) = 1
        InitConfig(lOffset + 5) = 0
        InitConfig(lOffset + 6) = 500
        InitConfig(lOffset + 7) = 5
        InitConfig(lOffset + 8) = 0
        InitConfig(lOffset + 9) = 100
        InitConfig(lOffset + 10) = 5
        InitConfig(lOffset + 11) = 0
        InitConfig(lOffset + 12) = 500
        InitConfig(lOffset + 13) = 450
        InitConfig(lOffset + 14) = 2
        InitConfig(lOffset + 15) = 0
        InitConfig(lOffset + 16) = 130
        InitConfig(lOffset + 17) = 110
        InitConfig(lOffset + 18) = 2
        lOffset = lOffset + 19
        For i = 2 To 9
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            lOffset = lOffset + 19
        Next
        ' Words 4185–4216 mirror 3982–4013 shifted by 203, with the runs at 4194, 4202 and 4210.
        InitConfig(4185) = 0
        InitConfig(4186) = 0
        InitConfig(4187) = 0
        InitConfig(4188) = 0
        InitConfig(4189) = 0
        InitConfig(4190) = 0
        InitConfig(4191) = 0
        InitConfig(4192) = 0
        InitConfig(4193) = 0
        InitConfig(4194) = 2
        InitConfig(4195) = 0
        InitConfig(4196) = 1800
        InitConfig(4197) = 1
        InitConfig(4198) = 0
        InitConfig(4199) = 0
        InitConfig(4200) = 1
        InitConfig(4201) = 0
        InitConfig(4202) = 2
        InitConfig(4203) = 0
        InitConfig(4204) = 1800
        InitConfig(4205) = 1
        InitConfig(4206) = 0
        InitConfig(4207) = 0
        InitConfig(4208) = 1
        InitConfig(4209) = 0
        InitConfig(4210) = 2
        InitConfig(4211) = 0
        InitConfig(4212) = 1800
        InitConfig(4213) = 1
        InitConfig(4214) = 0
        InitConfig(4215) = 0
        InitConfig(4216) = 1
        ' These six writes set word 0 of the first record in each 19-word block. Blocks that begin
        ' with template A get 1, and the template-B blocks at 2893 and 3507 get 2. They must
        ' follow every loop above, since those loops wrote 0 to the same words.
        InitConfig(2583) = 1
        InitConfig(2893) = 2
        InitConfig(3197) = 1
        InitConfig(3507) = 2
        InitConfig(3811) = 1
        InitConfig(4014) = 1

        ' Twelve 19-word records start at 4217. The first is template A with word 0 set to 2
        ' directly. The loop for i = 2 To 12 adds eleven template-B records, ending at 4217 +
        ' 12·19 = 4445.
        lOffset = 4217
        InitConfig(lOffset + 0) = 2
        InitConfig(lOffset + 1) = 1
        InitConfig(lOffset + 2) = 80
        InitConfig(lOffset + 3) = 1000
        InitConfig(lOffset + 4) = 1
        InitConfig(lOffset + 5) = 0
        InitConfig(lOffset + 6) = 500
        InitConfig(lOffset + 7) = 5
        InitConfig(lOffset + 8) = 0
        InitConfig(lOffset + 9) = 100
        InitConfig(lOffset + 10) = 5
        InitConfig(lOffset + 11) = 0
        InitConfig(lOffset + 12) = 500
        InitConfig(lOffset + 13) = 450
        InitConfig(lOffset + 14) = 2
        InitConfig(lOffset + 15) = 0
        InitConfig(lOffset + 16) = 130
        InitConfig(lOffset + 17) = 110
        InitConfig(lOffset + 18) = 2
        lOffset = lOffset + 19
        For i = 2 To 12
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 0
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            lOffset = lOffset + 19
        Next

        ' 4369 = 4217 + 8·19 and 4388 = 4217 + 9·19, so these two blocks overwrite records 8 and 9
        ' of the run above with template A and word 0 = 1. They take effect only because they come
        ' after that loop.
        lOffset = 4369
        InitConfig(lOffset + 0) = 1
        InitConfig(lOffset + 1) = 1
        InitConfig(lOffset + 2) = 80
        InitConfig(lOffset + 3) = 1000
        InitConfig(lOffset + 4) = 1
        InitConfig(lOffset + 5) = 0
        InitConfig(lOffset + 6) = 500
        InitConfig(lOffset + 7) = 5
        InitConfig(lOffset + 8) = 0
        InitConfig(lOffset + 9) = 100
        InitConfig(lOffset + 10) = 5
        InitConfig(lOffset + 11) = 0
        InitConfig(lOffset + 12) = 500
        InitConfig(lOffset + 13) = 450
        InitConfig(lOffset + 14) = 2
        InitConfig(lOffset + 15) = 0
        InitConfig(lOffset + 16) = 130
        InitConfig(lOffset + 17) = 110
        InitConfig(lOffset + 18) = 2

        lOffset = 4388
        InitConfig(lOffset + 0) = 1
        InitConfig(lOffset + 1) = 1
        InitConfig(lOffset + 2) = 80
        InitConfig(lOffset + 3) = 1000
        InitConfig(lOffset + 4) = 1
        InitConfig(lOffset + 5) = 0
        InitConfig(lOffset + 6) = 500
        InitConfig(lOffset + 7) = 5
        InitConfig(lOffset + 8) = 0
        InitConfig(lOffset + 9) = 100
        InitConfig(lOffset + 10) = 5
        InitConfig(lOffset + 11) = 0
        InitConfig(lOffset + 12) = 500
        InitConfig(lOffset + 13) = 450
        InitConfig(lOffset + 14) = 2
        InitConfig(lOffset + 15) = 0
        InitConfig(lOffset + 16) = 130
        InitConfig(lOffset + 17) = 110
        InitConfig(lOffset + 18) = 2
        ' Six zero words at 4445–4450 follow the last of the twelve records.
        InitConfig(4445) = 0
        InitConfig(4446) = 0
        InitConfig(4447) = 0
        InitConfig(4448) = 0
        InitConfig(4449) = 0
        InitConfig(4450) = 0

        ' Eight 35-word records at 4451–4730. Apart from word 0, the header matches the records at
        ' 133, but words 20–34 hold a different fifteen-number tail.
        lOffset = 4451
        For i = 1 To 8
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 1000
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            InitConfig(lOffset + 19) = 0
            InitConfig(lOffset + 20) = 5
            InitConfig(lOffset + 21) = 10
            InitConfig(lOffset + 22) = 15
            InitConfig(lOffset + 23) = 20
            InitConfig(lOffset + 24) = 30
            InitConfig(lOffset + 25) = 40
            InitConfig(lOffset + 26) = 45
            InitConfig(lOffset + 27) = 0
            InitConfig(lOffset + 28) = 0
            InitConfig(lOffset + 29) = 125
            InitConfig(lOffset + 30) = 250
            InitConfig(lOffset + 31) = 375
            InitConfig(lOffset + 32) = 635
            InitConfig(lOffset + 33) = 875
            InitConfig(lOffset + 34) = 1000
            lOffset = lOffset + 35
        Next
        ' After the loop has written 0 there, word 0 of the first record only becomes 2. The block
        ' ends at 4451 + 8·35 = 4731, where the register map starts.
        InitConfig(4451) = 2

        ' A second copy of the same eight records fills 11017–11296, and the first record's word 0
        ' gets the same change afterwards.
        lOffset = 11017
        For i = 1 To 8
            InitConfig(lOffset + 0) = 0
            InitConfig(lOffset + 1) = 1
            InitConfig(lOffset + 2) = 80
            InitConfig(lOffset + 3) = 1000
            InitConfig(lOffset + 4) = 1
            InitConfig(lOffset + 5) = 1
            InitConfig(lOffset + 6) = 98
            InitConfig(lOffset + 7) = 5
            InitConfig(lOffset + 8) = 0
            InitConfig(lOffset + 9) = 0
            InitConfig(lOffset + 10) = 5
            InitConfig(lOffset + 11) = 1
            InitConfig(lOffset + 12) = 92
            InitConfig(lOffset + 13) = 88
            InitConfig(lOffset + 14) = 2
            InitConfig(lOffset + 15) = 0
            InitConfig(lOffset + 16) = 0
            InitConfig(lOffset + 17) = 0
            InitConfig(lOffset + 18) = 2
            InitConfig(lOffset + 19) = 0
            InitConfig(lOffset + 20) = 5
            InitConfig(lOffset + 21) = 10
            InitConfig(lOffset + 22) = 15
            InitConfig(lOffset + 23) = 20
            InitConfig(lOffset + 24) = 30
            InitConfig(lOffset + 25) = 40
            InitConfig(lOffset + 26) = 45
            InitConfig(lOffset + 27) = 0
            InitConfig(lOffset + 28) = 0
            InitConfig(lOffset + 29) = 125
            InitConfig(lOffset + 30) = 250
            InitConfig(lOffset + 31) = 375
            InitConfig(lOffset + 32) = 635
            InitConfig(lOffset + 33) = 875
            InitConfig(lOffset + 34) = 1000
            lOffset = lOffset + 35
        Next
        InitConfig(11017) = 2

        ' A 500-word register map at 4731 = 4451 + 8·35, with entry i at 4731 + i. Each loop
        ' maps a run of entries onto a run of targets. The subtracted terms add up to the
        ' first entry of the run, so each run starts on its round target. For EVRILINA: 0–107
        ' → 0–107, 108–203 → 256–351, 204–233 → 768–797, 234–235 → 1024–1025, 236–245 →
        ' 29440–29449, 246–499 → 30720–30973. For example, 204 + 768 − 108 − 96 = 768. Models
        ' other than EVRILINA and EVRILINS leave 4731–5230 at the ReDim default.
        If InitValue(0) = "EVRILINA" Then
            For i = 0 To 107
                InitConfig(4731 + i) = i
            Next
            For i = 108 To 203
                InitConfig(4731 + i) = i + 256 - 108
            Next
            For i = 204 To 233
                InitConfig(4731 + i) = i + 768 - 108 - 96
            Next
            For i = 234 To 235
                InitConfig(4731 + i) = i + 1024 - 108 - 96 - 30
            Next
            For i = 236 To 245
                InitConfig(4731 + i) = i + 29440 - 108 - 96 - 30 - 2
            Next
            For i = 246 To 499
                InitConfig(4731 + i) = i + 30720 - 108 - 96 - 30 - 2 - 10
            Next
        ElseIf InitValue(0) = "EVRILINS" Then
            ' EVRILINS map: 0–107 → 0–107, 108–203 → 256–351, 204–267 → 512–575, 268–277 →
            ' 640–649, 278–307 → 768–797, 308–309 → 1024–1025, 310–311 → 1280–1281, 312–394 →
            ' 1312–1394, 395–413 → 1792–1810, 414–432 → 1828–1846, 433–448 → 2048–2063,
            ' 449–464 → 2084–2099, 465–482 → 2176–2193, 483–495 → 1382–1394, 496–499 →
            ' 1811–1814. The last two runs drop back below earlier targets, so the table is
            ' not in ascending target order.
            For i = 0 To 107
                InitConfig(4731 + i) = i
            Next
            For i = 108 To 203
                InitConfig(4731 + i) = i + 256 - 108
            Next
            ' Each run here subtracts only its own first entry, while the EVRILINA runs subtract
            ' cumulative counts. Both forms send a run's first entry to its target base; for
            ' example, 204 + 512 − 204 = 512.
            For i = 204 To 267
                InitConfig(4731 + i) = i + 512 - 204
            Next
            For i = 268 To 277
                InitConfig(4731 + i) = i + 640 - 268
            Next
            For i = 278 To 307
                InitConfig(4731 + i) = i + 768 - 278
            Next
            For i = 308 To 309
                InitConfig(4731 + i) = i + 1024 - 308
            Next
            For i = 310 To 311
                InitConfig(4731 + i) = i + 1280 - 310
            Next
            For i = 312 To 394
                InitConfig(4731 + i) = i + 1312 - 312
            Next
            For i = 395 To 413
                InitConfig(4731 + i) = i + 1792 - 395
            Next
            For i = 414 To 432
                InitConfig(4731 + i) = 1828 + i - 414
            Next
            For i = 414 To 432
                InitConfig(4731 + i) = 1828 + i - 414
            Next
            For i = 433 To 448
                InitConfig(4731 + i) = 2048 + i - 433
            Next
            For i = 449 To 464
                InitConfig(4731 + i) = 2084 + i - 449
            Next
            For i = 465 To 482
                InitConfig(4731 + i) = 2176 + i - 465
            Next
            ' Entries 483–495 map to 1382–1394. The 312–394 run already gives those targets to
            ' entries 382–394 (382 + 1312 − 312 = 1382), so each of those thirteen addresses
            ' appears twice in the table.
            For i = 483 To 495
                InitConfig(4731 + i) = 1382 + i - 483
            Next
            ' Entries 496–499 continue on from the 395–413 run: entry 413 maps to 1810 and entry
            ' 496 to 1811.
            For i = 496 To 499
                InitConfig(4731 + i) = 1811 + i - 496
            Next
        End If

        ' An explicit 50-word block at 5371–5420. Words 5372–5389 match words 1–18 of the records
        ' at 133, and from 5390 on the block holds its own values. Words 5231–5370, between the
        ' register map and this block, are not assigned.
        InitConfig(5371) = 0
        InitConfig(5372) = 1
        InitConfig(5373) = 80
        InitConfig(5374) = 1000
        InitConfig(5375) = 1
        InitConfig(5376) = 1
        InitConfig(5377) = 98
        InitConfig(5378) = 5
        InitConfig(5379) = 0
        InitConfig(5380) = 0
        InitConfig(5381) = 5
        InitConfig(5382) = 1
        InitConfig(5383) = 92
        InitConfig(5384) = 88
        InitConfig(5385) = 2
        InitConfig(5386) = 0
        InitConfig(5387) = 0
        InitConfig(5388) = 0
        InitConfig(5389) = 2
        InitConfig(5390) = 40
        InitConfig(5391) = 80
        InitConfig(5392) = 100
        InitConfig(5393) = 120
        InitConfig(5394) = 140
        InitConfig(5395) = 160
        InitConfig(5396) = 180
        InitConfig(5397) = 200
        InitConfig(5398) = 64536
        InitConfig(5399) = 65036
        InitConfig(5400) = 65286
        InitConfig(5401) = 0
        InitConfig(5402) = 250
        InitConfig(5403) = 500
        InitConfig(5404) = 750
        InitConfig(5405) = 1000
        InitConfig(5406) = 0
        InitConfig(5407) = 3
        InitConfig(5408) = 0
        InitConfig(5409) = 0
        InitConfig(5410) = 0
        InitConfig(5411) = 0
        InitConfig(5412) = 0
        InitConfig(5413) = 0
        InitConfig(5414) = 0
        InitConfig(5415) = 0
        InitConfig(5416) = 0
        InitConfig(5417) = 0
        InitConfig(5418) = 0
        InitConfig(5419) = 1
        InitConfig(5420) = 1

        lOffset = 5437
        ' CDbl throws if InitValue(1) is not a numeric string. A value of 0 selects the Chinese
        ' item-numbered names, and any other number selects the English ones. These calls pass the
        ' item index itself, while the block further down passes a computed address and True.
        If CDbl(InitValue(1)) = 0 Then
            For i = 0 To 17
                ' Items 0–17 are eighteen inputs with 1-based numbers in their names, so item 0
                ' becomes 输入口1.
                Common.Set_Str_Name(i, "输入口" & CStr(i + 1), 0)
            Next
            '①燃油泄漏
            '②空气压力低
            '③曲轴箱压力低
            i = 2
            ' Items 2, 3 and 4 are renamed after the loop, replacing the generic names it gave
            ' them. Moving these calls above the loop would lose the new names.
            Common.Set_Str_Name(i, "燃油泄漏输入", 0)
            i = 3
            Common.Set_Str_Name(i, "空气压力低", 0)
            i = 4
            Common.Set_Str_Name(i, "曲轴箱压力低", 0)
            ' Items 18–31 are fourteen outputs. The expression i − 18 + 1 restarts the numbering,
            ' so item 18 is output 1 and item 31 is output 14.
            For i = 18 To 31
                Common.Set_Str_Name(i, "输出口" & CStr(i - 18 + 1), 0)
            Next
            ' Items 32–39 are named one by one. OPS_C(0)–(7) below repeat these same eight Chinese
            ' names in the same order.
            Common.Set_Str_Name(32, "冷却液温度", 0)
            Common.Set_Str_Name(33, "机油温度", 0)
            Common.Set_Str_Name(34, "自定义传感器1", 0)
            Common.Set_Str_Name(35, "液位", 0)
            Common.Set_Str_Name(36, "滑油压力", 0)
            Common.Set_Str_Name(37, "自定义传感器2", 0)
            Common.Set_Str_Name(38, "自定义传感器3", 0)
            Common.Set_Str_Name(39, "自定义传感器4", 0)
            ' From item 40 on, each module gets a run of sixteen items, numbered from 1 by
            ' subtracting the run's first item. The runs are 40–55, 56–71, 72–87, 88–103, 104–119,
            ' 120–135, 136–151 and 152–167.
            For i = 40 To 55
                Common.Set_Str_Name(i, "DIN1输入口" & CStr(i - 40 + 1), 0)
            Next
            For i = 56 To 71
                Common.Set_Str_Name(i, "DOUT1输出口" & CStr(i - 56 + 1), 0)
            Next
            For i = 72 To 87
                Common.Set_Str_Name(i, "AIN1传感器" & CStr(i - 72 + 1), 0)
            Next
            For i = 88 To 103
                Common.Set_Str_Name(i, "AINM02传感器" & CStr(i - 88 + 1), 0)
            Next
            For i = 104 To 119
                Common.Set_Str_Name(i, "DIN2输入口" & CStr(i - 104 + 1), 0)
            Next
            For i = 120 To 135
                Common.Set_Str_Name(i, "DOUT2输出口" & CStr(i - 120 + 1), 0)
            Next
            For i = 136 To 151
                Common.Set_Str_Name(i, "AIN2传感器" & CStr(i - 136 + 1), 0)
            Next
            For i = 152 To 167
                Common.Set_Str_Name(i, "LA2LED" & CStr(i - 152 + 1), 0)
            Next
            ' Items 168–171 are four numbered stop inputs, and item 172 has a single fixed name.
            For i = 168 To 171
                Common.Set_Str_Name(i, "RPU560停机输入" & CStr(i - 168 + 1), 0)
            Next
            Common.Set_Str_Name(172, "越控模式输入", 0)
            For i = 173 To 188
                Common.Set_Str_Name(i, "电流采集1传感器" & CStr(i - 173 + 1), 0)
            Next
            ' For RPU560B only, items 173 and 174 lose their loop names and become custom sensors
            ' 1 and 2. This step must stay after the 173–188 loop.
            If InitValue(0) = "RPU560B" Then
                Common.Set_Str_Name(173, "自定义传感器1", 0)
                Common.Set_Str_Name(174, "自定义传感器2", 0)
            End If
            For i = 189 To 204
                Common.Set_Str_Name(i, "PT100采集1传感器" & CStr(i - 189 + 1), 0)
            Next
            For i = 205 To 220
                Common.Set_Str_Name(i, "电流采集2传感器" & CStr(i - 205 + 1), 0)
            Next
            For i = 221 To 236
                Common.Set_Str_Name(i, "PT100采集2传感器" & CStr(i - 221 + 1), 0)
            Next
            ' Both loops subtract 237, so the numbering carries on across them: item 245 is 传感器9,
            ' item 246 is 传感器10, and item 248 is 传感器12. The 249–260 pair works the same way from
            ' 249.
            For i = 237 To 245
                Common.Set_Str_Name(i, "AINM01传感器" & CStr(i - 237 + 1), 0)
            Next
            For i = 246 To 248
                Common.Set_Str_Name(i, "AINM01传感器" & CStr(i - 237 + 1), 0)
            Next
            For i = 249 To 257
                Common.Set_Str_Name(i, "AINM01模块2传感器" & CStr(i - 249 + 1), 0)
            Next
            For i = 258 To 260
                Common.Set_Str_Name(i, "AINM01模块2传感器" & CStr(i - 249 + 1), 0)
            Next
            ' Items 261–268 are two groups of four speed inputs, items 269 and 270 are custom
            ' sensors 5 and 6, and items 271–278 end the table. That makes 279 item names in all.
            For i = 261 To 264
                Common.Set_Str_Name(i, "AIN16-C1 转速" & CStr(i - 261 + 1), 0)
            Next
            For i = 265 To 268
                Common.Set_Str_Name(i, "AIN16-C2 转速" & CStr(i - 265 + 1), 0)
            Next
            Common.Set_Str_Name(269, "自定义传感器5", 0)
            Common.Set_Str_Name(270, "自定义传感器6", 0)
            For i = 271 To 278
                Common.Set_Str_Name(i, "AIN8传感器" & CStr(i - 271 + 1), 0)
            Next
            ' ParaSet's four lists are filled in both languages whatever InitValue(1) holds. WTS
            ' gets four entries and OPS gets ten, and OPS_C(8) and (9) match items 269 and 270.
            ParaSet.WTS_C(0) = "冷却液温度"
            ParaSet.WTS_C(1) = "机油温度"
            ParaSet.WTS_C(2) = "自定义传感器1"
            ParaSet.WTS_C(3) = "液位"
            ParaSet.OPS_C(0) = "冷却液温度"
            ParaSet.OPS_C(1) = "机油温度"
            ParaSet.OPS_C(2) = "自定义传感器1"
            ParaSet.OPS_C(3) = "液位"
            ParaSet.OPS_C(4) = "滑油压力"
            ParaSet.OPS_C(5) = "自定义传感器2"
            ParaSet.OPS_C(6) = "自定义传感器3"
            ParaSet.OPS_C(7) = "自定义传感器4"
            ParaSet.OPS_C(8) = "自定义传感器5"
            ParaSet.OPS_C(9) = "自定义传感器6"
            ParaSet.WTS_E(0) = "Coolant Temp"
            ParaSet.WTS_E(1) = "Oil Temperature"
            ParaSet.WTS_E(2) = "User Sensor1"
            ParaSet.WTS_E(3) = "Fuel Level"
            ParaSet.OPS_E(0) = "Coolant Temp"
            ParaSet.OPS_E(1) = "Oil Temperature"
            ParaSet.OPS_E(2) = "User Sensor1"
            ParaSet.OPS_E(3) = "Fuel Level"
            ParaSet.OPS_E(4) = "Oil Pressure"
            ParaSet.OPS_E(5) = "User Sensor2"
            ParaSet.OPS_E(6) = "User Sensor3"
            ParaSet.OPS_E(7) = "User Sensor4"
            ParaSet.OPS_E(8) = "User Sensor5"
            ParaSet.OPS_E(9) = "User Sensor6"
        Else
            ' English counterpart of the branch above. It uses the same item numbers, so each item
            ' gets exactly one name whichever language is chosen.
            For i = 0 To 17
                Common.Set_Str_Name(i, "Input" & CStr(i + 1), 0)
            Next
            i = 2
            Common.Set_Str_Name(i, "Fuel leaks", 0)
            i = 3
            Common.Set_Str_Name(i, "Low air pressure", 0)
            i = 4
            Common.Set_Str_Name(i, "Low Crankcase press", 0)
            For i = 18 To 31
                Common.Set_Str_Name(i, "Output" & CStr(i - 18 + 1), 0)
            Next
            Common.Set_Str_Name(32, "Coolant Temp", 0)
            Common.Set_Str_Name(33, "Oil Temperature", 0)
            Common.Set_Str_Name(34, "User Sensor1", 0)
            Common.Set_Str_Name(35, "Level Sensor", 0)
            Common.Set_Str_Name(36, "Oil Pressure", 0)
            Common.Set_Str_Name(37, "User Sensor2", 0)
            Common.Set_Str_Name(38, "User Sensor3", 0)
            Common.Set_Str_Name(39, "User Sensor4", 0)
            For i = 40 To 55
                Common.Set_Str_Name(i, "DIN1 Input" & CStr(i - 40 + 1), 0)
            Next
            For i = 56 To 71
                Common.Set_Str_Name(i, "DOUT1 Output" & CStr(i - 56 + 1), 0)
            Next
            For i = 72 To 87
                Common.Set_Str_Name(i, "AIN1 Sensor" & CStr(i - 72 + 1), 0)
            Next
            For i = 88 To 103
                Common.Set_Str_Name(i, "AIN16-M02 Sensor" & CStr(i - 88 + 1), 0)
            Next
            For i = 104 To 119
                Common.Set_Str_Name(i, "DIN2 Input" & CStr(i - 104 + 1), 0)
            Next
            For i = 120 To 135
                Common.Set_Str_Name(i, "DOUT2 Output" & CStr(i - 120 + 1), 0)
            Next
            For i = 136 To 151
                Common.Set_Str_Name(i, "AIN2 Sensor" & CStr(i - 136 + 1), 0)
            Next
            For i = 152 To 167
                Common.Set_Str_Name(i, "LA2LED" & CStr(i - 152 + 1), 0)
            Next
            For i = 168 To 171
                Common.Set_Str_Name(i, "RPU560 Stop" & CStr(i - 168 + 1), 0)
            Next
            Common.Set_Str_Name(172, "Over Control", 0)
            For i = 173 To 188
                Common.Set_Str_Name(i, "AINC1 Sensor" & CStr(i - 173 + 1), 0)
            Next
            ' Same RPU560B renaming as in the Chinese branch, again placed after its loop.
            If InitValue(0) = "RPU560B" Then
                Common.Set_Str_Name(173, "User Sensor 1", 0)
                Common.Set_Str_Name(174, "User Sensor 2", 0)
            End If
            For i = 189 To 204
                Common.Set_Str_Name(i, "AINPT1 Sensor" & CStr(i - 189 + 1), 0)
            Next
            For i = 205 To 220
                Common.Set_Str_Name(i, "AINC2 Sensor" & CStr(i - 205 + 1), 0)
            Next
            For i = 221 To 236
                Common.Set_Str_Name(i, "AINPT2 Sensor" & CStr(i - 221 + 1), 0)
            Next
            For i = 237 To 245
                Common.Set_Str_Name(i, "AIN1-M01 Sensor" & CStr(i - 237 + 1), 0)
            Next
            For i = 246 To 248
                Common.Set_Str_Name(i, "AIN1-M01 Sensor" & CStr(i - 237 + 1), 0)
            Next
            For i = 249 To 257
                Common.Set_Str_Name(i, "AIN2-M01 Sensor" & CStr(i - 249 + 1), 0)
            Next
            For i = 258 To 260
                Common.Set_Str_Name(i, "AIN2-M01 Sensor" & CStr(i - 249 + 1), 0)
            Next
            For i = 261 To 264
                Common.Set_Str_Name(i, "AIN16-C1 Speed" & CStr(i - 261 + 1), 0)
            Next
            For i = 265 To 268
                Common.Set_Str_Name(i, "AIN16-C2 Speed" & CStr(i - 265 + 1), 0)
            Next
            Common.Set_Str_Name(269, "User Sensor5", 0)
            Common.Set_Str_Name(270, "User Sensor6", 0)
            For i = 271 To 278
                Common.Set_Str_Name(i, "AIN8Sensor" & CStr(i - 271 + 1), 0)
            Next
            ' These lists differ from the ones in the Chinese branch: OPS_C(4) is 机油压力 instead of
            ' 滑油压力, and WTS_E(0) and OPS_E(0) read Coolant Temperature instead of Coolant Temp.
            ParaSet.WTS_C(0) = "冷却液温度"
            ParaSet.WTS_C(1) = "机油温度"
            ParaSet.WTS_C(2) = "自定义传感器1"
            ParaSet.WTS_C(3) = "液位"
            ParaSet.OPS_C(0) = "冷却液温度"
            ParaSet.OPS_C(1) = "机油温度"
            ParaSet.OPS_C(2) = "自定义传感器1"
            ParaSet.OPS_C(3) = "液位"
            ParaSet.OPS_C(4) = "机油压力"
            ParaSet.OPS_C(5) = "自定义传感器2"
            ParaSet.OPS_C(6) = "自定义传感器3"
            ParaSet.OPS_C(7) = "自定义传感器4"
            ParaSet.OPS_C(8) = "自定义传感器5"
            ParaSet.OPS_C(9) = "自定义传感器6"
            ParaSet.WTS_E(0) = "Coolant Temperature"
            ParaSet.WTS_E(1) = "Oil Temperature"
            ParaSet.WTS_E(2) = "User Sensor1"
            ParaSet.WTS_E(3) = "Fuel Level"
            ParaSet.OPS_E(0) = "Coolant Temperature"
            ParaSet.OPS_E(1) = "Oil Temperature"
            ParaSet.OPS_E(2) = "User Sensor1"
            ParaSet.OPS_E(3) = "Fuel Level"
            ParaSet.OPS_E(4) = "Oil Pressure"
            ParaSet.OPS_E(5) = "User Sensor2"
            ParaSet.OPS_E(6) = "User Sensor3"
            ParaSet.OPS_E(7) = "User Sensor4"
            ParaSet.OPS_E(8) = "User Sensor5"
            ParaSet.OPS_E(9) = "User Sensor6"
        End If

        ' VB's And binds tighter than Or, so this reads (EVRILINA and (RealTimeData(39) ≥ 73
        ' or = 0)) or (EVRILINS and (RealTimeData(39) ≥ 37 or = 0)). And and Or evaluate both
        ' operands, so RealTimeData(39) is evaluated whatever the model. Any other model
        ' string skips the address-based names entirely. Inside, Chinese names go to 5437 +
        ' item·10 and English names to 8227 + item·10, and both are written whatever
        ' InitValue(1) holds.
        If InitValue(0) = "EVRILINA" And (RealTimeData(39) >= 73 Or RealTimeData(39) = 0) Or InitValue(0) = "EVRILINS" And (RealTimeData(39) >= 37 Or RealTimeData(39) = 0) Then
            ' Chinese names go to address 5437 + item·10, so items keep the numbering used above
            ' with a stride of ten: item 0 is at 5437 and item 17 at 5607.
            For i = 0 To 17
                Common.Set_Str_Name(5437 + i * 10, "输入口" & CStr(i + 1), 0, True)
            Next
            i = 2
            ' Items 2–4 are again overwritten after their loop, at 5457, 5467 and 5477.
            Common.Set_Str_Name(5437 + i * 10, "燃油泄漏输入", 0, True)
            i = 3
            Common.Set_Str_Name(5437 + i * 10, "空气压力低", 0, True)
            i = 4
            Common.Set_Str_Name(5437 + i * 10, "曲轴箱压力低", 0, True)
            For i = 18 To 31
                Common.Set_Str_Name(5437 + i * 10, "输出口" & CStr(i - 18 + 1), 0, True)
            Next
            ' 5757 = 5437 + 32·10, so the literal addresses 5757–5827 are items 32–39 written out
            ' by hand.
            Common.Set_Str_Name(5757, "冷却液温度", 0, True)
            Common.Set_Str_Name(5767, "机油温度", 0, True)
            Common.Set_Str_Name(5777, "自定义传感器1", 0, True)
            Common.Set_Str_Name(5787, "液位", 0, True)
            Common.Set_Str_Name(5797, "滑油压力", 0, True)
            Common.Set_Str_Name(5807, "自定义传感器2", 0, True)
            Common.Set_Str_Name(5817, "自定义传感器3", 0, True)
            Common.Set_Str_Name(5827, "自定义传感器4", 0, True)
            For i = 40 To 55
                Common.Set_Str_Name(5437 + i * 10, "DIN1输入口" & CStr(i - 40 + 1), 0, True)
            Next
            For i = 56 To 71
                Common.Set_Str_Name(5437 + i * 10, "DOUT1输出口" & CStr(i - 56 + 1), 0, True)
            Next
            For i = 72 To 87
                Common.Set_Str_Name(5437 + i * 10, "AIN1传感器" & CStr(i - 72 + 1), 0, True)
            Next
            For i = 88 To 103
                Common.Set_Str_Name(5437 + i * 10, "AINM02传感器" & CStr(i - 88 + 1), 0, True)
            Next
            ' 6437, 6447 and 6457 are items 100–102 (5437 + 100·10), which lie inside the AINM02
            ' run. Because they come after that loop, they replace that run's sensors 13–15 with
            ' the three 4-20mA output names. The item-numbered branches above have no such
            ' override.
            Common.Set_Str_Name(6437, "4-20mA输出1", 0, True)
            Common.Set_Str_Name(6447, "4-20mA输出2", 0, True)
            Common.Set_Str_Name(6457, "4-20mA输出3", 0, True)
            For i = 104 To 119
                Common.Set_Str_Name(5437 + i * 10, "DIN2输入口" & CStr(i - 104 + 1), 0, True)
            Next
            For i = 120 To 135
                Common.Set_Str_Name(5437 + i * 10, "DOUT2输出口" & CStr(i - 120 + 1), 0, True)
            Next
            For i = 136 To 151
                Common.Set_Str_Name(5437 + i * 10, "AIN2传感器" & CStr(i - 136 + 1), 0, True)
            Next
            For i = 152 To 167
                Common.Set_Str_Name(5437 + i * 10, "LA2LED" & CStr(i - 152 + 1), 0, True)
            Next
            For i = 168 To 171
                Common.Set_Str_Name(5437 + i * 10, "RPU560停机输入" & CStr(i - 168 + 1), 0, True)
            Next
            ' 7157 = 5437 + 172·10, the single name for item 172. There is no RPU560B step here,
            ' because this block runs only for EVRILINA and EVRILINS.
            Common.Set_Str_Name(7157, "越控模式输入", 0, True)
            For i = 173 To 188
                Common.Set_Str_Name(5437 + i * 10, "电流采集1传感器" & CStr(i - 173 + 1), 0, True)
            Next
            For i = 189 To 204
                Common.Set_Str_Name(5437 + i * 10, "PT100采集1传感器" & CStr(i - 189 + 1), 0, True)
            Next
            For i = 205 To 220
                Common.Set_Str_Name(5437 + i * 10, "电流采集2传感器" & CStr(i - 205 + 1), 0, True)
            Next
            For i = 221 To 236
                Common.Set_Str_Name(5437 + i * 10, "PT100采集2传感器" & CStr(i - 221 + 1), 0, True)
            Next
            For i = 237 To 245
                Common.Set_Str_Name(5437 + i * 10, "AINM01传感器" & CStr(i - 237 + 1), 0, True)
            Next
            For i = 246 To 248
                Common.Set_Str_Name(5437 + i * 10, "AINM01传感器" & CStr(i - 237 + 1), 0, True)
            Next
            For i = 249 To 257
                Common.Set_Str_Name(5437 + i * 10, "AINM01模块2传感器" & CStr(i - 249 + 1), 0, True)
            Next
            For i = 258 To 260
                Common.Set_Str_Name(5437 + i * 10, "AINM01模块2传感器" & CStr(i - 249 + 1), 0, True)
            Next
            For i = 261 To 264
                Common.Set_Str_Name(5437 + i * 10, "AIN16-C1 转速" & CStr(i - 261 + 1), 0, True)
            Next
            For i = 265 To 268
                Common.Set_Str_Name(5437 + i * 10, "AIN16-C2 转速" & CStr(i - 265 + 1), 0, True)
            Next
            ' 8127 and 8137 are items 269 and 270 (5437 + 269·10 and 5437 + 270·10).
            Common.Set_Str_Name(8127, "自定义传感器5", 0, True)
            Common.Set_Str_Name(8137, "自定义传感器6", 0, True)
            For i = 271 To 278
                Common.Set_Str_Name(5437 + i * 10, "AIN8传感器" & CStr(i - 271 + 1), 0, True)
            Next
            ' The ParaSet lists are assigned here and again after the English names below. The
            ' later assignment is the one that remains, whatever InitValue(1) selected.
            ParaSet.WTS_C(0) = "冷却液温度"
            ParaSet.WTS_C(1) = "机油温度"
            ParaSet.WTS_C(2) = "自定义传感器1"
            ParaSet.WTS_C(3) = "液位"
            ParaSet.OPS_C(0) = "冷却液温度"
            ParaSet.OPS_C(1) = "机油温度"
            ParaSet.OPS_C(2) = "自定义传感器1"
            ParaSet.OPS_C(3) = "液位"
            ParaSet.OPS_C(4) = "滑油压力"
            ParaSet.OPS_C(5) = "自定义传感器2"
            ParaSet.OPS_C(6) = "自定义传感器3"
            ParaSet.OPS_C(7) = "自定义传感器4"
            ParaSet.OPS_C(8) = "自定义传感器5"
            ParaSet.OPS_C(9) = "自定义传感器6"
            ParaSet.WTS_E(0) = "Coolant Temp"
            ParaSet.WTS_E(1) = "Oil Temperature"
            ParaSet.WTS_E(2) = "User Sensor1"
            ParaSet.WTS_E(3) = "Fuel Level"
            ParaSet.OPS_E(0) = "Coolant Temp"
            ParaSet.OPS_E(1) = "Oil Temperature"
            ParaSet.OPS_E(2) = "User Sensor1"
            ParaSet.OPS_E(3) = "Fuel Level"
            ParaSet.OPS_E(4) = "Oil Pressure"
            ParaSet.OPS_E(5) = "User Sensor2"
            ParaSet.OPS_E(6) = "User Sensor3"
            ParaSet.OPS_E(7) = "User Sensor4"
            ParaSet.OPS_E(8) = "User Sensor5"
            ParaSet.OPS_E(9) = "User Sensor6"

            ' The English table starts at 8227 = 5437 + 279·10, right after the 279 Chinese slots,
            ' and uses the same stride of ten.
            For i = 0 To 17
                Common.Set_Str_Name(8227 + i * 10, "Input" & CStr(i + 1), 0, True)
            Next
            i = 2
            Common.Set_Str_Name(8227 + i * 10, "Fuel leaks", 0, True)
            i = 3
            Common.Set_Str_Name(8227 + i * 10, "Low air pressure", 0, True)
            i = 4
            Common.Set_Str_Name(8227 + i * 10, "Low Crankcase press", 0, True)
            For i = 18 To 31
                Common.Set_Str_Name(8227 + i * 10, "Output" & CStr(i - 18 + 1), 0, True)
            Next
            ' 8547–8617 are items 32–39, since 8227 + 32·10 = 8547.
            Common.Set_Str_Name(8547, "Coolant Temp", 0, True)
            Common.Set_Str_Name(8557, "Oil Temperature", 0, True)
            Common.Set_Str_Name(8567, "User Sensor1", 0, True)
            Common.Set_Str_Name(8577, "Level Sensor", 0, True)
            Common.Set_Str_Name(8587, "Oil Pressure", 0, True)
            Common.Set_Str_Name(8597, "User Sensor2", 0, True)
            Common.Set_Str_Name(8607, "User Sensor3", 0, True)
            Common.Set_Str_Name(8617, "User Sensor4", 0, True)
            For i = 40 To 55
                Common.Set_Str_Name(8227 + i * 10, "DIN1 Input" & CStr(i - 40 + 1), 0, True)
            Next
            For i = 56 To 71
                Common.Set_Str_Name(8227 + i * 10, "DOUT1 Output" & CStr(i - 56 + 1), 0, True)
            Next
            For i = 72 To 87
                Common.Set_Str_Name(8227 + i * 10, "AIN1 Sensor" & CStr(i - 72 + 1), 0, True)
            Next
            For i = 88 To 103
                Common.Set_Str_Name(8227 + i * 10, "AIN16-M02 Sensor" & CStr(i - 88 + 1), 0, True)
            Next
            ' 9227–9247 are items 100–102, which override the AIN16-M02 names just as in the
            ' Chinese table.
            Common.Set_Str_Name(9227, "4-20mA Output 1", 0, True)
            Common.Set_Str_Name(9237, "4-20mA Output 2", 0, True)
            Common.Set_Str_Name(9247, "4-20mA Output 3", 0, True)
            For i = 104 To 119
                Common.Set_Str_Name(8227 + i * 10, "DIN2 Input" & CStr(i - 104 + 1), 0, True)
            Next
            For i = 120 To 135
                Common.Set_Str_Name(8227 + i * 10, "DOUT2 Output" & CStr(i - 120 + 1), 0, True)
            Next
            For i = 136 To 151
                Common.Set_Str_Name(8227 + i * 10, "AIN2 Sensor" & CStr(i - 136 + 1), 0, True)
            Next
            For i = 152 To 167
                Common.Set_Str_Name(8227 + i * 10, "LA2LED" & CStr(i - 152 + 1), 0, True)
            Next
            For i = 168 To 171
                Common.Set_Str_Name(8227 + i * 10, "RPU560 Stop" & CStr(i - 168 + 1), 0, True)
            Next
            ' 9947 = 8227 + 172·10, the English name for item 172.
            Common.Set_Str_Name(9947, "Over Control", 0, True)
            For i = 173 To 188
                Common.Set_Str_Name(8227 + i * 10, "AINC1 Sensor" & CStr(i - 173 + 1), 0, True)
            Next
            For i = 189 To 204
                Common.Set_Str_Name(8227 + i * 10, "AINPT1 Sensor" & CStr(i - 189 + 1), 0, True)
            Next
            For i = 205 To 220
                Common.Set_Str_Name(8227 + i * 10, "AINC2 Sensor" & CStr(i - 205 + 1), 0, True)
            Next
            For i = 221 To 236
                Common.Set_Str_Name(8227 + i * 10, "AINPT2 Sensor" & CStr(i - 221 + 1), 0, True)
            Next
            For i = 237 To 245
                Common.Set_Str_Name(8227 + i * 10, "AIN1-M01 Sensor" & CStr(i - 237 + 1), 0, True)
            Next
            For i = 246 To 248
                Common.Set_Str_Name(8227 + i * 10, "AIN1-M01 Sensor" & CStr(i - 237 + 1), 0, True)
            Next
            For i = 249 To 257
                Common.Set_Str_Name(8227 + i * 10, "AIN2-M01 Sensor" & CStr(i - 249 + 1), 0, True)
            Next
            For i = 258 To 260
                Common.Set_Str_Name(8227 + i * 10, "AIN2-M01 Sensor" & CStr(i - 249 + 1), 0, True)
            Next
            For i = 261 To 264
                Common.Set_Str_Name(8227 + i * 10, "AIN16-C1 Speed" & CStr(i - 261 + 1), 0, True)
            Next
            For i = 265 To 268
                Common.Set_Str_Name(8227 + i * 10, "AIN16-C2 Speed" & CStr(i - 265 + 1), 0, True)
            Next
            ' 10917 and 10927 are items 269 and 270.
            Common.Set_Str_Name(10917, "User Sensor5", 0, True)
            Common.Set_Str_Name(10927, "User Sensor6", 0, True)
            ' The last English item, 278, lands at 8227 + 2780 = 11007, so 11017, where the eight
            ' records written earlier begin, is the next slot after it.
            For i = 271 To 278
                Common.Set_Str_Name(8227 + i * 10, "AIN8Sensor" & CStr(i - 271 + 1), 0, True)
            Next
            ' These become the final ParaSet values whenever this block runs. OPS_C(4) therefore
            ' ends as 机油压力 and WTS_E(0) as Coolant Temperature, even when InitValue(1) chose
            ' Chinese.
            ParaSet.WTS_C(0) = "冷却液温度"
            ParaSet.WTS_C(1) = "机油温度"
            ParaSet.WTS_C(2) = "自定义传感器1"
            ParaSet.WTS_C(3) = "液位"
            ParaSet.OPS_C(0) = "冷却液温度"
            ParaSet.OPS_C(1) = "机油温度"
            ParaSet.OPS_C(2) = "自定义传感器1"
            ParaSet.OPS_C(3) = "液位"
            ParaSet.OPS_C(4) = "机油压力"
            ParaSet.OPS_C(5) = "自定义传感器2"
            ParaSet.OPS_C(6) = "自定义传感器3"
            ParaSet.OPS_C(7) = "自定义传感器4"
            ParaSet.OPS_C(8) = "自定义传感器5"
            ParaSet.OPS_C(9) = "自定义传感器6"
            ParaSet.WTS_E(0) = "Coolant Temperature"
            ParaSet.WTS_E(1) = "Oil Temperature"
            ParaSet.WTS_E(2) = "User Sensor1"
            ParaSet.WTS_E(3) = "Fuel Level"
            ParaSet.OPS_E(0) = "Coolant Temperature"
            ParaSet.OPS_E(1) = "Oil Temperature"
            ParaSet.OPS_E(2) = "User Sensor1"
            ParaSet.OPS_E(3) = "Fuel Level"
            ParaSet.OPS_E(4) = "Oil Pressure"
            ParaSet.OPS_E(5) = "User Sensor2"
            ParaSet.OPS_E(6) = "User Sensor3"
            ParaSet.OPS_E(7) = "User Sensor4"
            ParaSet.OPS_E(8) = "User Sensor5"
            ParaSet.OPS_E(9) = "User Sensor6"

            ' Reached only inside the outer condition, and only for EVRILINA. The AIN8-2 slots
            ' follow the eight-record block at 11017: 11017 + 8·35 = 11297 for Chinese, then
            ' 11377 for English.
            If InitValue(0) = "EVRILINA" And (RealTimeData(39) >= PLC_Define.AddEnStrVersion_9000A Or RealTimeData(39) = 0) Then
                ' Eight Chinese names at 11297–11367 and eight English names at 11377–11447, each
                ' ten apart. The loop index starts at 0, so i + 1 makes the first name end in 1.
                For i = 0 To 7
                    Common.Set_Str_Name(11297 + i * 10, "AIN8-2传感器" & CStr(i + 1), 0, True)
                Next
                For i = 0 To 7
                    Common.Set_Str_Name(11377 + i * 10, "AIN8-2Sensor" & CStr(i + 1), 0, True)
                Next
            End If
        End If

    End Sub

End Module
