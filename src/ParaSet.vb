''' <summary>
''' Message texts, option lists and name tables shared by every form. Each table has a Chinese
''' (_C) and an English (_E) version of the same length and order, so a stored index means the
''' same choice in both languages; a few lists that are the same in both languages exist only as
''' _C. Entries the program gives no name to are numbered.
''' </summary>
Module ParaSet

#Region "提示信息"
    ''' <summary>
    ''' Index into info_Text_C / info_Text_E. The values are positions: 47 and 50 are the grey
    ''' placeholders of the input-name boxes and the sensor label boxes, and 81 is the placeholder
    ''' of the PLC display-text boxes, which callers also read by number.
    ''' </summary>
    Public Enum info_Text
        提示 = 0
        误差太大_不能写入
        警告
        写入数据失败
        没有权限
        读取配置数据错误
        修改初始密码
        停机报警事件
        新建
        警告报警事件
        通讯失败
        打印发生错误
        打开文件时出错
        清除历史记录失败
        网络检测失败
        读取数据失败
        ''' <summary>
        ''' Members without a value count on from the one before, so this is 16 and PLC报警 is 17;
        ''' inserting a member in this run shifts every later value up to 错误 at 45 and changes which
        ''' table slot each reads.
        ''' </summary>
        HMP300和AIN8报警
        PLC报警
        事件记录
        保存
        停机报警
        分闸报警
        同样的设置已经存在DIN16_1输入口
        同样的设置已经存在DIN16_2输入口
        同样的设置已经存在输入口
        字库不正确_请与厂家联系
        字符不存在_请选用其它字符
        密码修改不成功
        已连接
        提示更新软件
        文件保存成功
        文件类型错误
        是否打开此应用程序
        未连接
        模块配置写入完成
        清除历史记录成功
        确定要取消
        确定要读取配置吗
        警告报警
        读历史记录失败
        读历史记录成功
        读取配置完成
        跳闸停机
        跳闸停机报警
        退出
        错误
        输入名称 = 47
        输入标签 = 50
        输入显示内容 = 81
    End Enum

    ''' <summary>
    ''' Built with english False; slots that no row names, such as 46 or 60, keep the numbered
    ''' placeholders 信息46 or 信息60.
    ''' </summary>
    Public info_Text_C() As String = InfoTable(False)
    ''' <summary>
    ''' Same 82-slot layout as the Chinese table, so one info_Text value indexes either table.
    ''' </summary>
    Public info_Text_E() As String = InfoTable(True)

    Private Function InfoTable(ByVal english As Boolean) As String()
        ' 82 slots cover indexes 0 to 81, the highest being 输入显示内容; every slot starts as numbered
        ' text, so none is Nothing.
        Dim t() As String = NumList(82, If(english, "Message {0}", "信息{0}"))
        ' Each row is the enum value, the Chinese text and the English text; Object holds the
        ' mixed types, and row order does not matter because the value picks the slot.
        Dim p(,) As Object = { _
            {info_Text.提示, "提示", "Prompt"}, _
            {info_Text.误差太大_不能写入, "误差太大，不能写入！", "The error is too large, cannot write!"}, _
            {info_Text.警告, "警告", "Warning"}, _
            {info_Text.写入数据失败, "写入数据失败！", "Failed to write data!"}, _
            {info_Text.没有权限, "没有权限！", "No permission!"}, _
            {info_Text.读取配置数据错误, "读取配置数据错误！", "Error reading configuration data!"}, _
            {info_Text.修改初始密码, "请修改初始密码！", "Please change the initial password!"}, _
            {info_Text.停机报警事件, "停机报警事件", "Shutdown Alarm Event"}, _
            {info_Text.新建, "新建配置将清除当前设置，是否继续？", "A new configuration replaces the current settings. Continue?"}, _
            {info_Text.警告报警事件, "警告报警事件", "Warning Alarm Event"}, _
            {info_Text.通讯失败, "通讯失败！", "Communication failed!"}, _
            {info_Text.打印发生错误, "打印发生错误！", "An error occurred while printing!"}, _
            {info_Text.打开文件时出错, "打开文件时出错！", "Error opening the file!"}, _
            {info_Text.清除历史记录失败, "清除历史记录失败！", "Failed to clear the history records!"}, _
            {info_Text.网络检测失败, "网络检测失败！", "Network check failed!"}, _
            {info_Text.读取数据失败, "读取数据失败！", "Failed to read data!"}, _
            {info_Text.HMP300和AIN8报警, "HMP300和AIN8报警", "HMP300 and AIN8 Alarm"}, _
            {info_Text.PLC报警, "PLC报警", "PLC Alarm"}, _
            {info_Text.事件记录, "事件记录", "Event Record"}, _
            {info_Text.保存, "保存", "Save"}, _
            {info_Text.停机报警, "停机报警", "Shutdown Alarm"}, _
            {info_Text.分闸报警, "分闸报警", "Breaker Open Alarm"}, _
            {info_Text.同样的设置已经存在DIN16_1输入口, "同样的设置已经存在DIN16_1输入口", "The same setting already exists on DIN16_1 input"}, _
            {info_Text.同样的设置已经存在DIN16_2输入口, "同样的设置已经存在DIN16_2输入口", "The same setting already exists on DIN16_2 input"}, _
            {info_Text.同样的设置已经存在输入口, "同样的设置已经存在输入口", "The same setting already exists on input"}, _
            {info_Text.字库不正确_请与厂家联系, "字库不正确，请与厂家联系！", "The font library is incorrect, please contact the manufacturer!"}, _
            {info_Text.字符不存在_请选用其它字符, "字符不存在，请选用其它字符！", "The character does not exist, please choose another character!"}, _
            {info_Text.密码修改不成功, "密码修改不成功！", "The password was not changed!"}, _
            {info_Text.已连接, "已连接", "Connected"}, _
            {info_Text.提示更新软件, "文件版本高于本软件，请更新软件！", "The file is newer than this software, please update the software!"}, _
            {info_Text.文件保存成功, "文件保存成功！", "The file was saved!"}, _
            {info_Text.文件类型错误, "文件类型错误！", "Wrong file type!"}, _
            {info_Text.是否打开此应用程序, "此应用程序已经打开！", "This application is already running!"}, _
            {info_Text.未连接, "未连接", "Not Connected"}, _
            {info_Text.模块配置写入完成, "模块配置写入完成！", "Module configuration written!"}, _
            {info_Text.清除历史记录成功, "清除历史记录成功！", "History records cleared!"}, _
            {info_Text.确定要取消, "确定要取消吗？", "Are you sure you want to cancel?"}, _
            {info_Text.确定要读取配置吗, "确定要读取配置吗？", "Are you sure you want to read the configuration?"}, _
            {info_Text.警告报警, "警告报警", "Warning Alarm"}, _
            {info_Text.读历史记录失败, "读历史记录失败！", "Failed to read the history records!"}, _
            {info_Text.读历史记录成功, "读历史记录成功！", "History records read!"}, _
            {info_Text.读取配置完成, "读取配置完成！", "Configuration read!"}, _
            {info_Text.跳闸停机, "跳闸停机", "Trip and Stop"}, _
            {info_Text.跳闸停机报警, "跳闸停机报警", "Trip and Stop Alarm"}, _
            {info_Text.退出, "确定要退出吗？", "Are you sure you want to exit?"}, _
            {info_Text.错误, "错误！", "Error!"}, _
            {info_Text.输入名称, "输入名称", "Enter name"}, _
            {info_Text.输入标签, "输入标签", "Enter label"}, _
            {info_Text.输入显示内容, "输入显示内容", "Enter display text"}}
        For k As Integer = 0 To p.GetUpperBound(0)
            ' Column 2 is English and column 1 Chinese; a value above 81 would fall outside the
            ' array, and a repeated value keeps its last row.
            t(CInt(p(k, 0))) = CStr(p(k, If(english, 2, 1)))
        Next
        Return t
    End Function
#End Region

    ''' <summary>
    ''' The eight points of the curve being edited; callers ReDim Points, so this is a field.
    ''' </summary>
    Public DisCurve As Curve

