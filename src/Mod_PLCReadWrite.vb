' Moves a PLC program between the in-memory tables below and a connected device, and rebuilds
' condition-node labels from stored logic rows. The public WritePLCData sends a fixed sequence of
' blocks through the private WritePLCData, which cuts each block into frames of up to 52 bytes
' with a CRC and waits for a reply after each frame. The public ReadPLCData first fetches the row
' count and then one contiguous image through the private ReadPLCData, which fills tempPLCData in
' register-sized chunks; the public routine then slices that buffer into the tables. RestoreNode
' decodes one 16-byte logic row into a node's fields and label text, using GetUnit, GetDisplayStr
' and GetLanStr. All transfers share Define's sequence counter, CRC accumulators, receive-timeout
' flag and busy/error flags, so a transfer relies on nothing else touching them while it runs.
Option Explicit On

Module Mod_PLCReadWrite
    '********************************************************************************************************
    '*	                                             功能：PLC 需要的参数 
    '********************************************************************************************************
    '----PLCData-------
    Public PLC_Logic_Data(799, 15) As Byte
    ''' <summary>
    ''' The 40-byte timer and counter tables, the 600-byte function table and the logic rows sit
    ''' back to back in the device image, matching the address gaps below: 40 bytes from Timer to
    ''' Counter, 40 more to Function, then 600 (&amp;H258) to Logic.
    ''' </summary>
    Public PLC_Timer_Data(39) As Byte   '*< Timer
    Public PLC_Counter_Data(39) As Byte '*< Counter
    Public PLC_Function_Data(599) As Byte '*< 公式
    Public PLC_Function_EnStr(399) As Byte '*< 公式

    ''' <summary>
    ''' PLC_Addr_PLCCount is both the target of the control frames (function 9) and the address of
    ''' the two-byte count; the timer table starts 2 bytes later.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInt32 = &H800C000      '*< count
    Public Const PLC_Addr_Timer As UInt32 = &H800C002      '*< Timer
    Public Const PLC_Addr_Counter As UInt32 = &H800C02A       '*< Counter
    Public Const PLC_Addr_Function As UInt32 = &H800C052       '*< 公式
    ''' <summary>
    ''' From Logic to EnStr is &amp;H3200 = 12800 bytes, which is room for all 800 logic rows of 16
    ''' bytes.
    ''' </summary>
    Public Const PLC_Addr_Logic As UInt32 = &H800C2AA          '*< Logic
    Public Const PLC_Addr_EnStr As UInt32 = &H800F4AA          '*< EnStr

    ''' <summary>
    ''' Number of valid logic rows, at most 800. ReadPLCData sets it from the device, and
    ''' WritePLCData sends it as a little-endian word.
    ''' </summary>
    Public PLC_Count As Integer
    '----------------
    Public Const PLC_Addr_ReadData As UInt16 = 40000              '*< Read Count
    Public PLC_Debug_Data(202) As UInt16
    Public Const PLC_Addr_DebugData As UInt16 = 50000
    '*****************************************************
    '* DESC: 用Bit标识USER_Debug_Data是否PLC相关
    '*****************************************************
    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean

    ''' <summary>
    ''' Receive buffer shared by two routines. The private ReadPLCData reallocates it to the
    ''' requested byte count and fills it, and the public ReadPLCData slices it: timer 0-39, counter
    ''' 40-79, function 80-679, logic rows from 680 and text from 13480.
    ''' </summary>
    Private tempPLCData() As Byte

    '********************************************************************************************************
    '*	函 数 名: WritePLCData
    '*	功能说明: 写PLC数据
    '*	形    参:  
    '*	返 回 值: 
    '********************************************************************************************************
    Public Sub WritePLCData()

        ' Sends the whole program in a fixed order: two function-9 frames, the count, the timer,
        ' counter and function tables, the used logic rows, the text block on qualifying units,
        ' and a closing function-9 frame. The first failing step stops the sequence, so later
        ' blocks are not sent and the progress bar stays below 100.
        Dim Sendbuff() As Byte
        Dim HasError As Boolean
        Dim tempOutLogic() As Byte


        FrmMain.ToolStripProgressBar1.Value = 0

        '----------[ 1 ]-----------------
        HasError = Not WritePLCData(0, 9, PLC_Addr_PLCCount, 0)
        ' Each failure sets Define.WorkNum to 0 and leaves. Function-9 frames carry no payload;
        ' the last argument (0 here, 1 next, 2 at the end) travels in the frame's length field.
        If HasError Then Define.WorkNum = 0 : Exit Sub
        HasError = Not WritePLCData(0, 9, PLC_Addr_PLCCount, 1)
        If HasError Then Define.WorkNum = 0 : Exit Sub

        Common.DelayTime(100)

        '----------[ 2 ]-----------------
        ReDim Sendbuff(1)
        ' The count is sent low byte first; for example, 300 gives bytes 44 and 1.
        Sendbuff(0) = PLC_Count And &HFF                    '*< Low byte
        Sendbuff(1) = PLC_Count >> 8                        '*< High byte
        HasError = Not WritePLCData(0, 10, PLC_Addr_PLCCount, 2, Sendbuff)
        If HasError Then Define.WorkNum = 0 : Exit Sub

        '----------[ 3 ]-----------------
        HasError = Not WritePLCData(0, 10, PLC_Addr_Timer, PLC_Timer_Data.Length, PLC_Timer_Data)
        If HasError Then Define.WorkNum = 0 : Exit Sub

        '----------[ 4 ]-----------------
        HasError = Not WritePLCData(0, 10, PLC_Addr_Counter, PLC_Counter_Data.Length, PLC_Counter_Data)
        If HasError Then Define.WorkNum = 0 : Exit Sub

        '----------[ 5 ]-----------------
        HasError = Not WritePLCData(0, 10, PLC_Addr_Function, PLC_Function_Data.Length, PLC_Function_Data)
        ' The 600-byte function table goes out as eleven 52-byte frames followed by one frame of
        ' 28 bytes.
        If HasError Then Define.WorkNum = 0 : Exit Sub


        '----------[ 6 ]-----------------
        If PLC_Count > 0 Then

            ' Flattens only the first PLC_Count rows, so 10 rows become 160 bytes, sent as 52, 52,
            ' 52 and 4. When PLC_Count is 0 the whole step is skipped.
            tempOutLogic = TwoToOneArray(PLC_Logic_Data, PLC_Count)
            HasError = Not WritePLCData(0, 10, PLC_Addr_Logic, tempOutLogic.Length, tempOutLogic)
            If HasError Then
                Define.WorkNum = 0
                Exit Sub
            End If
        End If
        '----------[ 7 ]-----------------
        If (Define.InitValue(0) = "EVRILINA" And Define.RealTimeData(39) >= PLC_Define.AddEnStrVersion_9000A) Then
            ' The text block exists only on EVRILINA units whose RealTimeData(39) reaches
            ' AddEnStrVersion_9000A. ReadPLCData uses the same test to choose the longer read.
            HasError = Not WritePLCData(0, 10, PLC_Addr_EnStr, PLC_Function_EnStr.Length, PLC_Function_EnStr)
            If HasError Then
                Define.WorkNum = 0
                Exit Sub
            End If
        End If
        '----------[ 8 ]-----------------
        HasError = Not WritePLCData(0, 9, PLC_Addr_PLCCount, 2)
        If HasError Then Define.WorkNum = 0 : Exit Sub

        ' Reached only when every step has succeeded.
        FrmMain.ToolStripProgressBar1.Value = 100

    End Sub

    '********************************************************************************************************
    '*	函 数 名: ReadPLCData
    '*	功能说明: 读PLC数据
    '*	形    参:  
    '*	返 回 值: 
    '********************************************************************************************************
    Public Function ReadPLCData() As Boolean

        ' Reads the count word first and rejects counts above the 800 rows PLC_Logic_Data can
        ' hold. It then reads one image large enough for the used rows, or the fixed maximum when
        ' the text block exists, and copies it into the tables. Returns False on a failed read or
        ' an oversized count; only read failures clear Define.WorkNum.
        Dim pntr As Integer
        Dim iLogicID As Integer
        Dim iTotal As UInt16
        FrmMain.ToolStripProgressBar1.Value = 0
        Frm_PLC.ListBox2.Items.Clear()

        '----------[ 1 ]-----------------  Count
        If Not ReadPLCData(Define.ModAddr, 3, PLC_Addr_ReadData, 2) Then Define.WorkNum = 0 : Return False

        ' Little-endian word from the single register read; for example, bytes 20 and 3 give 20 +
        ' 768 = 788.
        PLC_Count = tempPLCData(0) + tempPLCData(1) * 256

        ' A count above 800 would run past PLC_Logic_Data's rows. This path returns False and
        ' leaves Define.WorkNum unchanged.
        If PLC_Count > 800 Then Return False

        '----------[ 2 ]-----------------  所有数据
        FrmMain.ToolStripProgressBar1.Value = 5
        ' The long read fetches 13880 bytes: 680 table bytes, 800 × 16 = 12800 logic bytes and 400
        ' text bytes. Otherwise only PLC_Count × 16 + 680 bytes are read, for example 840 for 10
        ' rows.
        If (Define.InitValue(0) = "EVRILINA" And Define.RealTimeData(39) >= PLC_Define.AddEnStrVersion_9000A) Then
            If Not ReadPLCData(Define.ModAddr, 3, PLC_Addr_ReadData + 1, 13880) Then Define.WorkNum = 0 : Return False
        Else
            If Not ReadPLCData(Define.ModAddr, 3, PLC_Addr_ReadData + 1, PLC_Count * 16 + 40 + 40 + 600) Then Define.WorkNum = 0 : Return False
        End If


        ' Offsets follow the order in which the image was written: timer, counter, function, then
        ' logic.
        For pntr = 0 To 39
            PLC_Timer_Data(pntr) = tempPLCData(pntr)
        Next

        For pntr = 40 To 79
            PLC_Counter_Data(pntr - 40) = tempPLCData(pntr)
        Next

        For pntr = 80 To 679
            PLC_Function_Data(pntr - 80) = tempPLCData(pntr)
        Next

        ' The text block starts at 13480, just after the space for 800 logic rows. It exists in
        ' the buffer only when the long read ran, so the same test guards this copy.
        If (Define.InitValue(0) = "EVRILINA" And Define.RealTimeData(39) >= PLC_Define.AddEnStrVersion_9000A) Then
            For pntr = 0 To 399
                PLC_Function_EnStr(pntr) = tempPLCData(13480 + pntr)
            Next
        End If


        ' With no rows there is nothing left to copy, and the progress bar keeps its last value.
        If PLC_Count = 0 Then Return True
        For iLogicID = 0 To PLC_Count - 1
            For iTotal = 0 To 15
                ' Row r, column c comes from 680 + r × 16 + c; for example, row 2, column 5 is at
                ' 717.
                PLC_Logic_Data(iLogicID, iTotal) = tempPLCData(680 + iLogicID * 16 + iTotal)
            Next
        Next
        FrmMain.ToolStripProgressBar1.Value = 100
        Return True

    End Function

    '*****************************************************************************
    '*	函 数 名: RestoreNode
    '*	功能说明: 恢复节点上文字显示
    '*	形    参: 
    '*	返 回 值: 
    '*****************************************************************************
    Public Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)

        ' Turns row i of a 16-byte-per-row table into a leaf node. Byte 4 picks the condition
        ' type, and the node's fields and top/bottom label text are filled from the bytes after
        ' it, with multi-byte values little-endian. A type that matches no case gets only NodeType
        ' and NodeConditionType. The parameter tempPLCData hides the module field of the same
        ' name.
        Dim UnitStr As String
        Dim tempDataY1 As UInt16

        tempNode.NodeType = Enum_NodeType.Leaf
        tempNode.NodeConditionType = tempPLCData(i, 4)

        Select Case tempPLCData(i, 4)
            Case Enum_NodeConditionType.Input
                ' The input source is a 16-bit value offset by 256. For example, bytes 5 = 3 and 6
                ' = 1 give 259, so Source = 3; any value below 256 gives 0.
                tempDataY1 = (tempPLCData(i, 6) * 256 + tempPLCData(i, 5))
                If tempDataY1 >= 256 Then
                    tempNode.Source = tempDataY1 - 256
                Else
                    tempNode.Source = 0
                End If

                ' Source 1 shows a button bitmask taken from bytes 12-13 instead of an output
                ' name.
                If tempNode.Source = 1 Then
                    tempNode.Buttons = tempPLCData(i, 13) * 256 + tempPLCData(i, 12)
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Period_C, PLC_Define.Str_Period_E, _
                                        PLC_Define.Str_Period_E)
                Else
                    ' EVRILINA and EVRILINS take output names from the 9000A tables, other models
                    ' from the general tables. InitValue(1) = 0 picks the _C table.
                    If Define.InitValue(0) = "EVRILINA" Or Define.InitValue(0) = "EVRILINS" Then
                        If Define.InitValue(1) = 0 Then
                            tempNode.LblTop.Text = ParaSet.Output_EVRILINA_C(tempNode.Source)
                        Else
                            tempNode.LblTop.Text = ParaSet.Output_EVRILINA_E(tempNode.Source)
                        End If
                    Else
                        If Define.InitValue(1) = 0 Then
                            tempNode.LblTop.Text = ParaSet.Output_C(tempNode.Source)
                        Else
                            tempNode.LblTop.Text = ParaSet.Output_E(tempNode.Source)
                        End If
                    End If
                End If

            Case Enum_NodeConditionType.Counter
                tempNode.Counter = tempPLCData(i, 5)
                ' Counter and timer numbers are stored 0-based and shown 1-based, so 0 shows as 1.
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") & CStr(tempNode.Counter + 1)

            Case Enum_NodeConditionType.Timer
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") & CStr(tempNode.Timer + 1)

            Case Enum_NodeConditionType.Instrument
                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' Value1 and Value2 are 32-bit little-endian values from bytes 8-11 and 12-15. The
                ' 2 ^ 24 and 2 ^ 16 terms make the sum a Double before it is stored.
                tempNode.Operator_Value1 = tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 256 + _
                            tempPLCData(i, 8)
                tempNode.Operator_Value2 = tempPLCData(i, 15) * 2 ^ 24 + tempPLCData(i, 14) * 2 ^ 16 + tempPLCData(i, 13) * 256 + _
                            tempPLCData(i, 12)

                If Define.InitValue(1) = 0 Then
                    tempNode.LblTop.Text = PLC_Define.Str_Instrument_C(tempNode.Instrument)
                Else
                    tempNode.LblTop.Text = PLC_Define.Str_Instrument_E(tempNode.Instrument)
                End If

                UnitStr = GetUnit(tempNode.Instrument)
                ' Operator 5 is treated as a range and shows both values around the operator text;
                ' every other operator shows only Value1. The operator text always comes from the
                ' _C table.
                If tempNode.InstrumentOperator_ID = 5 Then  '*< 范围
                    Select Case tempNode.Instrument '*< Instrument
                        ' Instruments 103 and 104 store tenths, so 2305 shows as 230.5V.
                        Case 103, 104
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & UnitStr & _
                                PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                                Format(tempNode.Operator_Value2 / 10, "0.0") & UnitStr

                        Case Else
                            tempNode.LblBottom.Text = tempNode.Operator_Value1 & UnitStr & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                & tempNode.Operator_Value2 & UnitStr
                    End Select
                Else
                    Select Case tempNode.Instrument '*< Instrument
                        Case 103, 104
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & UnitStr

                        Case Else
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value1 & UnitStr
                    End Select

                End If

            Case Enum_NodeConditionType.Variable
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 256 + _
                                tempPLCData(i, 8)
                tempNode.VariableValue2 = tempPLCData(i, 15) * 2 ^ 24 + tempPLCData(i, 14) * 2 ^ 16 + tempPLCData(i, 13) * 256 + _
                                tempPLCData(i, 12)

                ' & binds more loosely than +, so variable 0 shows as X1.
                tempNode.LblTop.Text = "X" & tempNode.VariableNum + 1
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = tempNode.VariableValue1 & PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                Else
                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue1
                End If


            Case Enum_NodeConditionType.Time
                ' Times hold the hour in the high byte and the minute in the low byte. For
                ' example, bytes 8 = 30 and 9 = 8 give 2078, which shows as 08:30.
                tempNode.StartTime = (tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.EndTime = (tempPLCData(i, 11) * 256 + tempPLCData(i, 10))
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") & ":" & Format(tempNode.StartTime And 255, "00") _
                    & "->" & Format(tempNode.EndTime >> 8, "00") & ":" & Format(tempNode.EndTime And 255, "00")

            Case Enum_NodeConditionType.DayOfWeek
                ' Day of week, day of month, week in month and month are bitmasks rendered by
                ' GetDisplayStr. Day of month needs all 32 bits from bytes 8-11.
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, PLC_Define.Str_Week_C, PLC_Define.Str_Week_E, PLC_Define.Str_Week_TW)

            Case Enum_NodeConditionType.DayOfMonth
                tempNode.DayOfMonth = tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 256 + _
                                tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, PLC_Define.Str_Day_C, PLC_Define.Str_Day_E, PLC_Define.Str_Day_TW)

            Case Enum_NodeConditionType.WeekInMonth
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, PLC_Define.Str_WeekInMonth_C, PLC_Define.Str_WeekInMonth_E, _
                                PLC_Define.Str_WeekInMonth_TW)

            Case Enum_NodeConditionType.Month
                tempNode.Month = (tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, PLC_Define.Str_Month_C, PLC_Define.Str_Month_E, PLC_Define.Str_Month_TW)

            Case Enum_NodeConditionType.Year
                tempNode.Year = tempPLCData(i, 8)
                ' The year is one byte, shown after a literal "20".
                tempNode.LblTop.Text = "20" & CStr(tempNode.Year)

            Case Enum_NodeConditionType.Button
                ' The button mask comes from bytes 8-9. The first, second and last branches all
                ' use the same 9000 tables.
                tempNode.Buttons = (tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                If Define.InitValue(0) = "EVRILIN" Then
                    ' EVRILINA and EVRILINS use the 9000A button names; every other model uses the
                    ' 9000 names.
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_9000_C, PLC_Define.Str_Button_9000_E, _
                                PLC_Define.Str_Button_9000_TW)
                ElseIf Define.InitValue(0) = "EVRILINE" Then
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_9000_C, PLC_Define.Str_Button_9000_E, _
                                PLC_Define.Str_Button_9000_TW)
                ElseIf Define.InitValue(0) = "EVRILINA" Then
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_9000A_C, PLC_Define.Str_Button_9000A_E, _
                                PLC_Define.Str_Button_9000A_TW)
                ElseIf Define.InitValue(0) = "EVRILINS" Then
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_9000A_C, PLC_Define.Str_Button_9000A_E, _
                                PLC_Define.Str_Button_9000A_TW)
                Else
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_9000_C, PLC_Define.Str_Button_9000_E, _
                                PLC_Define.Str_Button_9000_TW)
                End If

        End Select

    End Sub

    '*****************************************************************************
    '*	函 数 名: WritePLCData
    '*	功能说明: 写PLC数据
    '*	形    参: Addr - 模块地址
    '*             FunNum - 功能代码
    '*             StartAddr - 数据起始地址
    '*             DataLeng - 数据长度
    '*             ByteDatas - 数据
    '*	返 回 值: 是否成功
    '*****************************************************************************
    Private Function WritePLCData(ByVal Addr As Byte, ByVal FunNum As Byte, _
                             ByVal StartAddr As UInt64, ByVal DataLeng As UInt16, _
                             Optional ByVal ByteDatas As Byte() = Nothing) As Boolean

        ' Sends DataLeng bytes of ByteDatas to device address StartAddr in frames of up to 52
        ' bytes, waiting up to 3000 ms for a reply after each frame. The Addr argument is replaced
        ' by the sequence counter in every frame, and function 9 sends a header only, so ByteDatas
        ' may be Nothing there. Returns False when no USB link is flagged, when Define.Com_Err is
        ' set, when a report cannot be written or when no reply arrives in time.
        Dim TxdBytes(0) As Byte
        Dim ByteNumInOnePacket As UInt16 = 0   '*< 每个数据包有多少个字节
        Dim ByteNumTemp As String              '*< 代替 ByteNum 计算

        Dim PacketNum As Byte = 3              '*< 每个包传输次数
        Dim PacketNumTemp As Byte = 3          '*< PacketNum 的计数

        Dim PacketFlag As UInt16               '*< 每个数据包分成几组发送。
        Dim ByteNumInTotalPacket As UInt16     '*< 所有数据包的字节总数
        Dim ByteNumInPacket As UInt16          '*< 每个数据包的字节总数
        Dim i As UInt16
        Dim BytePntr As UInt16

        PacketFlag = 0
        BytePntr = 0

        Dim InputDataLeng As UInt16
        InputDataLeng = DataLeng

        '对应当前通讯方式
        If Not Define.USB_Com Then Exit Function

        ' From here, any runtime error jumps to the common exit, which turns the still-False
        ' return value into Define.ComData_Err = True.
        On Error GoTo Write_PLCData_Error
        Define.Com_Hold = True  '*$ 通讯中

        While True


            ' Define.YzCode cycles from 1 to 255 and replaces the address byte, giving each frame
            ' a fresh sequence value; after 255 it restarts at 1.
            If Define.YzCode = 255 Then Define.YzCode = 0
            Define.YzCode = Define.YzCode + 1
            Addr = Define.YzCode

            '-----数据长度>52  需分几次发送
            '-----分发次数 : PacketNumTemp
            ByteNumInTotalPacket = 52
            '-----计算每半包中的字节总数 ByteNumInPacket-----
            If DataLeng <= ByteNumInTotalPacket Then ByteNumInPacket = DataLeng Else ByteNumInPacket = ByteNumInTotalPacket

            ' Each frame advances the bar by one, capped at 97; the public WritePLCData sets it to
            ' 100 at the end.
            If FrmMain.ToolStripProgressBar1.Value < 97 Then FrmMain.ToolStripProgressBar1.Value += 1
            '-----组包-----
            WritePLCData = False
            If Define.Com_Err Then GoTo Write_PLCData_Error

            '----包头----
            If FunNum = 9 Then
                '--------------------------------------
                '* Addr - 模块地址
                '* FunNum - 功能代码
                '* StartAddr - 数据起始地址
                '* ByteNumInPacket - 要传输的字节总数
                ReDim TxdBytes(9)
                ' A function-9 frame is 10 bytes: sequence, function, 4-byte big-endian address,
                ' 2-byte big-endian length, then CRC low and high computed over the first 8 bytes.
                TxdBytes(0) = Addr
                TxdBytes(1) = FunNum

                TxdBytes(2) = StartAddr >> 24
                TxdBytes(3) = (StartAddr >> 16 And &HFF)
                TxdBytes(4) = (StartAddr >> 8 And &HFF)
                TxdBytes(5) = (StartAddr And &HFF)

                TxdBytes(6) = ByteNumInPacket >> 8               '* 高位
                TxdBytes(7) = (ByteNumInPacket And &HFF)         '* 低位

                ' The CRC accumulators in Define are seeded to 255/255 and updated byte by byte by
                ' Calc_CRC; the low byte is sent first.
                Define.CRCH = 255
                Define.CRCL = 255
                For i = 0 To 7
                    Calc_CRC(TxdBytes(i))
                Next i

                TxdBytes(8) = Define.CRCL
                TxdBytes(9) = Define.CRCH
            ElseIf FunNum = 10 Then
                '--------------------------------------
                '* Addr - 模块地址
                '* FunNum - 功能代码
                '* StartAddr - 数据起始地址
                '* ByteNumInPacket - 要传输的字节总数
                '* WriteData - 不能超过52个字节的数据
                If ByteNumInPacket = 0 Then Return True
                ' A function-10 frame is 7 header bytes, the chunk of n bytes and 2 CRC bytes, n +
                ' 9 in all. The length field is a single byte, which n ≤ 52 fits.
                ReDim TxdBytes(6 + ByteNumInPacket + 1 + 1)

                TxdBytes(0) = Addr
                TxdBytes(1) = FunNum

                ' + binds more tightly than >>, so the shifts apply to the advanced address; for
                ' example, the third chunk of a block at &H800C052 starts 104 bytes later.
                TxdBytes(2) = StartAddr + BytePntr >> 24
                TxdBytes(3) = (StartAddr + BytePntr >> 16 And &HFF)
                TxdBytes(4) = (StartAddr + BytePntr >> 8 And &HFF)
                TxdBytes(5) = (StartAddr + BytePntr And &HFF)
                TxdBytes(6) = ByteNumInPacket

                For i = 0 To (ByteNumInPacket - 1)
                    ' ByteDatas must hold DataLeng bytes; chunk k copies from index 52 × k.
                    TxdBytes(i + 7) = ByteDatas(i + BytePntr)
                Next i

                Define.CRCH = 255
                Define.CRCL = 255
                For i = 0 To (6 + ByteNumInPacket)
                    Calc_CRC(TxdBytes(i))
                Next i

                TxdBytes(7 + ByteNumInPacket) = Define.CRCL
                TxdBytes(8 + ByteNumInPacket) = Define.CRCH
            End If

            ' When encryption is on, the whole frame, CRC included, is passed through
            ' NativeMethods.encode before it is sent.
            If Define.isEncrypted Then TxdBytes = NativeMethods.encode(TxdBytes)
            If Define.USB_Com Then
                If USB_HID.WriteReport(TxdBytes) = 0 Then
                    GoTo Write_PLCData_Error
                End If
            End If

            '-----发完一组后，等接收
            '-----读到的预计字节数  20--读的最后一个数据位置, CRC低 , CRC高,返回最大值
            If FunNum = 10 Then
                ' The expected reply is 8 + n bytes for function 10 and 9 bytes for function 9.
                ' Encryption rounds this up to a multiple of 16, so 60 becomes 64.
                Define.ByteNum = 7 + ByteNumInPacket + 1
            Else
                Define.ByteNum = 9
            End If

            ByteNumTemp = Define.ByteNum
            If Define.isEncrypted Then
                If Define.ByteNum Mod 16 = 0 Then
                    Define.ByteNum = Define.ByteNum \ 16 * 16
                Else
                    Define.ByteNum = (Define.ByteNum \ 16 + 1) * 16
                End If
            End If
            ' The send buffer is reused for the reply and sized to ByteNum + 1 elements.
            ReDim TxdBytes(CInt(Define.ByteNum))

            '*-----设置超时时间3000ms----- 
            Define.Tmr_Rxd_Flag = False
            ' The loop polls ReadReport and pumps messages until a report arrives or
            ' Define.Tmr_Rxd_Flag becomes set within the 3000 ms interval.
            Tmr_Rxd.Interval = 3000
            Tmr_Rxd.Enabled = True

            While Not Define.Tmr_Rxd_Flag
                If USB_HID.ReadReport(TxdBytes) = True Then
                    Exit While
                End If
                If Define.Tmr_Rxd_Flag = True Then
                    Exit While
                End If
                Application.DoEvents()
            End While

            Tmr_Rxd.Enabled = False
            ' A set flag after the wait counts as a timeout and fails the whole write; chunks sent
            ' before it stay sent.
            If Define.Tmr_Rxd_Flag Then GoTo Write_PLCData_Error

            ' The loop ends after the chunk that fits, so 600 bytes take 12 rounds, the last with
            ' 28 bytes.
            If DataLeng <= ByteNumInTotalPacket Then Exit While

            BytePntr = BytePntr + ByteNumInTotalPacket
            DataLeng = DataLeng - ByteNumInTotalPacket
        End While

        WritePLCData = True

Write_PLCData_Error:
        ' Shared exit for success and failure: the function's return value decides
        ' Define.ComData_Err, and Define.Com_Hold is released.
        If Not WritePLCData Then Define.ComData_Err = True Else Define.ComData_Err = False
        Define.Com_Hold = False

    End Function

    '*****************************************************************************
    '*	函 数 名: ReadPLCData
    '*	功能说明: 读PLC数据
    '*	形    参: Addr - 模块地址
    '*           FunNum - 功能代码
    '*           StartAddr - 数据起始地址
    '*           ByteSum - 数据长度
    '*	返 回 值: 是否成功
    '*****************************************************************************
    Private Function ReadPLCData(ByVal Addr As Byte, ByVal FunNum As Byte, _
                             ByVal StartAddr As UInt16, ByVal ByteSum As UInt16) As Boolean

        ' Reads ByteSum bytes (ByteSum / 2 registers) from register StartAddr onward into
        ' tempPLCData, asking for at most 93 registers per request over USB or 120 otherwise. Each
        ' request is a Modbus-style frame (address, function, start register, register count,
        ' CRC). Each reply's CRC is checked, and its data is copied at twice the number of
        ' registers already read. Three failed attempts, counted across all chunks, end the read.
        Dim ByteNum, OnePackByteNum, Sum As UInt16
        Dim TxdBytes(7) As Byte
        Dim ByteNumInOnePacket, ByteNumInTotalPacket As UInt16 '*< 所有数据包的字节总数
        Dim Reader_Port As Byte = 3
        Dim ByteSumTemp As UInt16
        Dim i As UInt16
        Dim ByteNumHasRead As UInt16
        Dim ReadSuccess As Boolean
        Dim TryNum As Byte

        ByteNumHasRead = 0

        TryNum = 3

        ' Register count; callers pass even byte counts, so 840 bytes become 420 registers.
        ByteSumTemp = CUShort(ByteSum / 2)

        ' The buffer is reallocated on every call, discarding the previous read's data.
        ReDim tempPLCData(ByteSum - 1)

        On Error GoTo Read_PLCData_Error
        '对应当前通讯方式
        Define.Com_Hold = True

        While True
            ' Over USB the address byte is the rolling sequence value from Define.YzCode, as in
            ' WritePLCData; other links keep the Addr argument.
            If Define.ComStyle = Enum_COM_Style.USB_COM Then
                ByteNumInTotalPacket = 93
                If Define.YzCode = 255 Then Define.YzCode = 0
                Define.YzCode = Define.YzCode + 1
                Addr = Define.YzCode
            Else
                ByteNumInTotalPacket = 120
            End If

            '-----3 读 ； 16  写-----
            If ByteSumTemp > ByteNumInTotalPacket And FunNum = 3 Then
                ByteNumInOnePacket = ByteNumInTotalPacket
            Else
                ByteNumInOnePacket = ByteSumTemp
            End If

            While True

                ReadSuccess = False
                If FrmMain.ToolStripProgressBar1.Value < 95 Then FrmMain.ToolStripProgressBar1.Value += 1
                '-----组包-----
                If Define.Com_Err Then GoTo Read_PLCData_Error
                '*** 判断返回包的长度 *****
                If FunNum = 3 Then
                    ' A function-3 reply is address, function, byte count, data and CRC, 2 × n + 5
                    ' bytes, with data starting at offset 3 (Reader_Port). Functions 5 and 6
                    ' expect fixed 8-byte replies.
                    ByteNum = ByteNumInOnePacket * 2 + 5
                    OnePackByteNum = ByteNum - 5
                    Reader_Port = 3
                ElseIf FunNum = 5 Then
                    ByteNum = 8
                    OnePackByteNum = ByteNum - 6
                    Reader_Port = 4
                ElseIf FunNum = 6 Then
                    ByteNum = 8
                    OnePackByteNum = ByteNum - 6
                    Reader_Port = 3
                End If

                '*** 对应当前通讯方式 ****
                If Define.ComStyle <> Enum_COM_Style.Sync Then

                    ReDim TxdBytes(7)

                    TxdBytes(0) = Addr
                    TxdBytes(1) = FunNum
                    ' The start register advances by the registers already read. Fields in the
                    ' request are big-endian, unlike the data tables.
                    TxdBytes(2) = StartAddr + ByteNumHasRead >> 8
                    TxdBytes(3) = (StartAddr + ByteNumHasRead) And 255
                    TxdBytes(4) = ByteNumInOnePacket >> 8
                    TxdBytes(5) = ByteNumInOnePacket And 255

                    '----CRC校验-生成-----
                    Define.CRCH = 255
                    Define.CRCL = 255
                    Calc_CRC(TxdBytes(0))
                    Calc_CRC(TxdBytes(1))
                    Calc_CRC(TxdBytes(2))
                    Calc_CRC(TxdBytes(3))
                    Calc_CRC(TxdBytes(4))
                    Calc_CRC(TxdBytes(5))

                    TxdBytes(6) = Define.CRCL
                    TxdBytes(7) = Define.CRCH
                End If

                If Define.isEncrypted Then TxdBytes = NativeMethods.encode(TxdBytes)

                Select Case Define.ComStyle
                    Case Enum_COM_Style.USB_COM
                        If USB_HID.WriteReport(TxdBytes) = 0 Then
                            GoTo Read_PLCData_Error
                        End If

                    Case Enum_COM_Style.COM
                        '*-----设置COM2的超时时间-----
                        Define.COM.WriteTimeout = 1000
                        Define.COM.ReadTimeout = 1000

                        '*-----清空COM2的发器和收器                   
                        Define.COM.DiscardOutBuffer()
                        Define.COM.DiscardInBuffer()

                        Define.COM.Write(TxdBytes, 0, TxdBytes.Length)

                End Select

                '-----若没有数据返回则退出
                If ByteNum = 0 Then Return ReadSuccess

                ' Sum keeps the true reply length. Encryption pads ByteNum to a multiple of 16 for
                ' reception (191 becomes 192), and the decode step restores Sum.
                Sum = ByteNum

                '----修改 防止 modbus包 长度错误
                If Define.isEncrypted Then
                    If ByteNum Mod 16 = 0 Then
                        ByteNum = ByteNum \ 16 * 16
                    Else
                        ByteNum = (ByteNum \ 16 + 1) * 16
                    End If
                End If
                ReDim TxdBytes(CInt(ByteNum - 1))

                '*-----开始接收，设置超时时间1秒----- 

                Define.Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True

                Select Case Define.ComStyle
                    Case Enum_COM_Style.USB_COM
                        '**============================================================
                        '** USB 接口
                        '**============================================================
                        While Not Define.Tmr_Rxd_Flag
                            If USB_HID.ReadReport(TxdBytes) = True Then
                                Exit While
                            End If
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False

                        '**============================================================
                        '** 串行口(COM口/蓝牙/红外)
                        '**============================================================
                    Case Enum_COM_Style.COM

                        While Not Define.Tmr_Rxd_Flag
                            ' The serial wait ends only when exactly ByteNum bytes are buffered or
                            ' the timeout flag is set. Whatever is buffered is then read, and the
                            ' rest is discarded.
                            If Define.COM.BytesToRead = ByteNum Then Exit While
                            Application.DoEvents()
                        End While


                        Tmr_Rxd.Enabled = False
                        '*-----接收数据-----
                        If Define.COM.BytesToRead <> 0 Then Define.COM.Read(TxdBytes, 0, CInt(ByteNum))
                        '*------清空缓冲区-modbus-
                        Define.COM.DiscardInBuffer()
                End Select

                '-----解密-----
                If Define.isEncrypted Then
                    ByteNum = Sum
                    TxdBytes = NativeMethods.decode(TxdBytes, ByteNum)
                End If

                If Define.ComStyle <> Enum_COM_Style.Sync Then
                    '* 计算 CRC
                    Define.CRCH = 255
                    Define.CRCL = 255
                    ' The CRC covers every reply byte except the last two, which must equal CRCL
                    ' and then CRCH.
                    For i = 0 To (ByteNum - 3)
                        Calc_CRC(TxdBytes(i))
                        Application.DoEvents()
                    Next i
                End If

                ' The Sync style skips framing and CRC and copies the reply from offset 0.
                If Define.ComStyle = Enum_COM_Style.Sync Then
                    For i = 0 To OnePackByteNum - 1
                        ' ByteNumHasRead counts registers, so the byte offset is twice that value;
                        ' the second USB chunk lands at 186.
                        tempPLCData(i + ByteNumHasRead * 2) = TxdBytes(i)
                    Next i

                    ReadSuccess = True
                ElseIf TxdBytes(ByteNum - 2) = Define.CRCL And TxdBytes(ByteNum - 1) = Define.CRCH Then
                    For i = 0 To OnePackByteNum - 1
                        tempPLCData(i + ByteNumHasRead * 2) = TxdBytes(i + Reader_Port)
                    Next i

                    ReadSuccess = True
                End If

                ' A failed attempt repeats the same request, and TryNum is not reset between
                ' chunks.
                If Not ReadSuccess Then
                    TryNum -= 1
                    If TryNum > 0 Then Continue While
                End If

                Exit While
            End While

            If Not ReadSuccess Then GoTo Read_PLCData_Error

            ' Only function-3 reads are split into chunks. After the last chunk, or for functions
            ' 5 and 6, the outer loop ends.
            If ByteSumTemp > ByteNumInTotalPacket And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
                ByteNumHasRead = ByteNumHasRead + ByteNumInTotalPacket
                ByteSumTemp = ByteSumTemp - ByteNumInTotalPacket
                ByteNum = 0
            Else
                Exit While
            End If

        End While

Read_PLCData_Error:
        If Not ReadSuccess Then Define.ComData_Err = True Else Define.ComData_Err = False
        Define.Com_Hold = False
        Return ReadSuccess

    End Function

    '*****************************************************************************
    '*	函 数 名: TwoToOneArray
    '*	功能说明: 二维数组转单维数组
    '*	形    参: Source - 二维数组; Nums - 转换的行数(-1 为全部)
    '*	返 回 值: 单维数组
    '*****************************************************************************
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Int16 = -1) As Byte()
        ' Flattens a 2-D byte array row by row: element (i, j) goes to i × columns + j, so (2, 3)
        ' of a 16-column array lands at 35. Nums = -1 copies every row; any other value copies
        ' only the first Nums rows, and Nums = 0 gives an empty array.
        Dim i, j As Integer
        Dim temp() As Byte

        If Nums = -1 Then
            ReDim temp(Source.Length - 1)
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        Else
            ReDim temp(Nums * Source.GetLength(1) - 1)
            For i = 0 To Nums - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        End If

    End Function

    '*****************************************************************************
    '*	函 数 名: GetUnit
    '*	功能说明: 获取指令单位
    '*	形    参: 单位代码
    '*	返 回 值: 单位
    '*****************************************************************************
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String


        ' Maps an instrument code to the unit text used in RestoreNode's labels. Codes with no
        ' unit, code 105 and any unlisted code give an empty string.
        Dim UnitStr As String

        Select Case InstrumentValue
            Case 0, 9, 10, 11, 28, 29, 30, 79, 80, 81, 91, 92, 93, 137 '* < 转速		可编程输出
                UnitStr = "r/min"

            Case 103, 104           '电压(V)
                UnitStr = "V"

            Case 1, 2, 47, 48, 49, 50, 51 To 60, 61, 62, 63, 64, 65, 66, 67, 68 To 78, 122, 123, 124, 126, 127 '* < 温度
                UnitStr = "℃"

            Case 5, 120, 121, 125, 128   '* < "P1压力	P2压力	P3压力	流道中燃气流量"
                UnitStr = "kPa"

            Case 138                '* < "P4压力"
                UnitStr = "MPa"

            Case 4                  '* < 相对湿度
                UnitStr = "%"

            Case 3, 6 To 8, 12 To 27, 31 To 46, 82 To 90, 94 To 102   '* < 不带单位
                UnitStr = ""

            Case 106                '* < 小时   		可编程输入
                UnitStr = "h"

            Case 107                '* < 分         	可编程输入
                UnitStr = "min"

            Case 108                '* < 秒         		可编程输入
                UnitStr = "s"

            Case 105                '* < 电压(mV)    	可编程输入
                UnitStr = ""
            Case Else
                UnitStr = ""
        End Select
        Return UnitStr

    End Function

    '*****************************************************************************
    '*	函 数 名: GetDisplayStr
    '*	功能说明: 获取二进制数据的等效字符串
    '*	形    参: 
    '*	返 回 值: 
    '*****************************************************************************
    Private Function GetDisplayStr(ByVal value As UInt32, ByVal Str_C() As String, ByVal Str_E() As String, _
                                  ByVal Str_TW() As String) As String
        ' Renders a bitmask as a comma-separated list: each set bit i adds entry i of the chosen
        ' table, and bits past the table's end are ignored. Define.InitValue(1) = 0 picks the _C
        ' table and the Chinese "unused" text for 0; any other value picks the _E table, and
        ' Str_TW is never used. For example, value 5 with table {A, B, C} gives A,C.
        Dim i As Integer
        Dim tempStr As String
        Dim tempStrList() As String


        If Define.InitValue(1) = 0 Then
            If value = 0 Then Return "未使用"
            tempStrList = Str_C
        Else
            If value = 0 Then Return "No Used"
            tempStrList = Str_E
        End If

        tempStr = ""
        For i = 0 To tempStrList.Length - 1
            If ((value >> i) And &H1UL) = 1 Then
                tempStr = IIf(tempStr = "", "", tempStr + ",") & tempStrList(i)
            End If
        Next
        Return tempStr
    End Function

    '*****************************************************************************
    '*	函 数 名: GetLanStr
    '*	功能说明: 获取中英文字符串
    '*	形    参: 
    '*	返 回 值: 
    '*****************************************************************************
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String

        ' Uses the same language switch as GetDisplayStr: InitValue(1) = 0 returns Str_C and
        ' anything else returns Str_E. Str_TW is accepted but never returned.
        If Define.InitValue(1) = 0 Then
            Return Str_C
        Else
            Return Str_E
        End If

    End Function
End Module
