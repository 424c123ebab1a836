' Holds the program's shared state in one module, so every form and routine reads and writes the
' same fields without passing them. It contains the serial port object, the command flags in
' ComCmd, password and lock state, fixed-size byte tables, configuration string tables and fixed
' integer constants. Field initializers run in textual order when the module is initialized, which
' is why derived values sit below their sources. Arrays declared without bounds stay Nothing until
' code allocates them, so callers must allocate before indexing.
Option Strict Off
Option Explicit On
Module Define

    Public ConfigFlag As Boolean = False
    Public SoftwareNumber As String = Application.ProductVersion
    Public FileVerNum = SoftwareNumber.Replace(".", "")

    Public ModuleVer As String = "0"
    Public Const Mode_Version As UShort = 10
    Public FileVer As Integer
    ''' <summary>
    ''' One SerialPort instance is created here and shared by all code; creating it does not open
    ''' it, so its settings must be set and Open called before any read or write.
    ''' </summary>
    Public COM As New IO.Ports.SerialPort
    Public CRCL, CRCH As Byte
    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
    ''' <summary>
    ''' Points is Nothing in a new Curve until an array is assigned to it.
    ''' </summary>
    Public Structure Curve
        Dim Points() As System.Drawing.Point
    End Structure

    Public Structure _CurveDefine
        Dim Curve_Pro_BaseX As Integer
        Dim Curve_Pro_BaseY As Integer
        Dim Curve_Pro As Boolean
        Dim Curve_User As Boolean
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure
    ''' <summary>
    ''' _CurveDefine is a Structure, so copying CurveDefine into a local copies its fields and
    ''' changes to the copy do not reach this shared value.
    ''' </summary>
    Public CurveDefine As _CurveDefine
    ''' <summary>
    ''' Starts at 1, so a ComType variable left at its default of 0 matches no member.
    ''' </summary>
    Public Enum ComType
        Com = 1
        USB = 2
        TCP_IP = 3
    End Enum
    Public ComData_Err As Boolean = True
    ''' <summary>
    ''' Cmd is a Structure, so assigning ComCmd to a local makes a copy; flags must be set on ComCmd
    ''' itself for other code to see them. Every field starts False or 0.
    ''' </summary>
    Public Structure Cmd
        Dim RConfig As Boolean   '读配置
        Dim WConfig As Boolean   '写配置
        Dim RemoteControl As Byte
        Dim RData As Boolean      '实时数据
        Dim RModeConfig As Boolean
        Dim ClrEventLog As Boolean
        Dim ReadEventLog As Boolean
        Dim WriteJZData As UInteger
        Dim WritePLC As Boolean
        Dim ReadPLC As Boolean
        Dim ReadPLCDebugData As Boolean
        Dim WritePicture As Boolean
        Dim ReadPassword As Boolean
    End Structure
    Public ComCmd As Cmd
    Public JZSJData() As UShort
    Public JZSJData1() As UShort
    Public JZDataBuf() As UShort
    Public JZAddrBuf() As UShort

    Public InputPassword As String = ""
    Public TempContrPassword As String = ""
    Public EncryptedEnable As Boolean = False
    Public isEncrypted As Boolean = False
    Public rwCode As Boolean = True
    Public LcdBackColor As New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New SolidBrush(Color.Black)
    ''' <summary>
    ''' Has seven entries, indexes 0 to 6, matching the seven slots that InitValue(6) declares
    ''' below.
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    Public InitValue(6) As String
    ''' <summary>
    ''' Bounds of 1, 1 give a 2 by 2 array, indexes 0 and 1 in each dimension.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte = 0
    Public PWChange As Boolean = True
    Public CSOperator As String = "00316"
    Public CSTechnician As String = "00317"
    Public CSModPassword As String = "01234"

    ''' <summary>
    ''' These start with the same values as the CS fields above but are separate variables, so
    ''' assigning one set leaves the other unchanged.
    ''' </summary>
    Public OperatorPwd As String = "00316"
    Public TechnicianPwd As String = "00317"
    Public ModPassword As String = "01234"
    Public OperatorEnable As Boolean = True
    Public TechnicianEnable As Boolean = True

    ''' <summary>
    ''' Date.Now is read once, when the module's fields are initialized, not at each use;
    ''' LostOperateTime and NowOperateTime start at DateTime.MinValue.
    ''' </summary>
    Public LockOperateTime As DateTime = Date.Now
    Public RemainingTimesLocked As Byte = 0
    Public LostOperateTime As DateTime
    Public NowOperateTime As DateTime
    Public CloseForm As String
    Public closeFrmMain As Boolean = False
    Public USB_Com As Boolean
    Public YzCode As Byte
    Public InData() As UShort
    Public KeyName As String
    Public ControlType As UShort
    Public SelectLanguage As Language = Language.简体中文
    Public ActionType() As String
    Public ComStyle As Byte
    Public SensorIndex As Byte
    Public InputIndex As Byte

    Public ReturnFlag As Boolean
    Public LanguageNameStr As String
    Public LanguagePath As String
    ''' <summary>
    ''' Members after the first count up from 0, giving 0, 1, 2 and 3 in declaration order, so
    ''' SelectLanguage defaults to the 0 member.
    ''' </summary>
    Public Enum Language
        简体中文 = 0
        英文
        其它
        繁体中文
    End Enum

    Public RemoteContorlFlag As Byte = 1
    Public CancelFlag As Byte = 1
    Public ControlSoftVer As UShort = 18

    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    Public ModAddr As Byte
    ''' <summary>
    ''' Stored as Byte and numbered 0 to 5 in order, so the last member's value, 5, equals the
    ''' number of members before it.
    ''' </summary>
    Public Enum Action As Byte
        报警停机
        跳闸停机
        不停机
        警告
        指示
        总数
    End Enum

    Public ToolStripTB4 As Boolean
    Public SpeedFlag As Boolean = True
    Public ByteNum As String = ""
    Public Wi As Short = 0
    Public Si As Short = 0
    Public Oi As Short = 0
    Public Qi As Short = 0
    Public Output_Frm_Num As Byte
    Public Input_Frm_Num As Byte
    Public Realay_define_Num As Byte
    Public Sensor_Frm_Num As Byte
    Public Sensor_AIN8_2_Num As Byte
    Public Bat_Frm_Num As Byte
    Public Tmr_Rxd_Flag As Boolean
    Public Com_Hold As Boolean
    Public Com_Err As Boolean

    Public WriteZiKuFlag As Boolean = True
    Public Display_Str As Boolean = False
    Public Sensor_Addr As UInteger
    Public Sensor_Addr1 As UInteger
    Public Display_Output_Costom As Boolean = False
    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public LabelStrWord As String
    Public MenuString As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public StrWord As String
    ''' <summary>
    ''' Bound 318 gives 319 elements, and Config_string_addr and the _US and _CN arrays share that
    ''' bound, so indexes 0 to 318 are valid in all four.
    ''' </summary>
    Public Config_string_define(318) As String
    Public Config_string_addr(318) As UShort
    Public Config_string_define_US(318) As String
    Public Config_string_define_CN(318) As String
    ''' <summary>
    ''' Bound 7 gives 8 elements in each of these two arrays.
    ''' </summary>
    Public Config_string_defineAIN82_US(7) As String
    Public Config_string_defineAIN82_CN(7) As String
    Public WStrWordUcodeFlag As Boolean
    Public WorkNum As Byte
    Public DelayDisplayTime As Byte
    Public IfWriteConfig As Boolean
    Public WriteSync As Boolean = False
    Public isLoadPictrue As Boolean
    Public Tag_treeview As Integer
    Public NowWriteZK As Boolean = False

    Public IFWriteEngineerPassword As Boolean
    Public IFWriteTechnicianPassword As Boolean
    Public IFWriteOperatorPassword As Boolean
    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer
    Public EventLog(,) As String
    Public GetName() As String
    Public GetActionName() As String
    Public GetValue() As String

    Public ReadWriteFlag As Byte

    ''' <summary>
    ''' 88 bytes, indexes 0 to 87, all zero at start.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    ''' <summary>
    ''' Each table is sized by its bounds plus one: Hzk 1024 by 24, Ezk 246 by 12, Tzk 512 by 24 and
    ''' Qzk 512 by 12, all zero-filled at start.
    ''' </summary>
    Public Hzk(1023, 23) As Byte
    Public Ezk(245, 11) As Byte
    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte
    ''' <summary>
    ''' 272 by 60 elements, 16,320 bytes in all.
    ''' </summary>
    Public PicData(271, 59) As Byte
    Public WritePic_Addr As UInt64 = &H8004000  '134234112
    Public Unit_5_8 As String = ""

    Public InitConfig() As UShort
    Public IndataConfig() As UShort
    Public ModConfig() As UShort
    Public RealTimeData() As UShort
    ''' <summary>
    ''' Holds 11 elements, unlike the unbounded arrays around it, which start as Nothing.
    ''' </summary>
    Public RealTimeAIN8_2(10) As UShort
    Public BitData() As UShort
    Public FirstConnect As Boolean

    ''' <summary>
    ''' Values never decrease from PY1 to PYMAX and are written as sums on a base of 133, so PY4 is
    ''' 483 and PY15 is 2583; PY17 and PY18 both come to 3197, and PY20 and PY21 both to 3811.
    ''' </summary>
    Public Const EVRILIN_PY1 As Integer = 16
    Public Const EVRILIN_PY2 As Integer = 93
    Public Const EVRILIN_PY3 As Integer = 133
    Public Const EVRILIN_PY4 As Integer = 133 + 350
    Public Const EVRILIN_PY5 As Integer = 133 + 458
    Public Const EVRILIN_PY6 As Integer = 133 + 556
    Public Const EVRILIN_PY7 As Integer = 133 + 1116
    Public Const EVRILIN_PY8 As Integer = 133 + 1212
    Public Const EVRILIN_PY9 As Integer = 133 + 1324
    Public Const EVRILIN_PY10 As Integer = 133 + 1436
    Public Const EVRILIN_PY11 As Integer = 133 + 1996
    Public Const EVRILIN_PY12 As Integer = 133 + 2092
    Public Const EVRILIN_PY13 As Integer = 133 + 2204
    Public Const EVRILIN_PY14 As Integer = 133 + 2316
    Public Const EVRILIN_PY15 As Integer = 133 + 2450
    Public Const EVRILIN_PY16 As Integer = 133 + 2450 + 310
    Public Const EVRILIN_PY17 As Integer = 133 + 2450 + 614
    Public Const EVRILIN_PY18 As Integer = 133 + 2450 + 614
    Public Const EVRILIN_PY19 As Integer = 133 + 2450 + 924
    Public Const EVRILIN_PY20 As Integer = 133 + 2450 + 1228
    Public Const EVRILIN_PY21 As Integer = 133 + 2450 + 1228
    ''' <summary>
    ''' These two use a base of 933, giving 4014 and 4217, which still lie above PY21 at 3811 and
    ''' below PY24 at 4451.
    ''' </summary>
    Public Const EVRILIN_PY22 As Integer = 933 + 3081
    Public Const EVRILIN_PY23 As Integer = 933 + 3284
    Public Const EVRILIN_PY24 As Integer = 133 + 2450 + 1868
    Public Const EVRILIN_PY25 As Integer = 133 + 2450 + 2148
    Public Const EVRILIN_PY26 As Integer = 5231
    Public Const EVRILIN_PY27 As Integer = 5371
    Public Const EVRILIN_PY28 As Integer = 5208 + 200
    Public Const EVRILIN_PY29 As Integer = 5421
    ''' <summary>
    ''' The string constants mark two blocks of 2790 each, from 5437 to 8227 and from 8227 to 11017,
    ''' which ends 440 below PYMAX at 11457.
    ''' </summary>
    Public Const EVRILIN_PY_STRING_START As Integer = 5421 + 16
    Public Const EVRILIN_PY_STRING_START_US As Integer = 5421 + 16 + 2790
    Public Const EVRILIN_PY_STRING_END As Integer = 5421 + 16 + 2790 + 2790
    Public Const EVRILIN_PYMAX As Integer = 11457

    ''' <summary>
    ''' JZ_PY1 and JZ_PY2 are both 33, and the rest rise to 242.
    ''' </summary>
    Public Const JZ_PY1 As Integer = 33
    Public Const JZ_PY2 As Integer = 33
    Public Const JZ_PY3 As Integer = 97
    Public Const JZ_PY4 As Integer = 178
    Public Const JZ_PY5 As Integer = 210
    Public Const JZ_PY6 As Integer = 242
    ''' <summary>
    ''' RealData values rise from 112 at PY1 to 547 at PY13.
    ''' </summary>
    Public Const RealData_PY1 As Integer = 112
    Public Const RealData_PY2 As Integer = 176
    Public Const RealData_PY3 As Integer = 206
    Public Const RealData_PY4 As Integer = 208
    Public Const RealData_PY5 As Integer = 210
    Public Const RealData_PY6 As Integer = 212
    Public Const RealData_PY7 As Integer = 284
    Public Const RealData_PY8 As Integer = 356
    Public Const RealData_PY9 As Integer = 396
    Public Const RealData_PY10 As Integer = 436
    Public Const RealData_PY11 As Integer = 446

    Public Const RealData_PY12 As Integer = 529
    Public Const RealData_PY13 As Integer = 547

    Public Const EventCount As UShort = 99
    ''' <summary>
    ''' All six fields are String, so dates and times are held as text and any comparison of them is
    ''' textual.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim SPN As String
        Dim FMI As String
    End Structure
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until allocated; its size is not tied to
    ''' EventCount by this declaration.
    ''' </summary>
    Public EventRecord() As _EventRecord
End Module