#Region "传感器名称（运行时写入）"
    ''' <summary>
    ''' Names of sensors 1 to 10 and 1 to 4, written by Sensor_Tree_display and the factory
    ''' defaults.
    ''' </summary>
    Public OPS_C(9) As String
    ''' <summary>
    ''' An upper bound of nine gives ten slots, 0 to 9, for sensors 1 to 10; the WTS arrays get
    ''' four. All stay Nothing until written.
    ''' </summary>
    Public OPS_E(9) As String
    Public WTS_C(3) As String
    Public WTS_E(3) As String

    ' Choices of registers 27 (pressure on the main screen) and 55 (temperature on the main
    ' screen): 0 is none, k is sensor k.
    Public OPS_GL_C() As String = NumList(9, "传感器{0}", 0, "无")
    ''' <summary>
    ''' NumList(9, ...) gives None, then Sensor1 to Sensor8, so the stored register value equals the
    ''' sensor number.
    ''' </summary>
    Public OPS_GL_E() As String = NumList(9, "Sensor{0}", 0, "None")
    ''' <summary>
    ''' Eleven entries reach Sensor10, the same count as the ten slots of OPS_C.
    ''' </summary>
    Public OPS_GL_9000A_C() As String = NumList(11, "传感器{0}", 0, "无")
    Public OPS_GL_9000A_E() As String = NumList(11, "Sensor{0}", 0, "None")
    Public OPS_GL_9000E_C() As String = NumList(9, "传感器{0}", 0, "无")
    Public OPS_GL_9000E_E() As String = NumList(9, "Sensor{0}", 0, "None")
    ''' <summary>
    ''' Five entries hold None and Sensor1 to Sensor4, one for each slot of WTS_C.
    ''' </summary>
    Public WTS_GL_C() As String = NumList(5, "传感器{0}", 0, "无")
    Public WTS_GL_E() As String = NumList(5, "Sensor{0}", 0, "None")
    Public WTS_GL_9000A_C() As String = NumList(5, "传感器{0}", 0, "无")
    Public WTS_GL_9000A_E() As String = NumList(5, "Sensor{0}", 0, "None")
    Public WTS_GL_9000E_C() As String = NumList(5, "传感器{0}", 0, "无")
    Public WTS_GL_9000E_E() As String = NumList(5, "Sensor{0}", 0, "None")
