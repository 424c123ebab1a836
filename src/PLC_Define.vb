''' <summary>
''' PLC 相关的版本常量和显示文字表（_C 中文，_E 英文，_TW 繁体）。按位显示的表（GetDisplayStr）第 i 项对应第 i 位。
''' </summary>
Module PLC_Define

    ''' <summary>
    ''' EVRILINA 从此软件版本号（RealTimeData(39)）起带英文字符串区（0x7518、0x8AFA、0xAAFA）和 PLC 英文区。
    ''' 源码未给出此值：写配置时 0x7518 起的字从版本 86 起写入（EVRILINMainF 写配置），读配置以本常量判断同一区，故取 86。
    ''' </summary>
    Public Const AddEnStrVersion_9000A As Integer = 86

    '输入条件（源 = 1）的位表
    Public Str_Period_C As String() = Numbered("时段", "", 16)
    ''' <summary>
    ''' Index 0 is bit 0, so Str_Period_E(0) is Period 1 and names the lowest bit of the input mask.
    ''' </summary>
    Public Str_Period_E As String() = Numbered("Period ", "", 16)

    '仪表代码 0-138（单位见 Mod_PLCReadWrite.GetUnit）
    Public Str_Instrument_C As String() = InstrumentNames(True)
    ''' <summary>
    ''' Both tables are built once, on first use of the module, and hold 139 entries for codes 0 to
    ''' 138.
    ''' </summary>
    Public Str_Instrument_E As String() = InstrumentNames(False)

    '比较符，5 = 范围（值1~值2）；所有语言共用
    Public Str_Operator_C As String() = {"=", ">", "<", ">=", "<=", "~"}

    ''' <summary>
    ''' Index 0 is Sunday, so bit 0 of a DayOfWeek mask means Sunday and bit 6 means Saturday.
    ''' </summary>
    Public Str_Week_C As String() = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Str_Week_E As String() = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
    Public Str_Week_TW As String() = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}

    ''' <summary>
    ''' 31 entries need bits 0 to 30, which is why DayOfMonth is a UInt32; bit 0 is day 1.
    ''' </summary>
    Public Str_Day_C As String() = Numbered("", "日", 31)
    Public Str_Day_E As String() = Numbered("", "", 31)
    Public Str_Day_TW As String() = Numbered("", "日", 31)

    ''' <summary>
    ''' Five entries cover weeks 1 to 5 of a month in bits 0 to 4.
    ''' </summary>
    Public Str_WeekInMonth_C As String() = Numbered("第", "周", 5)
    Public Str_WeekInMonth_E As String() = Numbered("Week ", "", 5)
    Public Str_WeekInMonth_TW As String() = Numbered("第", "週", 5)

    Public Str_Month_C As String() = Numbered("", "月", 12)
    Public Str_Month_E As String() = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
    Public Str_Month_TW As String() = Numbered("", "月", 12)

    ''' <summary>
    ''' The 9000 and 9000A tables hold the same texts but are separate arrays, so one can change
    ''' without the other.
    ''' </summary>
    Public Str_Button_9000_C As String() = Numbered("按键", "", 16)
    Public Str_Button_9000_E As String() = Numbered("Key ", "", 16)
    Public Str_Button_9000_TW As String() = Numbered("按鍵", "", 16)

    Public Str_Button_9000A_C As String() = Numbered("按键", "", 16)
    Public Str_Button_9000A_E As String() = Numbered("Key ", "", 16)
    Public Str_Button_9000A_TW As String() = Numbered("按鍵", "", 16)

    ''' <summary>
    ''' 前缀 + 1..n + 后缀
    ''' </summary>
    Private Function Numbered(ByVal head As String, ByVal tail As String, ByVal n As Integer) As String()
        ' s(n - 1) gives n elements; Numbered("第", "周", 5) yields 第1周 through 第5周.
        Dim s(n - 1) As String
        For i = 0 To n - 1
            s(i) = head & (i + 1) & tail
        Next
        Return s
    End Function

    ''' <summary>
    ''' 仪表名称：GetUnit 注明的用其名称，按单位分组的用“类别+代码”，其余用“仪表+代码”。
    ''' </summary>
    Private Function InstrumentNames(ByVal Chinese As Boolean) As String()
        Dim s(138) As String
        For i = 0 To 138
            Select Case i
                ' Select Case takes the first matching case, so each code gets exactly one prefix;
                ' code 50 falls in 47 To 78 and becomes Temperature 50.
                Case 0, 9, 10, 11, 28, 29, 30, 79, 80, 81, 91, 92, 93, 137
                    ' The English prefixes end in a space, so code 9 reads Speed 9, while the
                    ' Chinese prefix joins the number directly.
                    s(i) = IIf(Chinese, "转速", "Speed ") & i
                Case 1, 2, 47 To 78, 122, 123, 124, 126, 127
                    s(i) = IIf(Chinese, "温度", "Temperature ") & i
                Case 103, 104
                    s(i) = IIf(Chinese, "电压", "Voltage ") & i
                Case 128
                    s(i) = IIf(Chinese, "压力", "Pressure ") & i
                Case Else
                    s(i) = IIf(Chinese, "仪表", "Instrument ") & i
            End Select
        Next
        ' These assignments run after the loop and replace the generic names, so code 4 ends as
        ' Relative humidity rather than Instrument 4.
        If Chinese Then
            s(4) = "相对湿度" : s(5) = "P1压力" : s(120) = "P2压力" : s(121) = "P3压力" : s(125) = "流道中燃气流量" : s(138) = "P4压力"
            s(105) = "可编程输入(mV)" : s(106) = "可编程输入(h)" : s(107) = "可编程输入(min)" : s(108) = "可编程输入(s)"
        Else
            s(4) = "Relative humidity" : s(5) = "P1 pressure" : s(120) = "P2 pressure" : s(121) = "P3 pressure" : s(125) = "Gas flow in channel" : s(138) = "P4 pressure"
            s(105) = "Prog. input (mV)" : s(106) = "Prog. input (h)" : s(107) = "Prog. input (min)" : s(108) = "Prog. input (s)"
        End If
        Return s
    End Function

End Module
