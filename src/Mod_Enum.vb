Public Module Mod_Enum

    ''' <summary>
    ''' 传感器配置块在 IndataConfig 中的起始字（取自 Define.EVRILIN_PY*）。
    ''' </summary>
    Enum EVRILIN_Config_Sensor
        PY3 = EVRILIN_PY3       '传感器1-10，每路35字
        PY6 = EVRILIN_PY6       'AIN16 1，每路35字
        PY10 = EVRILIN_PY10     'AIN16 2，每路35字
        PY15 = EVRILIN_PY15     '每路19字
        PY16 = EVRILIN_PY16
        PY17 = EVRILIN_PY17
        PY19 = EVRILIN_PY19
        PY20 = EVRILIN_PY20
        PY22 = EVRILIN_PY22
        PY23 = EVRILIN_PY23     'AIN8，每路35字
    End Enum

    ''' <summary>
    ''' 密码区 5408-5420（EVRILIN_PY28）各字的参数名，值 = 字号 - 5408。
    ''' </summary>
    Enum EVRILIN_Config_Code
        工程师密码1 = 0
        工程师密码2 = 1
        工程师密码3 = 2
        USB锁定 = 3
        通信加密使能 = 4
        技术员密码1 = 5
        技术员密码2 = 6
        技术员密码3 = 7
        操作员密码1 = 8
        操作员密码2 = 9
        操作员密码3 = 10
        技术员权限使能 = 11
        操作员权限使能 = 12
    End Enum

    ''' <summary>
    ''' 操作权限，与 Define.OperatePower 比较：4级工程师，2级技术员，1级操作员，0级无权限。
    ''' </summary>
    Enum AuthPower As Byte
        NONE = 0
        [OPERATOR] = 1
        TECHNICIAN = 2
        ENGINEER = 4
    End Enum

    ''' <summary>
    ''' 通讯方式，与 Define.ComStyle 比较（Common.OpenCom：串口 1，USB 2）。
    ''' </summary>
    Enum Enum_COM_Style As Byte
        COM = 1
        USB_COM = 2
        Sync = 3
    End Enum

    ''' <summary>
    ''' PLC 逻辑图节点种类：条件（叶）或与/或连接。
    ''' </summary>
    Enum Enum_NodeType As Byte
        Leaf = 0
        [And] = 1
        [Or] = 2
    End Enum

    ''' <summary>
    ''' PLC 逻辑行第4字节的条件类型代码。
    ''' </summary>
    Enum Enum_NodeConditionType As Byte
        Input = 0
        Counter = 1
        Timer = 2
        Instrument = 3
        Variable = 4
        Time = 5
        DayOfWeek = 6
        DayOfMonth = 7
        WeekInMonth = 8
        Month = 9
        Year = 10
        Button = 11
    End Enum

    ''' <summary>
    ''' RealTimeData 下标。
    ''' </summary>
    Enum RealTime
        软件版本号 = 39
    End Enum

End Module