#End Region

#Region "量程曲线"
    ' The range index is the preset-curve column of Frm_curve: 1 is 4-20mA, 2 the user curve
    ' read from the configuration, 10 and 11 the voltage inputs (10 is 4-20mA above form 220),
    ' 5 the 0.1V input of the RPU560B.
    Public Pressure_C() As String = NumList(12, "{0} 曲线{0}", 1, "1 4-20mA", 2, "2 用户自定义", 10, "10 电压", 11, "11 电压")
    ''' <summary>
    ''' The format uses {0} twice, so unnamed slots read like 3 Curve 3; the pairs then overwrite
    ''' slots 1, 2, 10 and 11.
    ''' </summary>
    Public Pressure_E() As String = NumList(12, "{0} Curve {0}", 1, "1 4-20mA", 2, "2 User Defined", 10, "10 Voltage", 11, "11 Voltage")
    ''' <summary>
    ''' Eleven entries cover indexes 0 to 10, so the 4-20mA slot 10 is the last.
    ''' </summary>
    Public Temperature_C() As String = NumList(11, "{0} 曲线{0}", 2, "2 用户自定义", 10, "10 4-20mA")
    Public Temperature_E() As String = NumList(11, "{0} Curve {0}", 2, "2 User Defined", 10, "10 4-20mA")
    ''' <summary>
    ''' Five entries, 0 to 4; only slots 1 and 2 have names.
    ''' </summary>
    Public Percentage_C() As String = NumList(5, "{0} 曲线{0}", 1, "1 4-20mA", 2, "2 用户自定义")
    Public Percentage_E() As String = NumList(5, "{0} Curve {0}", 1, "1 4-20mA", 2, "2 User Defined")
    ''' <summary>
    ''' Unnamed slots read like 0 K Division; slot 2 is the user curve.
    ''' </summary>
    Public K_type_C() As String = NumList(5, "{0} K分度", 2, "2 用户自定义")
    Public K_type_E() As String = NumList(5, "{0} K Division", 2, "2 User Defined")
    ''' <summary>
    ''' Same contents as Pressure_C, kept in a separate array.
    ''' </summary>
    Public AIN8_Pressure_C() As String = NumList(12, "{0} 曲线{0}", 1, "1 4-20mA", 2, "2 用户自定义", 10, "10 电压", 11, "11 电压")
    Public AIN8_Pressure_E() As String = NumList(12, "{0} Curve {0}", 1, "1 4-20mA", 2, "2 User Defined", 10, "10 Voltage", 11, "11 Voltage")
    Public AIN8_Temperature_C() As String = NumList(11, "{0} 曲线{0}", 2, "2 用户自定义", 10, "10 4-20mA")
    Public AIN8_Temperature_E() As String = NumList(11, "{0} Curve {0}", 2, "2 User Defined", 10, "10 4-20mA")
    ''' <summary>
    ''' Twelve entries, with only slot 2 named.
    ''' </summary>
    Public RPU560BTemperature_C() As String = NumList(12, "{0} 曲线{0}", 2, "2 用户自定义")
    Public RPU560BTemperature_E() As String = NumList(12, "{0} Curve {0}", 2, "2 User Defined")
    ''' <summary>
    ''' Ten entries, 0 to 9, so slot 5 is the voltage input and slots 10 and 11 do not exist in this
    ''' table.
    ''' </summary>
    Public RPU560BPressure_C() As String = NumList(10, "{0} 曲线{0}", 1, "1 4-20mA", 2, "2 用户自定义", 5, "5 电压")
    Public RPU560BPressure_E() As String = NumList(10, "{0} Curve {0}", 1, "1 4-20mA", 2, "2 User Defined", 5, "5 Voltage")
    Public RPU560BPercentage_C() As String = NumList(5, "{0} 曲线{0}", 1, "1 4-20mA", 2, "2 用户自定义")
    Public RPU560BPercentage_E() As String = NumList(5, "{0} Curve {0}", 1, "1 4-20mA", 2, "2 User Defined")
#End Region

#Region "单位"
    ''' <summary>
    ''' Index 0 is Celsius and index 1 Fahrenheit.
    ''' </summary>
    Public UnitT() As String = {"°C", "°F"}
    ''' <summary>
    ''' Index order is kPa, Bar, Psi; OilUnit_C repeats it.
    ''' </summary>
    Public UnitP() As String = {"kPa", "Bar", "Psi"}
    Public UnitL() As String = {"%"}
    ' Indexed by sensor type; Get_Sensor_DisData_9000A already appends the unit of types 1-3.
    Public SensorType5_8_Unit() As String = NumList(16, "")
    ''' <summary>
    ''' Zero-based: index 0 reads Source 0.
    ''' </summary>
    Public Output_4_20mA_C() As String = NumList(8, "输出源{0}")
    Public Output_4_20mA_E() As String = NumList(8, "Source {0}")
#End Region

#Region "传感器类型"
    ' Type codes as Get_Sensor_DisData_9000A reads them: 1 pressure, 2 temperature, 3 level.
    Public SensorType1_4_C() As String = {"未使用", "压力传感器", "温度传感器", "液位传感器"}
    ''' <summary>
    ''' The index is the type code, with 0 meaning the sensor is not used.
    ''' </summary>
    Public SensorType1_4_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "Level Sensor"}
    Public SensorType1_4_9000A_C() As String = {"未使用", "压力传感器", "温度传感器", "液位传感器"}
    Public SensorType1_4_9000A_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "Level Sensor"}
    Public SensorType5_8_C() As String = {"未使用", "压力传感器", "温度传感器", "液位传感器"}
    Public SensorType5_8_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "Level Sensor"}
    Public SensorType5_8_9000A_C() As String = {"未使用", "压力传感器", "温度传感器", "液位传感器"}
    Public SensorType5_8_9000A_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "Level Sensor"}
    ''' <summary>
    ''' Only the 9000S table adds code 4, speed.
    ''' </summary>
    Public SensorType5_8_9000S_C() As String = {"未使用", "压力传感器", "温度传感器", "液位传感器", "转速"}
    Public SensorType5_8_9000S_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "Level Sensor", "Speed"}
    ''' <summary>
    ''' Two codes only: 0 is unused and 1 is the K thermocouple.
    ''' </summary>
    Public SensorType9_10_C() As String = {"未使用", "K型热电偶"}
    Public SensorType9_10_E() As String = {"Not Used", "K Thermocouple"}
    ''' <summary>
    ''' Code 3 here is the thermocouple, not the level sensor of the other tables, so codes do not
    ''' carry across input groups.
    ''' </summary>
    Public AIN16SensorType_C() As String = {"未使用", "压力传感器", "温度传感器", "K型热电偶"}
    Public AIN16SensorType_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "K Thermocouple"}
    ''' <summary>
    ''' Codes 3 and 4 are voltage and current.
    ''' </summary>
    Public AIN8SensorType_C() As String = {"未使用", "压力传感器", "温度传感器", "电压", "电流"}
    Public AIN8SensorType_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "Voltage", "Current"}
    Public RPU560BSensorType_C() As String = {"未使用", "压力传感器", "温度传感器", "液位传感器"}
    Public RPU560BSensorType_E() As String = {"Not Used", "Pressure Sensor", "Temperature Sensor", "Level Sensor"}
#End Region

#Region "开关量输入输出"
    ' Function 0 is unused and 1 the user-defined text. DInItemStr cuts the 3-character prefix
    ' ("00 ") and OutItemStr the 4-character prefix ("000 ").
    Public Input_C() As String = NumList(64, "{0:00} 输入功能{0}", 0, "00 未使用", 1, "01 用户自定义")
    ''' <summary>
    ''' {0:00} pads to two digits, so index 7 reads 07 Input Function 7; with at most 64 entries
    ''' every prefix stays 3 characters, and a table of more than 100 entries would lengthen it.
    ''' </summary>
    Public Input_E() As String = NumList(64, "{0:00} Input Function {0}", 0, "00 Not Used", 1, "01 User Defined")
    ''' <summary>
    ''' Separate arrays with the same contents as Input_C, so each can change on its own.
    ''' </summary>
    Public Input_EVRILINA_C() As String = NumList(64, "{0:00} 输入功能{0}", 0, "00 未使用", 1, "01 用户自定义")
    Public Input_EVRILINA_E() As String = NumList(64, "{0:00} Input Function {0}", 0, "00 Not Used", 1, "01 User Defined")
    Public Input_EVRILINS_C() As String = NumList(64, "{0:00} 输入功能{0}", 0, "00 未使用", 1, "01 用户自定义")
    Public Input_EVRILINS_E() As String = NumList(64, "{0:00} Input Function {0}", 0, "00 Not Used", 1, "01 User Defined")
    ''' <summary>
    ''' Index 0 is normally open and index 1 normally closed.
    ''' </summary>
    Public InputAv_C() As String = {"常开", "常闭"}
    Public InputAv_E() As String = {"Normally Open", "Normally Closed"}
    ''' <summary>
    ''' Zero-based: Arming 0 to Arming 3.
    ''' </summary>
    Public InputRanage_C() As String = NumList(4, "报警范围{0}")
    Public InputRanage_E() As String = NumList(4, "Arming {0}")
    ''' <summary>
    ''' Five actions, indexes 0 to 4, in the same order in both languages.
    ''' </summary>
    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "不停机", "指示"}
    Public Action_E() As String = {"Warn", "Shutdown", "Trip and Stop", "No Stop", "Indication"}
    ''' <summary>
    ''' {0:000} pads to three digits, and the 100 entries end at 099, so every prefix stays 4
    ''' characters.
    ''' </summary>
    Public Output_C() As String = NumList(100, "{0:000} 输出功能{0}", 0, "000 未使用", 1, "001 用户自定义")
    Public Output_E() As String = NumList(100, "{0:000} Output Function {0}", 0, "000 Not Used", 1, "001 User Defined")
    Public Output_EVRILINA_C() As String = NumList(100, "{0:000} 输出功能{0}", 0, "000 未使用", 1, "001 用户自定义")
    Public Output_EVRILINA_E() As String = NumList(100, "{0:000} Output Function {0}", 0, "000 Not Used", 1, "001 User Defined")
    Public OutputAv_C() As String = {"常开", "常闭"}
    Public OutputAv_E() As String = {"Normally Open", "Normally Closed"}
    ''' <summary>
    ''' Index 0 is no key; indexes 1 to 7 are keys 1 to 7.
    ''' </summary>
    Public Key_Output_C() As String = NumList(8, "按键{0}", 0, "无")
    Public Key_Output_E() As String = NumList(8, "Key {0}", 0, "None")
    ' The live engine state i is shown at i + 1.
    Public EngState_C() As String = NumList(16, "状态{0}", 0, "无")
    Public EngState_E() As String = NumList(16, "State {0}", 0, "None")
    ''' <summary>
    ''' Zero-based: LED Mode 0 to LED Mode 3.
    ''' </summary>
    Public LED_C() As String = NumList(4, "LED模式{0}")
    Public LED_E() As String = NumList(4, "LED Mode {0}")
#End Region

#Region "状态与事件"
    ''' <summary>
    ''' Eight zero-based entries.
    ''' </summary>
    Public RemoteStartState_C() As String = NumList(8, "远程起动状态{0}")
    Public RemoteStartState_E() As String = NumList(8, "Remote Start State {0}")
    ' Indexed by the low byte of the event word.
    Public EventRecord_C() As String = NumList(256, "事件{0}")
    Public EventRecord_E() As String = NumList(256, "Event {0}")
#End Region

#Region "RPU560"
    ''' <summary>
    ''' Index 0 is unused; indexes 1 to 15 are numbered.
    ''' </summary>
    Public RPU560_Input_C() As String = NumList(16, "输入功能{0}", 0, "未使用")
    Public RPU560_Input_E() As String = NumList(16, "Input Function {0}", 0, "Not Used")
    ''' <summary>
    ''' 32 entries; the B table holds the same contents in a separate array.
    ''' </summary>
    Public RPU560_Output_C() As String = NumList(32, "输出功能{0}", 0, "未使用")
    Public RPU560_Output_E() As String = NumList(32, "Output Function {0}", 0, "Not Used")
    Public RPU560_OutputB_C() As String = NumList(32, "输出功能{0}", 0, "未使用")
    Public RPU560_OutputB_E() As String = NumList(32, "Output Function {0}", 0, "Not Used")
    ''' <summary>
    ''' Zero-based: Mode 0 to Mode 3.
    ''' </summary>
    Public RPU560_Mode_C() As String = NumList(4, "模式{0}")
    Public RPU560_Mode_E() As String = NumList(4, "Mode {0}")
    ' Indexed by bit number of the status words 202, 205, 179 (shutdown) and 203, 204 (warning).
    Public ShutDown1_C() As String = NumList(16, "停机报警 202.{0}")
    Public ShutDown1_E() As String = NumList(16, "Shutdown 202.{0}")
    Public ShutDown2_C() As String = NumList(16, "停机报警 205.{0}")
    Public ShutDown2_E() As String = NumList(16, "Shutdown 205.{0}")
    Public ShutDown3_C() As String = NumList(16, "停机报警 179.{0}")
    Public ShutDown3_E() As String = NumList(16, "Shutdown 179.{0}")
    ''' <summary>
    ''' The warning tables follow the same bit layout for words 203 and 204.
    ''' </summary>
    Public Alarm1_C() As String = NumList(16, "警告报警 203.{0}")
    Public Alarm1_E() As String = NumList(16, "Warning 203.{0}")
    Public Alarm2_C() As String = NumList(16, "警告报警 204.{0}")
    Public Alarm2_E() As String = NumList(16, "Warning 204.{0}")
#End Region

#Region "发动机"
    ' Engine type 0 is the engine without ECU.
    Public EngineType_C() As String = NumList(16, "发动机类型{0}", 0, "非ECU发动机")
    ''' <summary>
    ''' Sixteen codes, 0 to 15; the 9000A and 9000S tables repeat the contents in separate arrays.
    ''' </summary>
    Public EngineType_E() As String = NumList(16, "Engine Type {0}", 0, "Non-ECU Engine")
    Public EngineType_C9000A() As String = NumList(16, "发动机类型{0}", 0, "非ECU发动机")
    Public EngineType_E9000A() As String = NumList(16, "Engine Type {0}", 0, "Non-ECU Engine")
    Public EngineType_C9000S() As String = NumList(16, "发动机类型{0}", 0, "非ECU发动机")
    Public EngineType_E9000S() As String = NumList(16, "Engine Type {0}", 0, "Non-ECU Engine")
    ' Register 18 stores the version one-based.
    Public SPN_C() As String = {"V1", "V2", "V3", "V4"}
    ''' <summary>
    ''' Index 0 is no action, 1 is warn and 2 is shutdown, one place later than the same words in
    ''' Action_C.
    ''' </summary>
    Public ExhaustFlapAct_C() As String = {"无动作", "警告", "报警停机"}
    Public ExhaustFlapAct_E() As String = {"None", "Warn", "Shutdown"}
    ''' <summary>
    ''' Same order as UnitP.
    ''' </summary>
    Public OilUnit_C() As String = {"kPa", "Bar", "Psi"}
    ''' <summary>
    ''' Zero-based: Sample 0 and Sample 1.
    ''' </summary>
    Public SampleSelection_C() As String = NumList(2, "采样选择{0}")
    Public SampleSelection_E() As String = NumList(2, "Sample {0}")
#End Region

#Region "模块"
    ''' <summary>
    ''' Index 0 is simplified Chinese, 1 English, 2 other and 3 traditional Chinese.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其它", "繁体中文"}
    Public Language_E() As String = {"Simplified Chinese", "English", "Other", "Traditional Chinese"}
    Public ShangDianModule_C() As String = NumList(3, "上电模式{0}")
    Public ShangDianModule_E() As String = NumList(3, "Power On Mode {0}")
    ''' <summary>
    ''' Remote_Can_Com_C and Can_Com_C hold the same four rates; the stored index picks one.
    ''' </summary>
    Public Remote_Can_Com_C() As String = {"50", "125", "250", "500"}
    ''' <summary>
    ''' Five rates, indexes 0 to 4; the shown text is the rate itself.
    ''' </summary>
    Public Com_C() As String = {"2400", "4800", "9600", "19200", "38400"}
    Public Can_Com_C() As String = {"50", "125", "250", "500"}
    ' Register 124 stores the stop bits one-based.
    Public StopBit_C() As String = {"1", "2"}
    ''' <summary>
    ''' Zero-based: Self-Check Type 0 and Self-Check Type 1.
    ''' </summary>
    Public SelfCheckType_C() As String = NumList(2, "自检模式{0}")
    Public SelfCheckType_E() As String = NumList(2, "Self-Check Type {0}")
#End Region

#Region "自定义通信协议"
    ''' <summary>
    ''' 557 data points; each text starts with its 5-digit device code, which Frm_DefXY_9000S
    ''' stores, in the order of Frm_DefXY_9000S.Indexs.
    ''' </summary>
    Public Def_XY_Str_9000SC() As String = DefXYTable(" 数据")
    ''' <summary>
    ''' The word keeps its spaces, so English entries read like 00256 Data 256 and Chinese ones like
    ''' 00256 数据256.
    ''' </summary>
    Public Def_XY_Str_9000SE() As String = DefXYTable(" Data ")

    Private Function DefXYTable(ByVal word As String) As String()
        ' Each row is a start code and a count; the counts sum to 108 + 96 + 64 + 10 + 30 + 2 + 2
        ' + 83 + 72 + 72 + 18 = 557, the number of data points, and the codes rise from row to
        ' row.
        Dim ranges(,) As Integer = {{0, 108}, {256, 96}, {512, 64}, {640, 10}, {768, 30}, {1024, 2}, _
                                    {1280, 2}, {1312, 83}, {1792, 72}, {2048, 72}, {2176, 18}}
        Dim t As New List(Of String)
        For r As Integer = 0 To ranges.GetUpperBound(0)
            ' The inner loop runs from start to start + count - 1, so the row {640, 10} yields
            ' codes 640 to 649.
            For code As Integer = ranges(r, 0) To ranges(r, 0) + ranges(r, 1) - 1
                ' Format with 00000 pads the code, so code 5 gives 00005 ahead of the word.
                t.Add(Format(code, "00000") & word & code)
            Next
        Next
        ' The list keeps insertion order, so array indexes run on across the gaps between codes:
        ' index 108 holds code 256.
        Return t.ToArray()
    End Function
#End Region

    ''' <summary>
    ''' n texts String.Format(fmt, index), then the given (index, text) pairs put in place.
    ''' </summary>
    Private Function NumList(ByVal n As Integer, ByVal fmt As String, ByVal ParamArray fixes() As Object) As String()
        ' t(n - 1) gives n slots, indexes 0 to n - 1.
        Dim t(n - 1) As String
        For i As Integer = 0 To n - 1
            ' fmt may use {0} more than once, with a format such as {0:00}, or not at all; an
            ' empty fmt gives empty texts.
            t(i) = String.Format(fmt, i)
        Next
        ' fixes holds index and text pairs; the loop steps by two and stops at Length - 2, so a
        ' trailing odd element is ignored and an empty fixes skips the loop.
        For k As Integer = 0 To fixes.Length - 2 Step 2
            ' Each index must be below n; a repeated index keeps its last text.
            t(CInt(fixes(k))) = CStr(fixes(k + 1))
        Next
        Return t
    End Function

End Module
