''' <summary>
''' Talks to a controller module over a Modbus link and keeps the program's copies of its
''' configuration in step. Works sets up the buffers, defaults and port. EVRILIN_Main runs one
''' numbered step per call: it opens the port, identifies the model, polls the page shown and serves
''' pending ComCmd requests. Three parallel word arrays hold the configuration: InitConfig has the
''' defaults, ModConfig the module's last known content and IndataConfig the edited copy.
''' String_To_IndataConfig and Config_To_String move point names between string tables and those
''' words, and WriteConfig sends the words that differ, plus name blocks for two models.
''' </summary>
Module EVRILINMainF

    ''' <summary>
    ''' Sizes every shared buffer and loads the defaults before TmrMain starts. The configuration
    ''' arrays hold 11457 words (0–11456), the range WriteConfig walks for EVRILINA. JZSJData holds
    ''' 242 words, because its highest calibration slot is 210 + 31 = 241. RealTimeData ends at 546,
    ''' the last slot filled by the 1163264 page (529 + 17).
    ''' </summary>
    Sub Works()
        Dim i As Integer
        ' These four arrays share one bound so that the CopyTo calls below, and the index-by-index
        ' comparison in WriteConfig, line up word for word. ReDim without Preserve reallocates
        ' them, so calling Works a second time discards any configuration already read.
        ReDim IndataConfig(11456)
        ReDim ModConfig(11456)
        ' BitData matches the 108 registers read from address 0 in step 3 of EVRILIN_Main, which
        ' copies them one to one.
        ReDim BitData(107)
        ReDim RealTimeData(546)
        ReDim JZSJData(241)
        ' JZSJData1 takes the eight registers read from 12416 on the RPU560B calibration page.
        ReDim JZSJData1(7)
        ReDim GetName(11456)
        ReDim InitConfig(11456)
        '---------------------------------------------
        '读取通讯点及协议点
        '---------------------------------------------
        ReadWords()

        '---------------------------------------------
        '读取通讯点及协议点
        '---------------------------------------------
        InitConfig_Init()

        ' Both copies start equal to the defaults, so WriteConfig finds no changed word until the
        ' edited copy changes or a module read replaces ModConfig. InitConfig_Init has to have
        ' filled InitConfig before these copies.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        ' Flag 0 is passed on to Get_Str_Name. The module-read paths pass 1 and the write path
        ' passes 2, so at start-up the string tables are built from the default words.
        Config_To_String(0) '取配置字符串

        ' 变量初始化
        AlarmName()     '报警信息初始化
        InitPLCAlarmStr()   '初始化PLC状态字和报警字中文、英文
        ' The same InitValue(3) text sets the rate here and picks the menu tick in the Select
        ' below. A rate outside the five listed ones still sets up the port but leaves no item
        ' checked.
        COM.BaudRate = InitValue(3)
        ' Eight data bits and two stop bits are fixed here; this method sets neither parity nor
        ' the port name.
        COM.DataBits = 8
        COM.StopBits = System.IO.Ports.StopBits.Two
        ' All five ticks are cleared first so that at most one stays checked after the Select.
        FrmMain.ToolStripMenuItem1.Checked = False
        FrmMain.ToolStripMenuItem2.Checked = False
        FrmMain.ToolStripMenuItem3.Checked = False
        FrmMain.ToolStripMenuItem4.Checked = False
        FrmMain.ToolStripMenuItem5.Checked = False

        ' The cases compare text, so "9600" matches but a value with a leading zero or spaces does
        ' not.
        Select Case InitValue(3)
            Case "2400"
                FrmMain.ToolStripMenuItem1.Checked = True
            Case "4800"
                FrmMain.ToolStripMenuItem2.Checked = True
            Case "9600"
                FrmMain.ToolStripMenuItem3.Checked = True
            Case "19200"
                FrmMain.ToolStripMenuItem4.Checked = True
            Case "38400"
                FrmMain.ToolStripMenuItem5.Checked = True
        End Select

        ' The timer is enabled last, after every buffer, string table and port setting above has
        ' been set.
        FrmMain.TmrMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the edited strings back into the configuration words before a configuration write;
    ''' Config_To_String does the reverse, so layout changes must be made in both. For EVRILINA at
    ''' version 73 or above, and EVRILINS at 37 or above, each string has a _CN copy at 5437 + i *
    ''' 10 and a _US copy at 8227 + i * 10. For example, string 5 lands at 5487 and 8277. A version
    ''' of 0 also takes this layout; RealTimeData starts zeroed until the module is read.
    ''' </summary>
    Sub String_To_IndataConfig()        ' 发送时，取新的字符串送到indataconfig()
        Dim i As UInt16
        Dim EVRILIN_DEBUG As Boolean

        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        ' 保存EVRILIN输入输出检测点配置信息
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------

        '----------------------------------------------------
        '------传感器配置---------------------------
        '----------------------------------------------------

        If InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Then
            ' The TALDAVEX loops leave out strings 168–172; only the RPU branches below handle them.
            For i = 0 To 167
                ' Each string goes through Str_sd and the result is stored back, so the string
                ' table and the packed words hold the same text. In this default layout the first
                ' argument of Set_Str_Name is the string number itself.
                Config_string_define(i) = Str_sd(Config_string_define(i))
                Set_Str_Name(i, Config_string_define(i))
            Next i

            For i = 173 To 278
                Config_string_define(i) = Str_sd(Config_string_define(i))
                Set_Str_Name(i, Config_string_define(i))
            Next i


            i = 279
            For i = 279 To 298
                Config_string_define(i) = Str_sd(Config_string_define(i))
                ' Strings 279–298 use layout 10 with their index rebased to zero, so string 279
                ' becomes entry 0 and string 298 becomes entry 19.
                Set_Str_Name(i - 279, Config_string_define(i), 10)
            Next i

        ElseIf InitValue(0) = "EVRILINA" Then
            If RealTimeData(39) >= 73 Or RealTimeData(39) = 0 Then
                '------------------------------------------------------------------------------------
                ' 设定输入参数
                For i = 0 To 167
                    Config_string_define_CN(i) = Str_sd(Config_string_define_CN(i))
                    ' In this layout the first argument is a word offset, not a string number, and
                    ' each string owns a 10-word block. String 173 lands at 7167 and 9957,
                    ' directly after the 7117–7166 and 9907–9956 blocks.
                    Set_Str_Name(5437 + i * 10, Config_string_define_CN(i), 2, True)
                    Config_string_define_US(i) = Str_sd(Config_string_define_US(i))
                    Set_Str_Name(8227 + i * 10, Config_string_define_US(i), 2, True)
                Next i

                For i = 173 To 278
                    Config_string_define_CN(i) = Str_sd(Config_string_define_CN(i))
                    Set_Str_Name(5437 + i * 10, Config_string_define_CN(i), 2, True)
                    Config_string_define_US(i) = Str_sd(Config_string_define_US(i))
                    Set_Str_Name(8227 + i * 10, Config_string_define_US(i), 2, True)
                Next i

                i = 279
                For i = 279 To 298
                    ' Strings 279–298 stay single-language even here. They are written from
                    ' Config_string_define through layout 10, as in the older layout.
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i - 279, Config_string_define(i), 10)
                Next i
                ' Strings 299–318 are written only from AddEnStrVersion_9000A up. For each one,
                ' the Chinese, English and plain copies are all passed to layout 13 at the same
                ' rebased index i, in that order, so 299 maps to 0 and 318 to 19.
                If RealTimeData(39) >= AddEnStrVersion_9000A Then
                    For i = 0 To 19
                        Config_string_define_CN(299 + i) = Str_sd(Config_string_define_CN(299 + i))
                        Set_Str_Name(i, Config_string_define_CN(299 + i), 13)
                        Config_string_define_US(299 + i) = Str_sd(Config_string_define_US(299 + i))
                        Set_Str_Name(i, Config_string_define_US(299 + i), 13)
                        Config_string_define(299 + i) = Str_sd(Config_string_define(299 + i))
                        Set_Str_Name(i, Config_string_define(299 + i), 13)
                    Next i

                    For i = 0 To 7
                        Config_string_defineAIN82_CN(i) = Str_sd(Config_string_defineAIN82_CN(i))
                        ' The eight AIN82 names take 10 words each: Chinese at 11297–11376 and
                        ' English at 11377–11456. The last English name, i = 7, starts at 11447
                        ' and ends at 11456, the last word of the arrays sized in Works.
                        Set_Str_Name(11297 + i * 10, Config_string_defineAIN82_CN(i), 2, True)
                        Config_string_defineAIN82_US(i) = Str_sd(Config_string_defineAIN82_US(i))
                        Set_Str_Name(11377 + i * 10, Config_string_defineAIN82_US(i), 2, True)
                    Next i
                End If

            Else
                '------------------------------------------------------------------------------------

                For i = 0 To 167
                    ' Below the version gate there is only one table, written by string number
                    ' through the default layout, as for EVRILIN and EVRILINE.
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i, Config_string_define(i))
                Next i
                For i = 173 To 278
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i, Config_string_define(i))
                Next i

                i = 279
                For i = 279 To 298
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i - 279, Config_string_define(i), 10)
                Next i

            End If
        ElseIf InitValue(0) = "EVRILINS" Then
            ' EVRILINS uses the same two-language offsets as EVRILINA but switches layout at
            ' version 37. It has no AIN82 names and no strings 299–318.
            If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                '------------------------------------------------------------------------------------
                ' 设定输入参数
                For i = 0 To 167
                    Config_string_define_CN(i) = Str_sd(Config_string_define_CN(i))
                    Set_Str_Name(5437 + i * 10, Config_string_define_CN(i), 2, True)
                    Config_string_define_US(i) = Str_sd(Config_string_define_US(i))
                    Set_Str_Name(8227 + i * 10, Config_string_define_US(i), 2, True)
                Next i
                For i = 173 To 278
                    Config_string_define_CN(i) = Str_sd(Config_string_define_CN(i))
                    Set_Str_Name(5437 + i * 10, Config_string_define_CN(i), 2, True)
                    Config_string_define_US(i) = Str_sd(Config_string_define_US(i))
                    Set_Str_Name(8227 + i * 10, Config_string_define_US(i), 2, True)
                Next i

                i = 279
                For i = 279 To 298
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i - 279, Config_string_define(i), 10)
                Next i
            Else
                For i = 0 To 167
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i, Config_string_define(i))
                Next i

                For i = 173 To 278
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i, Config_string_define(i))
                Next i

                i = 279
                For i = 279 To 298
                    Config_string_define(i) = Str_sd(Config_string_define(i))
                    Set_Str_Name(i - 279, Config_string_define(i), 10)
                Next i
            End If

        ElseIf InitValue(0) = "RPU560B" Then
            '------------------------------------------------------------------
            For i = 168 To 174
                ' RPU560B handles strings 168–174; the other non-TALDAVEX models handle only 168–172.
                Config_string_define(i) = Str_sd(Config_string_define(i))
                Set_Str_Name(i, Config_string_define(i))
            Next i
        Else
            ' This branch serves every other model string, including "RPU560A", "RPU560" and any
            ' unrecognised value.
            For i = 168 To 172
                Config_string_define(i) = Str_sd(Config_string_define(i))
                Set_Str_Name(i, Config_string_define(i))
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the string tables from the configuration words, the inverse of
    ''' String_To_IndataConfig, for whichever model InitValue(0) names. Config_flag is passed
    ''' unchanged to each Get_Str_Name call that takes it. Callers pass 0 at start-up, 1 after a
    ''' module read and 2 after a write.
    ''' </summary>
    Sub Config_To_String(Optional ByVal Config_flag As Byte = 0)
        ' 取配置字符串

        Dim i As UInt16
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        '    保存EVRILIN输入输出检测点配置信息
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------

        If InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Or InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then

            If InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Then
                '------------------------------------------------------------------
                For i = 0 To 278
                    ' For EVRILIN and EVRILINE all 279 strings are read by string number,
                    ' including 168–172.
                    Config_string_define(i) = Get_Str_Name(i, Config_flag)
                Next i
            End If

            If InitValue(0) = "EVRILINA" Then
                If RealTimeData(39) >= 73 Or RealTimeData(39) = 0 Then
                    For i = 0 To 278
                        ' In the two-language layout the plain table is filled from the Chinese
                        ' block, so Config_string_define mirrors Config_string_define_CN after
                        ' this loop. String i reads from 5437 + 10 × i and from 8227 + 10 × i, so
                        ' i = 278 gives 8217 and 11007; the English area therefore ends at 11016.
                        Config_string_define(i) = Get_Str_Name(5437 + 10 * i, Config_flag, True)
                        Config_string_define_CN(i) = Get_Str_Name(5437 + 10 * i, Config_flag, True)
                        Config_string_define_US(i) = Get_Str_Name(8227 + 10 * i, Config_flag, True)
                    Next i

                Else
                    For i = 0 To 278
                        Config_string_define(i) = Get_Str_Name(i, Config_flag)
                        ' Older firmware stores one language only. InitValue(1), which elsewhere
                        ' picks Chinese (0) or English captions, decides which table gets the
                        ' names, and the other table keeps what it held before.
                        If InitValue(1) = 0 Then
                            Config_string_define_CN(i) = Config_string_define(i)
                        Else
                            Config_string_define_US(i) = Config_string_define(i)
                        End If
                    Next i
                End If
            End If
            If InitValue(0) = "EVRILINS" Then
                If RealTimeData(39) >= 37 Or RealTimeData(39) = 0 Then
                    For i = 0 To 278
                        Config_string_define(i) = Get_Str_Name(5437 + 10 * i, Config_flag, True)
                        Config_string_define_CN(i) = Get_Str_Name(5437 + 10 * i, Config_flag, True)
                        Config_string_define_US(i) = Get_Str_Name(8227 + 10 * i, Config_flag, True)
                    Next i
                Else
                    For i = 0 To 278
                        Config_string_define(i) = Get_Str_Name(i, Config_flag)
                        If InitValue(1) = 0 Then
                            Config_string_define_CN(i) = Config_string_define(i)
                        Else
                            Config_string_define_US(i) = Config_string_define(i)
                        End If
                    Next i
                End If
            End If
            ' Strings 279–298 are read for all four EVRILIN models at any version, with the same
            ' zero-based index that String_To_IndataConfig uses.
            i = 279
            For i = 279 To 298
                Config_string_define(i) = Get_Str_Name(i - 279, 10)
            Next i

            If InitValue(0) = "EVRILINA" Then
                ' Unlike String_To_IndataConfig, which writes these strings only from
                ' AddEnStrVersion_9000A up, the read side also takes them when the version is 0.
                If RealTimeData(39) >= AddEnStrVersion_9000A Or RealTimeData(39) = 0 Then
                    For i = 299 To 318
                        ' The index is rebased so that 299 reads entry 0 and 318 reads entry 19,
                        ' matching layout 13 on the write side.
                        Config_string_define(i) = Get_Str_Name(i - 299, 13)
                    Next i
                    For i = 0 To 7
                        Config_string_defineAIN82_CN(i) = Get_Str_Name(11297 + 10 * i, Config_flag, True)
                        Config_string_defineAIN82_US(i) = Get_Str_Name(11377 + 10 * i, Config_flag, True)
                    Next i
                End If
            End If
        Else
            ' Models other than EVRILIN read only their short ranges, and every other table entry
            ' keeps its previous text.
            If InitValue(0) = "RPU560B" Then
                For i = 168 To 174
                    Config_string_define(i) = Get_Str_Name(i, Config_flag)
                Next i
            Else
                For i = 168 To 172
                    Config_string_define(i) = Get_Str_Name(i, Config_flag)
                Next i
            End If
        End If

    End Sub


    ''' <summary>
    ''' Loads the module's configuration into ModConfig and the string tables. It returns False
    ''' without using the link when Com_Hold is set, and returns False after an error box when
    ''' ReadModConfig fails. IndataConfig is left as it was; after a True result, step 5 of
    ''' EVRILIN_Main copies InData into it.
    ''' </summary>
    Function ReadConfig() As Boolean
        '-----------------------------------------------------------------------------
        ' 取控制模块配置数据
        '------------------------------------------------------------------------------
        ReadConfig = False
        If Com_Hold Then
            Exit Function
        End If
        ' ReadWriteFlag is set to 1 for reads, here and in step 5, and to 2 while step 6 writes.
        ReadWriteFlag = 1
        If ReadModConfig() = False Then
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Critical)
            Exit Function
        End If

        ' ReadModConfig leaves the words in InData. CopyTo needs ModConfig to be at least as long
        ' as InData, or it throws.
        InData.CopyTo(ModConfig, 0)
        ' Flag 1 marks a refresh from the module, the same flag step 2 uses.
        Config_To_String(1)
        ' The tree is redrawn only after the tables hold the new names.
        Call Sensor_Tree_display()
        ReadConfig = True

    End Function

    ''' <summary>
    ''' Builds Config_string_addr, one entry per string, from the current IndataConfig. WriteConfig
    ''' sends a 10-word name block only when its entry is exactly 1, so an entry copied raw from a
    ''' configuration word counts only if that word holds 1. A group whose enable word (among
    ''' 100–117 and 126) is not 1 keeps the 0 set by the clearing loop.
    ''' </summary>
    Private Sub Config_string_addr_init()
        Dim i As UInt16
        i = 0
        ' Only entries 0–278 are cleared here. Entries 279–298 keep whatever they held, and
        ' 299–318 are set at the end.
        For i = 0 To 278
            Config_string_addr(i) = 0
        Next i
        For i = 0 To 17
            ' code_id shifts every per-point lookup. With code_id = 0, string 5 reads
            ' IndataConfig(513) and string 17 reads IndataConfig(585).
            Config_string_addr(i) = IndataConfig(483 + 6 * i + code_id)
        Next i
        For i = 18 To 31
            ' Stride 7 from 591: string 18 reads 591 and string 31 reads 682, each plus code_id.
            Config_string_addr(i) = IndataConfig(591 + 7 * (i - 18) + code_id)
        Next i
        For i = 32 To 39
            ' These points use 35-word records starting at 133, and any positive word at offset
            ' code_id marks the string active. String 32 tests 133 and string 39 tests 378.
            If IndataConfig(133 + 35 * (i - 32) + code_id) > 0 Then Config_string_addr(i) = 1 Else Config_string_addr(i) = 0
        Next i
        If IndataConfig(102) = 1 Then
            For i = 40 To 55
                ' Sixteen strings at stride 6 from 1249: string 40 reads 1249 and string 55 reads
                ' 1339.
                Config_string_addr(i) = IndataConfig(1249 + 6 * (i - 40) + code_id)
            Next i
        End If
        If IndataConfig(100) = 1 Then
            For i = 56 To 71
                Config_string_addr(i) = IndataConfig(1345 + 7 * (i - 56) + code_id)
            Next i
        End If
        If IndataConfig(104) = 1 Then
            For i = 72 To 87
                If IndataConfig(689 + 35 * (i - 72) + code_id) > 0 Then Config_string_addr(i) = 1 Else Config_string_addr(i) = 0
            Next i
        End If

        If IndataConfig(126) = 1 Then
            For i = 88 To 99
                ' There is no Else here, so an entry stays at the 0 from the clearing loop when
                ' its word is not positive.
                If IndataConfig(4217 + 19 * (i - 88) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i
            For i = 100 To 102
                ' Strings 100–102 depend only on enable word 126, not on any per-point word.
                Config_string_addr(i) = 1
            Next i
        End If

        If IndataConfig(103) = 1 Then
            For i = 104 To 119
                Config_string_addr(i) = IndataConfig(2129 + 6 * (i - 104) + code_id)
            Next i
        End If
        If IndataConfig(101) = 1 Then
            For i = 120 To 135
                Config_string_addr(i) = IndataConfig(2225 + 7 * (i - 120) + code_id)
            Next i
        End If
        If IndataConfig(105) = 1 Then
            For i = 136 To 151
                If IndataConfig(1569 + 35 * (i - 136) + code_id) > 0 Then Config_string_addr(i) = 1 Else Config_string_addr(i) = 0
            Next i
        End If
        If IndataConfig(107) = 1 Then
            For i = 152 To 167
                Config_string_addr(i) = IndataConfig(2337 + 7 * (i - 152) + code_id)
            Next i
        End If

        ' Strings 168–172 are always marked active here, but the TALDAVEX write loops skip their words
        ' regardless.
        For i = 168 To 172
            Config_string_addr(i) = 1
        Next i

        ' 如果是未知的cpc卡强制读CPC
        '-------------------------------------------
        If IndataConfig(109) = 1 Then
            For i = 173 To 188
                If IndataConfig(2583 + 19 * (i - 173) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i

            For i = 261 To 264
                ' These four strings use a 2-word stride and no code_id: 261 tests 2887 and 264
                ' tests 2893.
                If IndataConfig(2887 + 2 * (i - 261)) > 0 Then Config_string_addr(i) = 1
            Next i
        End If
        ' Either enable word 113 or enable word 111 turns this group on.
        If IndataConfig(113) = 1 Or IndataConfig(111) = 1 Then


            For i = 189 To 204
                If IndataConfig(2893 + 19 * (i - 189) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i

        End If

        If IndataConfig(115) = 1 Then
            For i = 237 To 245
                If IndataConfig(3811 + 19 * (i - 237) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i
            For i = 246 To 248
                ' Stride 8 and no code_id: 246 tests 3990 and 248 tests 4006.
                If IndataConfig(3990 + 8 * (i - 246)) > 0 Then Config_string_addr(i) = 1
            Next i
        End If
        If IndataConfig(110) = 1 Then
            For i = 205 To 220
                If IndataConfig(3197 + 19 * (i - 205) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i

            For i = 265 To 268
                ' String 265 tests 3501 and string 268 tests 3507.
                If IndataConfig(3501 + 2 * (i - 265)) > 0 Then Config_string_addr(i) = 1
            Next i
        End If
        If IndataConfig(114) = 1 Or IndataConfig(112) = 1 Then
            For i = 221 To 236
                If IndataConfig(3507 + 19 * (i - 221) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i
        End If
        If IndataConfig(116) = 1 Then
            For i = 249 To 257
                If IndataConfig(4014 + 19 * (i - 249) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i
            For i = 258 To 260
                ' String 258 tests 4193 and string 260 tests 4209.
                If IndataConfig(4193 + 8 * (i - 258)) > 0 Then Config_string_addr(i) = 1
            Next i

        End If
        For i = 269 To 270
            ' Strings 269–270 continue the 35-word table of strings 32–39 at positions 8 and 9, so
            ' 269 tests 413 and 270 tests 448, plus code_id. No enable word applies to them.
            If IndataConfig(133 + 35 * (i - 269 + 8) + code_id) > 0 Then
                Config_string_addr(i) = 1
            Else
                Config_string_addr(i) = 0
            End If
        Next i
        If IndataConfig(117) = 1 Then
            For i = 271 To 278
                ' String 271 tests 4451 and string 278 tests 4696, each plus code_id.
                If IndataConfig(4451 + 35 * (i - 271) + code_id) > 0 Then Config_string_addr(i) = 1
            Next i
        End If

        If InitValue(0) = "RPU560B" Then
            For i = 173 To 174
                ' RPU560B also activates strings 173–174, which only its own string loops cover.
                Config_string_addr(i) = 1
            Next i
        End If


        '标定界面
        If InitValue(0) = "EVRILINA" And RealTimeData(39) >= AddEnStrVersion_9000A Then
            ' Strings 299–318 are active only for EVRILINA at RealTimeData(39) ≥
            ' AddEnStrVersion_9000A. In every other case they are cleared.
            For i = 299 To 318
                Config_string_addr(i) = 1
            Next i
        Else
            For i = 299 To 318
                Config_string_addr(i) = 0
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Sends the edited configuration to the module one register at a time with Modbus function 6.
    ''' It walks IndataConfig in index order and maps each index to a register through a chain of
    ''' segments chosen by model and firmware version. Ranges the module does not take are skipped
    ''' either word by word or by setting i to the range's last index, so that Next lands on the
    ''' next segment. The result comes from the progress bar: True only when the loop's last update
    ''' put it at 100.
    ''' </summary>
    Function WriteConfig() As Boolean
        '------------------------------------------------------------------------
        ' 文件中 次序为 EVRILIN Term.csv项目改变后的次序
        ' 模块的配置项目次序 与ModuConfig_v8.doc中次序   相同
        ' AllData_v8.doc中为另一次序
        ' COM口发送的时，参照INIT_v43.初始化文件中的次序
        ' 发送时，数据长度不变
        '   仍 按照模块的 配置次序
        '   并且 按照 字节对调的顺序  例 IP 地址传输方式
        '-------------------------------------------------------------------------
        ' 字符串  对齐 方式
        ' 00 希腊符号
        '    01 日文   字节对调
        '   02 英文
        '    03 西班牙

        Dim i As Integer
        Dim j, k As UInt16
        ' These four hold the bytes of one IndataConfig word and one ModConfig word for the
        ' EVRILINS swapped-bytes test.
        Dim H1, L1, H2, L2 As Integer
        Dim Write_Data_flag As Boolean
        Dim Changed As Boolean
        WriteConfig = False
        Write_Data_flag = False


        ' This must run first because the name-block checks below read Config_string_addr. It is
        ' built from IndataConfig, so enabling a group in the edited copy also lets its names be
        ' written.
        Config_string_addr_init()

        If InitValue(0) = "EVRILIN" Then
            '-------------------------------------------------------------计算各值写入的地址
            For i = 0 To 8126
                ' Not applies to the whole comparison, so a word is sent only when it differs and
                ' CancelFlag is nonzero. A CancelFlag of 0 falls to the Else branch, which ends
                ' the write with False.
                If ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0 Then
                    If i < 16 Then
                        ' Words 0–15 map to registers 4096–4111.
                        j = 4096 + i
                        ' Word 15 maps to register 4111, the register EVRILIN_Main reads to detect
                        ' the module type, so this word is never written.
                        If j = 4111 Then Write_Data_flag = True
                    ElseIf i < 93 Then
                        ' Setting i to 92 skips words 78–92 in one step. The For statement then
                        ' moves to 93, the first word of the next segment.
                        If i >= 78 Then
                            Write_Data_flag = True
                            i = 92
                        Else
                            ' Words 16–77 go to registers 4352–4413.
                            j = 4352 + i - 16
                        End If
                    ElseIf i < 133 Then
                        If i >= 126 Then
                            Write_Data_flag = True
                            i = 132
                        Else
                            ' Words 93–125 go to 4608–4640; words 126–132 are skipped.
                            j = 4608 + i - 93
                        End If
                    ElseIf i < 413 Then
                        ' Words 133–412 go to 4864–5143 in one run, and 413–482 are then skipped.
                        j = 4864 + i - 133 '将模块写的时间缩短
                    ElseIf i < 483 Then
                        Write_Data_flag = True
                        i = 482
                    ElseIf i < 591 Then
                        ' Words 483–590 go to 5888–5995, and 591–688 go to 6144–6241.
                        j = 5888 + i - 483
                    ElseIf i < 689 Then
                        j = 6144 + i - 591
                    ElseIf i < 1249 Then
                        ' Register runs are split across the array. Words 689–1248 fill 8192–8751,
                        ' and 1569–2128, further down, continue at 8752.
                        j = 8192 + i - 689
                    ElseIf i < 1345 Then
                        ' The same split repeats. Words 1249–1344 fill 12544–12639 and 2129–2224
                        ' continue at 12640. Words 1345–1456 fill 13056–13167 and 2225–2336
                        ' continue at 13168. Words 1457–1568 fill 13568–13679 and 2337–2448
                        ' continue at 13680.
                        j = 12544 + i - 1249
                    ElseIf i < 1457 Then
                        j = 13056 + i - 1345
                    ElseIf i < 1569 Then
                        j = 13568 + i - 1457
                    ElseIf i < 2129 Then
                        j = 8752 + i - 1569
                    ElseIf i < 2225 Then
                        j = 12640 + i - 2129
                    ElseIf i < 2337 Then
                        j = 13168 + i - 2225
                    ElseIf i < 2449 Then
                        j = 13680 + i - 2337
                    ElseIf i < 2583 Then
                        Write_Data_flag = True
                        i = 2582
                    ElseIf i < 2893 Then
                        ' The split also holds further on. Words 2583–2892 fill 16384–16693 and
                        ' 3197–3506 continue at 16694. Words 2893–3196 fill 17920–18223 and
                        ' 3507–3810 continue at 18224. Words 3811–4013 fill 22016–22218 and
                        ' 4014–4216 continue at 22219.
                        j = 16384 + i - 2583
                    ElseIf i < 3197 Then
                        j = 17920 + i - 2893
                    ElseIf i < 3507 Then
                        j = 16694 + i - 3197
                    ElseIf i < 3811 Then
                        j = 18224 + i - 3507
                    ElseIf i < 4014 Then
                        j = 22016 + i - 3811
                    ElseIf i < 4217 Then
                        j = 22219 + i - 4014
                    ElseIf i < 4451 Then
                        ' Words 4217–5436 are skipped in two jumps, so the next word handled is
                        ' 5437, the first name word.
                        Write_Data_flag = True
                        i = 4450
                    ElseIf i < 5437 Then
                        Write_Data_flag = True
                        i = 5436
                    ElseIf i >= 7117 And i < 7167 Then
                        Write_Data_flag = True
                        i = 7166
                    Else
                        ' From word 5437 each string owns 10 words, so k is the string number and
                        ' word 5437 + 10k + m goes to register 32768 + 10k + m. When the string is
                        ' not active, i jumps to the block's last word: for i = 5440, k = 0 and i
                        ' becomes 5446. j is still computed, but the set flag keeps it from being
                        ' used.
                        k = (i - 5437) \ 10
                        If Config_string_addr(k) <> 1 Then
                            Write_Data_flag = True
                            i = 5437 + (k + 1) * 10 - 1
                        End If
                        j = 32768 + i - 5437
                    End If
                    If Write_Data_flag = False Then
                        ' The unit address in this write is 0, not ModAddr as in the reads of
                        ' EVRILIN_Main.
                        If ReadWriteData(0, 6, j, IndataConfig(i), 0) = False Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation, Nothing) = MsgBoxResult.Retry Then
                                ' On Retry, i − 1 followed by Next brings the loop back to the
                                ' same word. On Cancel, Exit For skips the bar update for this
                                ' word, so the bar stays below 100 and WriteConfig returns False.
                                i = i - 1
                            Else
                                Exit For
                            End If

                        End If
                    Else
                        ' The flag lives across iterations. Clearing it here is what stops one
                        ' skipped word from also skipping the next one.
                        Write_Data_flag = False
                    End If
                Else
                    ' This Else also runs for unchanged words, so CancelFlag is checked on every
                    ' word, not only on changed ones.
                    If CancelFlag = 0 Then
                        WriteConfig = False
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        Exit Function
                    End If
                End If
                ' The multiplication comes before the integer division: i = 0 gives 30, i = 4063
                ' gives 30 + 284410 \ 8126 = 65, and only i = 8126 gives 100. The update sits
                ' outside the If, so skipped and unchanged words still move the bar.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 8126
            Next i
        ElseIf InitValue(0) = "EVRILINE" Then
            '-------------------------------------------------------------计算各值写入的地址
            For i = 0 To 5836
                ' EVRILINE uses the same first segments as EVRILIN and then skips everything from
                ' 689 to 5436.
                If ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0 Then
                    If i < 16 Then
                        j = 4096 + i
                        If j = 4111 Then Write_Data_flag = True
                    ElseIf i < 93 Then
                        If i >= 78 Then
                            Write_Data_flag = True
                            i = 92
                        Else
                            j = 4352 + i - 16
                        End If
                    ElseIf i < 133 Then
                        If i >= 126 Then
                            Write_Data_flag = True
                            i = 132
                        Else
                            j = 4608 + i - 93
                        End If
                    ElseIf i < 413 Then
                        j = 4864 + i - 133 '将模块写的时间缩短
                    ElseIf i < 483 Then
                        Write_Data_flag = True
                        i = 482
                    ElseIf i < 591 Then
                        j = 5888 + i - 483
                    ElseIf i < 689 Then
                        j = 6144 + i - 591
                    ElseIf i < 1249 Then
                        Write_Data_flag = True
                        ' This jump goes straight to 5436, so words 689–5436 are passed in one
                        ' step and the next word handled is the first name word.
                        i = 5436
                    ElseIf i < 5437 Then
                        Write_Data_flag = True
                        i = 5436
                    Else
                        ' The loop ends at 5836, so only the name blocks of strings 0–39 are sent:
                        ' (5836 − 5437) \ 10 = 39.
                        k = (i - 5437) \ 10
                        If Config_string_addr(k) <> 1 Then
                            Write_Data_flag = True
                            i = 5437 + (k + 1) * 10 - 1
                        End If
                        j = 32768 + i - 5437
                    End If
                    If Write_Data_flag = False Then
                        If ReadWriteData(0, 6, j, IndataConfig(i), 0) = False Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation, Nothing) = MsgBoxResult.Retry Then
                                i = i - 1
                            Else
                                Exit For
                            End If

                        End If
                    Else
                        Write_Data_flag = False
                    End If
                Else
                    If CancelFlag = 0 Then
                        WriteConfig = False
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        Exit Function
                    End If
                End If
                ' Progress divides by 5836, this loop's last index, so the bar reaches 100 only at
                ' the end of the loop.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 5836
            Next i



        ElseIf InitValue(0) = "EVRILINA" Then
            '-------------------------------------------------------------计算各值写入的地址
            For i = 0 To 11456
                ' From 5437 to 11016, the two name areas, every word is a candidate even if
                ' unchanged, subject to the active-string and skip rules below. Elsewhere only
                ' changed words are candidates. Every part of the test requires CancelFlag to be
                ' nonzero.
                If (i < 5437 And ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0) _
                    Or (i >= 5437 And i < 11017 And Not CancelFlag = 0) _
                    Or (i >= 11017 And ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0) Then
                    ' Unlike EVRILIN, EVRILINE and EVRILINS, this model does not exclude register
                    ' 4111.
                    If i < 16 Then
                        j = 4096 + i
                    ElseIf i < 93 Then
                        ' ControlSoftVer, copied from RealTimeData(39) in step 2, sets how far
                        ' words 16–92 reach. At 109 or more all are written; at 108 up to 91; at
                        ' 104 up to 89; at 87 up to 88; at 80 up to 78; at 77 up to 77; at 64 up
                        ' to 76; below that up to 75. At version 100 the 87 branch applies, so
                        ' 16–88 go to 4352–4424 and 89–92 are skipped.
                        If ControlSoftVer >= 109 Then
                            j = 4352 + i - 16
                        ElseIf ControlSoftVer >= 108 Then
                            If i >= 92 Then
                                Write_Data_flag = True
                                i = 92
                            Else
                                j = 4352 + i - 16
                            End If
                        ElseIf ControlSoftVer >= 104 Then
                            If i >= 90 Then
                                Write_Data_flag = True
                                i = 92
                            Else
                                j = 4352 + i - 16
                            End If
                        ElseIf ControlSoftVer >= 87 Then
                            If i >= 89 Then
                                Write_Data_flag = True
                                i = 92
                            Else
                                j = 4352 + i - 16
                            End If
                        ElseIf ControlSoftVer >= 80 Then
                            If i >= 79 Then
                                Write_Data_flag = True
                                i = 92
                            Else
                                j = 4352 + i - 16
                            End If
                        ElseIf ControlSoftVer >= 77 Then
                            If i >= 78 Then
                                Write_Data_flag = True
                                i = 92
                            Else
                                j = 4352 + i - 16
                            End If
                        ElseIf ControlSoftVer >= 64 Then
                            If i >= 77 Then
                                Write_Data_flag = True
                                i = 92
                            Else
                                j = 4352 + i - 16
                            End If
                        Else
                            If i >= 76 Then
                                Write_Data_flag = True
                                i = 92
                            Else
                                j = 4352 + i - 16
                            End If
                        End If
                    ElseIf i < 133 Then
                        ' For words 93–132: at 1000 or more all are written; from 86 to 999 they
                        ' stop at 126, since only i > 126 is skipped; from 18 to 85 at 125; below
                        ' 18 at 116.
                        If ControlSoftVer >= 18 Then
                            If ControlSoftVer >= 1000 Then
                                j = 4608 + i - 93
                            ElseIf ControlSoftVer >= 86 Then
                                If i > 126 Then
                                    Write_Data_flag = True
                                    i = 132
                                Else
                                    j = 4608 + i - 93
                                End If
                            Else
                                If i >= 126 Then
                                    Write_Data_flag = True
                                    i = 132
                                Else
                                    j = 4608 + i - 93
                                End If
                            End If
                        Else
                            If i >= 117 Then
                                Write_Data_flag = True
                                i = 132
                            Else
                                j = 4608 + i - 93
                            End If

                        End If
                    ElseIf i < 483 Then
                        ' Here words 133–482 form one run, registers 4864–5213.
                        j = 4864 + i - 133
                    ElseIf i < 591 Then
                        j = 5888 + i - 483
                    ElseIf i < 689 Then
                        j = 6144 + i - 591
                    ElseIf i < 1249 Then
                        ' The jump to 1344 skips words 689–1344 at once, so the next word handled
                        ' is 1345.
                        Write_Data_flag = True
                        i = 1344
                    ElseIf i < 1457 Then
                        ' Words 1345–1456 go to 13056–13167.
                        j = 13056 + i - 1345
                    ElseIf i < 2449 Then
                        ' Words 1457–4450 are skipped in three jumps.
                        Write_Data_flag = True
                        i = 2448
                    ElseIf i < 2583 Then
                        Write_Data_flag = True
                        i = 2582
                    ElseIf i < 4451 Then
                        Write_Data_flag = True
                        i = 4450
                    ElseIf i < 4731 Then
                        ' From ControlSoftVer 18, words 4451–4730 go to 29696–29975. Words from
                        ' 11017 continue this run at 29976, and words 5421–5436 continue it at
                        ' 30256.
                        If ControlSoftVer >= 18 Then
                            j = 29696 + i - 4451
                        Else
                            Write_Data_flag = True
                            i = 4730
                        End If
                    ElseIf i < 5231 Then
                        ' From version 85, words 4731–5230 go to 30720–31219.
                        If RealTimeData(39) >= 85 Then
                            j = 30720 + i - 4731
                        Else
                            Write_Data_flag = True
                            i = 5230
                        End If
                    ElseIf i < 5371 Then
                        ' From version 87, words 5231–5370 go to 6256–6395.
                        If RealTimeData(39) >= 87 Then
                            j = 6256 + i - 5231
                        Else
                            Write_Data_flag = True
                            i = 5370
                        End If

                    ElseIf i < 5408 Then
                        ' From version 88, words 5371–5407 go to 5843–5879.
                        If RealTimeData(39) >= 88 Then
                            j = 5843 + i - 5371
                        Else
                            Write_Data_flag = True
                            i = 5407
                        End If

                    ElseIf i < 5421 Then
                        ' From version 107, words 5408–5420 go to 4736–4748; below it, the jump to
                        ' 5436 also skips 5421–5436. The checks after this drop single words:
                        ' 5408–5410 need IFWriteEngineerPassword, 5413–5415 need
                        ' IFWriteTechnicianPassword, 5416–5418 need IFWriteOperatorPassword, and
                        ' 5419–5420 need OperatePower 4. Words 5411–5412 have no extra condition.
                        If RealTimeData(39) >= 107 Then
                            j = 4736 + i - 5408
                        Else
                            Write_Data_flag = True
                            i = 5436
                        End If

                        If i >= 5408 And i <= 5410 Then
                            If Not IFWriteEngineerPassword Then
                                Write_Data_flag = True
                            End If
                        End If
                        If i >= 5413 And i <= 5415 Then
                            If Not IFWriteTechnicianPassword Then
                                Write_Data_flag = True
                            End If
                        End If
                        If i >= 5416 And i <= 5418 Then
                            If Not IFWriteOperatorPassword Then
                                Write_Data_flag = True
                            End If
                        End If
                        If i >= 5419 And i <= 5420 Then
                            If OperatePower = 4 Then

                            Else
                                Write_Data_flag = True
                            End If
                        End If
                    ElseIf i < 5437 Then
                        ' From version 113, words 5421–5436 go to 30256–30271.
                        If RealTimeData(39) >= 113 Then ' CN RU currency Ex.USD roll 2021 04 01
                            j = 30256 + i - 5421
                        Else
                            Write_Data_flag = True
                            i = 5436
                        End If
                    ElseIf i >= 5837 And i < 5997 Then
                        Write_Data_flag = True
                        i = 5996
                    ElseIf i >= 6157 And i < 8127 Then
                        Write_Data_flag = True
                        i = 8126
                    ElseIf i < 8227 Then
                        k = (i - 5437) \ 10
                        If Config_string_addr(k) <> 1 Then
                            Write_Data_flag = True
                            i = 5437 + (k + 1) * 10 - 1
                        End If
                        j = 32768 + i - 5437


                    ElseIf RealTimeData(39) >= 86 Then
                        If i >= 8627 And i < 8787 Then
                            Write_Data_flag = True
                            i = 8786
                        ElseIf i >= 8947 And i < 10917 Then
                            Write_Data_flag = True
                            i = 10916
                        ElseIf i >= 11017 Then
                            ' From version 86, words from 11017 go to 29976 + offset. Between
                            ' versions 73 and 85 each of these words is skipped one by one.
                            j = 29976 + i - 11017
                        Else
                            k = (i - 8227) \ 10
                            If Config_string_addr(k) <> 1 Then
                                Write_Data_flag = True
                                i = 8227 + (k + 1) * 10 - 1
                            End If
                            j = 40960 + i - 8227
                        End If
                    ElseIf RealTimeData(39) >= 73 Then
                        If i >= 8627 And i < 8787 Then
                            Write_Data_flag = True
                            i = 8786
                        ElseIf i >= 8947 And i < 10917 Then
                            Write_Data_flag = True
                            i = 10916
                        ElseIf i >= 11017 Then
                            Write_Data_flag = True
                        Else
                            k = (i - 8227) \ 10
                            If Config_string_addr(k) <> 1 Then
                                Write_Data_flag = True
                                i = 8227 + (k + 1) * 10 - 1
                            End If
                            j = 40960 + i - 8227
                        End If
                    Else
                        ' Below version 73, every word from 8227 on is skipped one at a time. The
                        ' 5437–8226 area above has no version test.
                        Write_Data_flag = True
                    End If

                    If Write_Data_flag = False Then
                        ' From AddEnStrVersion_9000A these two tests replace the j computed above
                        ' for the AIN82 name words. Chinese words 11297–11376 go to 35578 + offset
                        ' and English words from 11377 go to 43770 + offset, so word 11300 goes to
                        ' 35581 and word 11377 to 43770.
                        If i >= 11297 And i < 11377 And RealTimeData(39) >= AddEnStrVersion_9000A Then j = 35578 + (i - 11297)
                        If i >= 11377 And i <= 11457 And RealTimeData(39) >= AddEnStrVersion_9000A Then j = 43770 + (i - 11377)
                        If ReadWriteData(0, 6, j, IndataConfig(i), 0) = False Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation, Nothing) = MsgBoxResult.Retry Then
                                i = i - 1
                            Else
                                Exit For
                            End If

                        End If
                    Else
                        Write_Data_flag = False
                    End If
                Else
                    If CancelFlag = 0 Then
                        WriteConfig = False
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        Exit Function
                    End If
                End If
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 11456
            Next i


        ElseIf InitValue(0) = "EVRILINS" Then
            '-------------------------------------------------------------计算各值写入的地址
            For i = 0 To 11016
                ' The candidate rule is the same as for EVRILINA, but this loop stops at 11016,
                ' the last word of the English name area.
                If (i < 5437 And ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0) _
                    Or (i >= 5437 And i < 11017 And Not CancelFlag = 0) _
                    Or (i >= 11017 And ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0) Then
                    If i < 16 Then
                        j = 4096 + i
                        ' Register 4111 is excluded, as for EVRILIN.
                        If j = 4111 Then Write_Data_flag = True
                    ElseIf i < 93 Then
                        If i >= 78 Then
                            Write_Data_flag = True
                            i = 92
                        Else
                            j = 4352 + i - 16
                        End If
                    ElseIf i < 133 Then '界面跳行显示
                        ' This model tests RealTimeData(39) directly. At 1000 or more all of words
                        ' 93–132 are written; from 38 they stop at 126; below 38 they stop at 125.
                        If RealTimeData(39) >= 1000 Then
                            j = 4608 + i - 93
                        ElseIf RealTimeData(39) >= 38 Then
                            If i >= 127 Then
                                Write_Data_flag = True
                                i = 132
                            Else
                                j = 4608 + i - 93
                            End If
                        Else
                            If i >= 126 Then
                                Write_Data_flag = True
                                i = 132
                            Else
                                j = 4608 + i - 93
                            End If
                        End If

                    ElseIf i < 483 Then
                        j = 4864 + i - 133
                    ElseIf i < 591 Then
                        j = 5888 + i - 483
                    ElseIf i < 689 Then
                        j = 6144 + i - 591
                    ElseIf i < 1249 Then
                        j = 8192 + i - 689
                    ElseIf i < 1345 Then
                        j = 12544 + i - 1249
                    ElseIf i < 1457 Then
                        j = 13056 + i - 1345
                    ElseIf i < 1569 Then
                        ' In 1457–1568, and again in 2337–2448, the address is computed but the
                        ' flag is set, so each word is skipped on its own rather than by a jump.
                        Write_Data_flag = True
                        j = 13568 + i - 1457
                    ElseIf i < 2129 Then
                        j = 8752 + i - 1569
                    ElseIf i < 2225 Then
                        j = 12640 + i - 2129
                    ElseIf i < 2337 Then
                        j = 13168 + i - 2225
                    ElseIf i < 2449 Then
                        Write_Data_flag = True
                        j = 13680 + i - 2337
                    ElseIf i < 2583 Then
                        Write_Data_flag = True
                        i = 2582
                    ElseIf i < 2893 Then
                        j = 16384 + i - 2583
                    ElseIf i < 3197 Then
                        j = 17920 + i - 2893
                    ElseIf i < 3507 Then
                        j = 16694 + i - 3197
                    ElseIf i < 3811 Then
                        j = 18224 + i - 3507

                    ElseIf i < 4014 Then
                        j = 22016 + i - 3811
                    ElseIf i < 4217 Then
                        j = 22219 + i - 4014

                    ElseIf i < 4451 Then
                        ' From version 38, words 4217–4450 go to 23040–23273.
                        If RealTimeData(39) >= 38 Then
                            j = 23040 + i - 4217
                        Else
                            Write_Data_flag = True
                            i = 4450
                        End If
                    ElseIf i < 4731 Then
                        ' Words 4451–4730 from version 37 and words 4731–5230 from version 39 use
                        ' the same registers as for EVRILINA.
                        If RealTimeData(39) >= 37 Then
                            j = 29696 + i - 4451
                        Else
                            Write_Data_flag = True
                            i = 4730
                        End If
                    ElseIf i < 5231 Then
                        If RealTimeData(39) >= 39 Then
                            j = 30720 + i - 4731
                        Else
                            Write_Data_flag = True
                            i = 5230
                        End If
                    ElseIf i < 5408 Then
                        ' Words 5231–5407 are always skipped for this model.
                        Write_Data_flag = True
                        i = 5407
                    ElseIf i < 5437 Then
                        ' From version 46, words 5408–5436 go to 4736–4764, under the same
                        ' password and OperatePower checks as for EVRILINA.
                        If RealTimeData(39) >= 46 Then
                            j = 4736 + i - 5408
                        Else
                            Write_Data_flag = True
                            i = 5436
                        End If
                        If i >= 5408 And i <= 5410 Then
                            If Not IFWriteEngineerPassword Then
                                Write_Data_flag = True
                            End If
                        End If
                        If i >= 5413 And i <= 5415 Then
                            If Not IFWriteTechnicianPassword Then
                                Write_Data_flag = True
                            End If
                        End If
                        If i >= 5416 And i <= 5418 Then
                            If Not IFWriteOperatorPassword Then
                                Write_Data_flag = True
                            End If
                        End If
                        If i >= 5419 And i <= 5420 Then
                            If OperatePower = 4 Then

                            Else
                                Write_Data_flag = True
                            End If
                        End If
                    ElseIf i >= 7117 And i < 7167 Then
                        Write_Data_flag = True
                        i = 7166
                    ElseIf i < 8227 Then
                        k = (i - 5437) \ 10
                        If Config_string_addr(k) <> 1 Then
                            Write_Data_flag = True
                            i = 5437 + (k + 1) * 10 - 1

                        Else
                            ' A word whose bytes are the module word's bytes swapped is not sent.
                            ' With IndataConfig = &H4142 and ModConfig = &H4241, H1 = &H42 = L2
                            ' and H2 = &H41 = L1, so the word is skipped. Unchanged name words
                            ' also reach this test: an unchanged &H4142 is sent again, while an
                            ' unchanged word with equal bytes, such as 0, is skipped.
                            H1 = IndataConfig(i) Mod 256
                            L1 = ModConfig(i) Mod 256
                            H2 = IndataConfig(i) \ 256
                            L2 = ModConfig(i) \ 256
                            If (H1 = L2 And H2 = L1) Then Write_Data_flag = True
                        End If
                        j = 32768 + i - 5437
                    ElseIf RealTimeData(39) >= 37 Then
                        If i < 8227 Then
                            Write_Data_flag = True
                            i = 8226
                        ElseIf i >= 9907 And i < 9957 Then
                            Write_Data_flag = True
                            i = 9956
                        ElseIf i < 11017 Then
                            k = (i - 8227) \ 10
                            If Config_string_addr(k) <> 1 Then
                                Write_Data_flag = True
                                i = 8227 + (k + 1) * 10 - 1
                            Else
                                H1 = IndataConfig(i) Mod 256
                                L1 = ModConfig(i) Mod 256
                                H2 = IndataConfig(i) \ 256
                                L2 = ModConfig(i) \ 256
                                If (H1 = L2 And H2 = L1) Then Write_Data_flag = True
                            End If
                            j = 40960 + i - 8227
                        End If
                    Else
                        ' Below version 37 each English name word is skipped on its own.
                        Write_Data_flag = True
                    End If

                    If Write_Data_flag = False Then
                        If ReadWriteData(0, 6, j, IndataConfig(i), 0) = False Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation, Nothing) = MsgBoxResult.Retry Then
                                i = i - 1
                            Else
                                Exit For
                            End If

                        End If
                    Else
                        Write_Data_flag = False
                    End If
                Else
                    If CancelFlag = 0 Then
                        WriteConfig = False
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        Exit Function

                    End If
                End If
                ' Progress divides by 11016, this loop's last index.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 11016
            Next i

        ElseIf InitValue(0) = "RPU560A" Or InitValue(0) = "RPU560" Then

            ' For RPU560A and RPU560 only words 2449–7166 are walked. Words 2449–2582 go to
            ' 12288–12421, but registers above 12333 are held back, except 12336 when
            ' RealTimeData(182), the seventh word of the 768 block stored from 176, is at least
            ' 20. So word 2496 (register 12335) is skipped and word 2497 (register 12336) may be
            ' written.
            For i = 2449 To 7166
                If ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0 Then
                    If i < 2583 Then
                        j = 12288 + i - 2449
                        If j = 12336 And RealTimeData(182) >= 20 Then

                        ElseIf j > 12333 Then '12304～12355
                            Write_Data_flag = True
                        End If
                    ElseIf i < 7117 Then
                        Write_Data_flag = True
                        i = 7116
                    ElseIf i < 7167 Then
                        k = (i - 5437) \ 10
                        If Config_string_addr(k) <> 1 Then
                            Write_Data_flag = True
                            i = 5437 + (k + 1) * 10
                        End If
                        j = 32768 + i - 5437
                    Else
                        Write_Data_flag = True
                    End If
                    If Write_Data_flag = False Then
                        If ReadWriteData(0, 6, j, IndataConfig(i), 0) = False Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation, Nothing) = MsgBoxResult.Retry Then
                                i = i - 1
                            Else
                                Exit For
                            End If

                        End If
                    Else
                        Write_Data_flag = False
                    End If
                Else
                    If CancelFlag = 0 Then
                        WriteConfig = False
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        Exit Function

                    End If
                End If
                ' The loop starts at 2449, so the first update already shows 30 + 171430 \ 7166 =
                ' 53.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 7166
            Next i

        ElseIf InitValue(0) = "RPU560B" Or InitValue(0) = "RPU560B" Then

            ' RPU560B walks words 2449–8226. In 2449–2582 only registers 12334–12335 and
            ' 12416–12421 are held back. The name blocks cover strings 168–174 at 7117–7186, since
            ' (7186 − 5437) \ 10 = 174, and words from 7187 on are skipped one at a time.
            For i = 2449 To 8226
                If ModConfig(i) <> IndataConfig(i) And Not CancelFlag = 0 Then
                    If i < 2583 Then
                        j = 12288 + i - 2449
                        If j >= 12334 And j <= 12335 Then
                            Write_Data_flag = True
                        ElseIf j >= 12416 And j <= 12421 Then
                            Write_Data_flag = True
                        End If
                    ElseIf i < 7117 Then
                        Write_Data_flag = True
                        i = 7116
                    ElseIf i < 7187 Then
                        k = (i - 5437) \ 10
                        If Config_string_addr(k) <> 1 Then
                            Write_Data_flag = True
                            i = 5437 + (k + 1) * 10
                        End If
                        j = 32768 + i - 5437
                    Else
                        Write_Data_flag = True
                    End If
                    If Write_Data_flag = False Then
                        If ReadWriteData(0, 6, j, IndataConfig(i), 0) = False Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation, Nothing) = MsgBoxResult.Retry Then
                                i = i - 1
                            Else
                                Exit For
                            End If

                        End If
                    Else
                        Write_Data_flag = False
                    End If
                Else
                    If CancelFlag = 0 Then
                        WriteConfig = False
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        Exit Function

                    End If
                End If
                ' The first update here shows 30 + 171430 \ 8226 = 50.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 8226
            Next i

        Else
        End If
        '
        ' 发送指令写入PLC报警关联信息
        '
        If ComCmd.WritePLC Then
            ' The flag is cleared before WritePLCData runs, so one request causes one PLC write.
            ' This point is reached after a Cancel on a failed word, but not after a CancelFlag
            ' abort, which returns earlier.
            ComCmd.WritePLC = False
            WritePLCData()
        End If

        ' An unknown model runs no loop and leaves the bar at the caller's value, so the result is
        ' False.
        If FrmMain.ToolStripProgressBar1.Value = 100 Then WriteConfig = True
    End Function

    ''' <summary>
    ''' Runs one step of the communication cycle per call. WorkNum is raised first and picks the
    ''' step. A step that sets it to 0 makes the next call reopen the port in step 1, and a step
    ''' that sets it to 2 makes the next call poll again in step 3. Steps 4 to 8 each serve one
    ''' ComCmd request and fall back to 2. When the next request's flag is already set, they keep
    ''' their number instead, so the next call runs the following step. Step 9 always falls back.
    ''' </summary>
    Sub EVRILIN_Main()
        Dim i As Integer
        Dim FrmInPW As InPW
        Dim result As DialogResult

        ' The number is raised before the Select, so the value a step leaves behind is one less
        ' than the step the next call runs.
        WorkNum = WorkNum + 1
        isEncrypted = EncryptedEnable
        Select Case WorkNum
            Case 1

                ' Step 1 clears the pending requests and sets RModeConfig so that step 2
                ' identifies the module. RealTimeData(38) is preset to 9030, and step 3's title
                ' logic reads that value until the first 112-word read at 256 overwrites it.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = True
                ComCmd.RModeConfig = True '  开始 读取配置
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                RealTimeData(38) = 9030

                ' After an earlier communication error the port is not opened. WorkNum goes back
                ' to 0, so this step repeats on every call until Com_Err is cleared.
                If Com_Err = False Then
                    '接着上次时序
                    '----------------------------------------------
                    ' Modbus rtu communication initial.
                    If OpenCom() = False Then
                        WorkNum = 0
                    End If

                Else  '   上次Modbus初始化有故障，重新进行一次初始化
                    WorkNum = 0

                End If

            Case 2

                ' Step 2 runs only after step 1, or after the reset to 1 at the end of the Select.
                ' It does nothing unless RModeConfig is set, and this method sets that flag but
                ' never clears it.
                If ComCmd.RModeConfig = True Then

                    'PO值  与Init()   在不同型号时 不同   支通讯， 提出Init()  寄存器值再此进行设定
                    If ReadWriteData(ModAddr, 3, 4111, 1, 0) = False Then  '修改保持寄存器地址   ' 读控制器类型
                        WorkNum = 0
                        Exit Sub
                    End If
                    ' Register 4111 holds the module type. The EVRILIN, EVRILINE and EVRILINS
                    ' configuration writes exclude this register.
                    ControlType = InData(0) '  0  控制模块类型  03 控制器  000F 暂存寄存器   负责选择控制器的地址  选择从机的PO值（程序地址0）

                    ' Only the four EVRILIN type codes read the 112 words at 256 into
                    ' RealTimeData(0–111); the RPU codes keep whatever those slots held.
                    If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                        If ReadWriteData(ModAddr, 3, 256, 112, 0) = False Then   ' 读保持继电器
                            WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 111
                                RealTimeData(i) = InData(i)
                            Next i
                        End If
                    End If
                    ' ControlSoftVer is a copy taken once per identification. WriteConfig's
                    ' EVRILINA branch uses it, while other paths read RealTimeData(39), which step
                    ' 3 pages refresh.
                    ControlSoftVer = RealTimeData(39)
                    ' These calls run before InitValue(0) is updated below, so ReadModConfig and
                    ' Config_To_String work with the model set before this identification. A
                    ' failed read is ignored, and ModConfig keeps its previous contents.
                    If ReadModConfig() = False Then
                    Else
                        InData.CopyTo(ModConfig, 0)
                        Config_To_String(1)
                        AlarmName() '初始化报警信息
                    End If
                    ' An unrecognised ControlType changes neither InitValue(0) nor the menus. Each
                    ' branch selects node 1 of the rebuilt tree, which needs at least two root
                    ' nodes.
                    If ControlType = 9000 Then
                        InitValue(0) = "EVRILIN"
                        FrmMain.EVRILINMenuItem.Checked = True
                        FrmMain.EVRILINEMenuItem.Checked = False
                        FrmMain.EVRILINAMenuItem.Checked = False
                        FrmMain.EVRILINSMenuItem.Checked = False
                        FrmMain.RPU560MenuItem.Checked = False
                        FrmMain.RPU560BMenuItem.Checked = False
                        FrmMain.TreeLanguage()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
                    ElseIf ControlType = 9010 Then
                        InitValue(0) = "EVRILINE"
                        FrmMain.EVRILINMenuItem.Checked = False
                        FrmMain.EVRILINEMenuItem.Checked = True
                        FrmMain.EVRILINAMenuItem.Checked = False
                        FrmMain.EVRILINSMenuItem.Checked = False
                        FrmMain.RPU560BMenuItem.Checked = False
                        FrmMain.RPU560MenuItem.Checked = False
                        FrmMain.TreeLanguage_9000E()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
                    ElseIf ControlType = 9030 Then
                        InitValue(0) = "EVRILINA"
                        FrmMain.EVRILINMenuItem.Checked = False
                        FrmMain.EVRILINEMenuItem.Checked = False
                        FrmMain.EVRILINAMenuItem.Checked = True
                        FrmMain.EVRILINSMenuItem.Checked = False
                        FrmMain.RPU560BMenuItem.Checked = False
                        FrmMain.RPU560MenuItem.Checked = False
                        FrmMain.TreeLanguage_9000A()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
                    ElseIf ControlType = 9060 Then
                        InitValue(0) = "EVRILINS"
                        FrmMain.EVRILINMenuItem.Checked = False
                        FrmMain.EVRILINEMenuItem.Checked = False
                        FrmMain.EVRILINAMenuItem.Checked = False
                        FrmMain.EVRILINSMenuItem.Checked = True
                        FrmMain.RPU560BMenuItem.Checked = False
                        FrmMain.RPU560MenuItem.Checked = False
                        FrmMain.TreeLanguage_9000S()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
                    ElseIf ControlType = 560 Then
                        InitValue(0) = "RPU560A"
                        FrmMain.EVRILINMenuItem.Checked = False
                        FrmMain.EVRILINEMenuItem.Checked = False
                        FrmMain.EVRILINAMenuItem.Checked = False
                        FrmMain.EVRILINSMenuItem.Checked = False
                        FrmMain.RPU560MenuItem.Checked = True
                        FrmMain.RPU560BMenuItem.Checked = False
                        FrmMain.TreeLanguage_RPU560()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
                    ElseIf ControlType = 570 Then
                        InitValue(0) = "RPU560B"
                        FrmMain.EVRILINMenuItem.Checked = False
                        FrmMain.EVRILINEMenuItem.Checked = False
                        FrmMain.EVRILINAMenuItem.Checked = False
                        FrmMain.EVRILINSMenuItem.Checked = False
                        FrmMain.RPU560BMenuItem.Checked = True
                        FrmMain.RPU560MenuItem.Checked = False
                        FrmMain.TreeLanguage_RPU560B()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
                    End If

                End If

            Case 3

                ' For RPU560B the 30 words at 768 are read, and a failure restarts the cycle. This
                ' block copies nothing out of InData.
                If ControlType = 570 Then
                    If ReadWriteData(ModAddr, 3, 768, 30, 0) = False Then '读 实时数据
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                    ' The 108 words at address 0 fill BitData; if the read fails, the next call
                    ' goes back to step 1.
                    If ReadWriteData(ModAddr, 3, 0, 108, 0) = False Then '读 实时数据
                        WorkNum = 0
                        Exit Sub
                    Else
                        ' Preserve keeps the contents, and the size stays at 108 words.
                        ReDim Preserve BitData(107)
                        For i = 0 To 47
                            BitData(i) = InData(i)
                        Next i
                        ' Before version 16, words 48 and up are set to zero instead of being
                        ' taken from the module.
                        If RealTimeData(39) < 16 Then
                            For i = 48 To 107
                                BitData(i) = 0
                            Next i
                        Else
                            ' For EVRILINE and EVRILINA, only registers 66, 67, 96 and 100 of the
                            ' upper part are kept, with 100 masked to its low 11 bits (&H7FF).
                            ' EVRILINA at AddEnStrVersion_9000A or later also keeps 60, 84 and 85.
                            If ControlType = 9010 Or ControlType = 9030 Then

                                For i = 48 To 65

                                    BitData(i) = 0
                                Next i
                                For i = 66 To 67

                                    BitData(i) = InData(i)
                                Next i
                                For i = 68 To 95

                                    BitData(i) = 0
                                Next i
                                For i = 96 To 96

                                    BitData(i) = InData(i)
                                Next i
                                For i = 97 To 107
                                    BitData(i) = 0
                                Next i
                                BitData(100) = InData(100) And &H7FF
                                If ControlType = 9030 And RealTimeData(39) >= AddEnStrVersion_9000A Then '分闸
                                    BitData(60) = InData(60)
                                    BitData(84) = InData(84)
                                    BitData(85) = InData(85)
                                End If
                            Else
                                For i = 48 To 107
                                    BitData(i) = InData(i)
                                Next i
                            End If
                        End If
                        If Tag_treeview >= 1114112 Then
                            ' EVRILINE is recognized by ControlType. The other titles are chosen
                            ' by RealTimeData(38), which holds entry 38 of the 112-word read.
                            If ControlType = 9010 Then FrmMain.Text = "EVRILINE" & "  V" & SoftwareNumber Else If RealTimeData(38) = 9000 Then FrmMain.Text = "EVRILIN" & "  V" & SoftwareNumber Else If RealTimeData(38) = 9030 Then FrmMain.Text = "EVRILINA" & "  V" & SoftwareNumber Else If RealTimeData(38) = 9060 Then FrmMain.Text = "EVRILINS" & "  V" & SoftwareNumber Else FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                        End If
                    End If
                ElseIf Tag_treeview = 1187840 Then
                    ' For the AIN pages the title follows the radio button chosen on the
                    ' calibration form. After a communication error it shows a checking text in
                    ' the language set by InitValue(1).
                    If Not ComData_Err Then
                        If Frm_Calibrate_AIN16.RadioButton1.Checked Or Frm_Calibrate_AIN16.RadioButton2.Checked Then FrmMain.Text = "AIN16" & "  V" & SoftwareNumber Else If Frm_Calibrate_AIN16.RadioButton3.Checked Or Frm_Calibrate_AIN16.RadioButton4.Checked Then FrmMain.Text = "AIN16_C" & "  V" & SoftwareNumber Else If Frm_Calibrate_AIN16.RadioButton5.Checked Or Frm_Calibrate_AIN16.RadioButton6.Checked Then FrmMain.Text = "AIN16_PT" & "  V" & SoftwareNumber Else If Frm_Calibrate_AIN16.RadioButton7.Checked Or Frm_Calibrate_AIN16.RadioButton8.Checked Then FrmMain.Text = "AIN16_M01" & "  V" & SoftwareNumber Else If Frm_Calibrate_AIN16.RadioButton9.Checked Then FrmMain.Text = "AIN8" & "  V" & SoftwareNumber
                    Else

                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If
                ElseIf Tag_treeview = 1191936 Then
                    If Not ComData_Err Then
                        FrmMain.Text = "AIN16_C" & "  V" & SoftwareNumber
                    Else

                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If
                ElseIf Tag_treeview = 1196032 Then
                    If Not ComData_Err Then
                        FrmMain.Text = "AIN16_PT" & "  V" & SoftwareNumber
                    Else

                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If
                ElseIf Tag_treeview = 1200128 Then
                    If Not ComData_Err Then
                        FrmMain.Text = "AIN16_K" & "  V" & SoftwareNumber
                    Else

                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If
                ElseIf Tag_treeview = 1204224 Then
                    If Not ComData_Err Then
                        FrmMain.Text = "AIN16_M01" & "  V" & SoftwareNumber
                    Else

                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If
                ElseIf Tag_treeview = 1208320 Then
                    If Not ComData_Err Then
                        FrmMain.Text = "AIN8" & "  V" & SoftwareNumber
                    Else

                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If
                ElseIf Tag_treeview >= 1114112 Then
                    If RealTimeData(181) = 560 Then
                        FrmMain.Text = "RPU560A" & "  V" & SoftwareNumber
                    ElseIf RealTimeData(181) = 570 Then
                        FrmMain.Text = "RPU560B" & "  V" & SoftwareNumber
                    Else
                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                    End If
                End If

                ' When requested, the debug block at 50000 is read with the length of
                ' PLC_Debug_Data, so resizing that array changes the size of the read.
                If ComCmd.ReadPLCDebugData Then
                    If ReadWriteData(ModAddr, 3, 50000, PLC_Debug_Data.Length, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        For i = 0 To PLC_Debug_Data.Length - 1
                            PLC_Debug_Data(i) = InData(i)
                        Next i
                    End If
                End If

                ' Each page reads its own blocks into fixed RealTimeData slots. A failed read sets
                ' WorkNum to 0 without leaving the step. The check at the end of step 3 then
                ' leaves it at 0, so the next call restarts at step 1.
                Select Case Tag_treeview
                    Case 1114112, 1114624
                        If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 256, 112, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 111
                                    RealTimeData(i) = InData(i)
                                Next i
                            End If
                        Else
                        End If
                    Case 1114368
                        If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 256, 112, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 111
                                    RealTimeData(i) = InData(i)
                                Next i
                            End If
                        Else
                        End If
                    ' The 30 words at 768 go to RealTimeData(176–205) for every module type.
                    Case 1118208
                        If ReadWriteData(ModAddr, 3, 768, 30, 0) = False Then '读 实时数据
                            WorkNum = 0
                        Else
                            For i = 0 To 29
                                RealTimeData(176 + i) = InData(i)
                            Next i
                        End If

                    ' Pages 1122304, 1126400 and 1134592 each read two words, into slots 208–209,
                    ' 206–207 and 210–211.
                    Case 1122304
                        If ControlType = 9000 Or ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 1280, 2, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 1
                                    RealTimeData(208 + i) = InData(i)
                                Next i
                            End If
                        End If
                    Case 1126400
                        If ControlType = 9000 Or ControlType = 9030 Or ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 1024, 2, 0) = False Then '读 实时数据
                                WorkNum = 0

                            Else
                                For i = 0 To 1
                                    RealTimeData(206 + i) = InData(i)
                                Next i
                            End If
                        End If

                    Case 1130496
                        If ControlType = 9000 Or ControlType = 9060 Then
                            ' The 64 words are fetched as two 32-word reads, at 512 and 544, into
                            ' slots 112–175. The second read runs only if the first one succeeded.
                            If ReadWriteData(ModAddr, 3, 512, 32, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 31
                                    RealTimeData(112 + i) = InData(i)
                                Next i
                                If ReadWriteData(ModAddr, 3, 544, 32, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 32 To 63
                                        RealTimeData(112 + i) = InData(i - 32)
                                    Next i
                                End If
                            End If
                        Else
                        End If
                    Case 1134592
                        If ControlType = 9000 Or ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 1536, 2, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 1
                                    RealTimeData(210 + i) = InData(i)
                                Next i
                            End If
                        Else
                        End If
                    Case 1138688
                        If ControlType = 9000 Or ControlType = 9060 Then
                            ' Two reads of 36 words, at 1792 and 1828, fill slots 212–283.
                            If ReadWriteData(ModAddr, 3, 1792, 36, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 35
                                    RealTimeData(212 + i) = InData(i)
                                Next i
                                If ReadWriteData(ModAddr, 3, 1828, 36, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 36 To 71
                                        RealTimeData(212 + i) = InData(i - 36)
                                    Next i
                                End If
                            End If
                        Else
                        End If
                    Case 1142784, 1146880
                        If ControlType = 9000 Or ControlType = 9060 Then
                            ' Two reads at 2048 and 2084 fill slots 284–355.
                            If ReadWriteData(ModAddr, 3, 2048, 36, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 35
                                    RealTimeData(284 + i) = InData(i)
                                Next i
                                If ReadWriteData(ModAddr, 3, 2084, 36, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 36 To 71
                                        RealTimeData(284 + i) = InData(i - 36)
                                    Next i
                                End If
                            End If
                        Else
                        End If
                    Case 1150976
                        If ControlType = 9000 Or ControlType = 9060 Then

                            ' Two reads of 20 words, at 28672 and 28692, fill slots 396–435.
                            If ReadWriteData(ModAddr, 3, 28672, 20, 0) = False Then
                                WorkNum = 0
                            Else

                                For i = 0 To 19
                                    RealTimeData(396 + i) = InData(i)
                                Next i

                                If ReadWriteData(ModAddr, 3, 28692, 20, 0) = False Then
                                    WorkNum = 0
                                Else

                                    For i = 20 To 39
                                        RealTimeData(396 + i) = InData(i - 20)
                                    Next i

                                End If
                            End If
                        Else
                        End If
                    Case 1163264
                        If ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 2176, 18, 0) = False Then
                                WorkNum = 0
                            Else

                                For i = 0 To 17
                                    RealTimeData(529 + i) = InData(i)
                                Next i


                            End If
                        Else
                        End If
                    Case 1155072 '9030 EVRILINA
                        If ControlType = 9030 Then
                            ' The 10 words at 29440 fill slots 436–445.
                            If ReadWriteData(ModAddr, 3, 29440, 10, 0) = False Then
                                WorkNum = 0
                            Else
                                For i = 0 To 9
                                    RealTimeData(436 + i) = InData(i)
                                Next i

                            End If
                        Else
                        End If
                    Case 1155082
                        If ControlType = 9030 Then
                            If ReadWriteData(ModAddr, 3, 29456, 10, 0) = False Then
                                WorkNum = 0
                            Else
                                ' RealTimeAIN8_2 is reallocated on every poll with bound 10, and
                                ' entries 0–9 are filled.
                                ReDim RealTimeAIN8_2(10)
                                For i = 0 To 9
                                    RealTimeAIN8_2(i) = InData(i)
                                Next i

                            End If
                        Else
                        End If
                    Case 1159168
                        If ControlType = 9030 Then
                            ' The 83 words at 30729 fill slots 446–528, ending just before the
                            ' 529–546 block of the 1163264 page.
                            If ReadWriteData(ModAddr, 3, 30729, 83, 0) = False Then
                                WorkNum = 0
                            Else
                                For i = 0 To 82
                                    RealTimeData(446 + i) = InData(i)
                                Next i

                            End If
                        Else
                        End If
                    Case 1183744
                        If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 256, 112, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 111
                                    RealTimeData(i) = InData(i)
                                Next i
                                ' The 33 words at 6400 fill JZSJData(0–32). The blocks below fill
                                ' the rest of the calibration buffer without overlap: 33–96 from
                                ' 9728, 97–177 from 12334, 178–209 from 17664 and 210–241 from
                                ' 20224.
                                If ReadWriteData(ModAddr, 3, 6400, 33, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                    WorkNum = 0
                                Else

                                    For i = 0 To 32
                                        JZSJData(i) = InData(i)
                                    Next i
                                    If ControlType = 9000 Or ControlType = 9060 Then
                                        ' Only 9000 and 9060 read a channel group, and the radio
                                        ' buttons on the voltage and current calibration form
                                        ' choose which group.
                                        If Frm_Calibrate_VoltCurrent.RadioButton1.Checked Or Frm_Calibrate_VoltCurrent.RadioButton2.Checked Then

                                            If ReadWriteData(ModAddr, 3, 512, 64, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                                WorkNum = 0
                                            Else

                                                For i = 0 To 63
                                                    RealTimeData(112 + i) = InData(i)
                                                Next i
                                                If ReadWriteData(ModAddr, 3, 9728, 64, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                                    WorkNum = 0
                                                Else

                                                    For i = 0 To 63
                                                        JZSJData(33 + i) = InData(i)
                                                    Next i
                                                End If
                                            End If
                                        ElseIf Frm_Calibrate_VoltCurrent.RadioButton3.Checked Or Frm_Calibrate_VoltCurrent.RadioButton4.Checked Then
                                            If ReadWriteData(ModAddr, 3, 1792, 72, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                                WorkNum = 0
                                            Else

                                                ' 72 words are read, but only the first 64 are kept,
                                                ' in slots 212–275.
                                                For i = 0 To 63
                                                    RealTimeData(212 + i) = InData(i)
                                                Next i
                                                If ReadWriteData(ModAddr, 3, 17664, 32, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                                    WorkNum = 0
                                                Else

                                                    For i = 0 To 31
                                                        JZSJData(178 + i) = InData(i)
                                                    Next i
                                                End If
                                            End If
                                        ElseIf Frm_Calibrate_VoltCurrent.RadioButton5.Checked Or Frm_Calibrate_VoltCurrent.RadioButton6.Checked Then
                                            If ReadWriteData(ModAddr, 3, 2048, 72, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                                WorkNum = 0
                                            Else

                                                For i = 0 To 63
                                                    RealTimeData(284 + i) = InData(i)
                                                Next i
                                                If ReadWriteData(ModAddr, 3, 20224, 32, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                                    WorkNum = 0
                                                Else

                                                    For i = 0 To 31
                                                        JZSJData(210 + i) = InData(i)
                                                    Next i
                                                End If

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' For ControlType 560 this page reads the 768 block and 81 calibration
                            ' words at 12334 into JZSJData(97–177); other types outside the
                            ' EVRILIN codes read nothing here.
                            If ControlType = 560 Then
                                If ReadWriteData(ModAddr, 3, 768, 30, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 0 To 29
                                        RealTimeData(176 + i) = InData(i)
                                    Next i
                                    If ReadWriteData(ModAddr, 3, 12334, 81, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                        WorkNum = 0
                                    Else

                                        For i = 0 To 80
                                            JZSJData(97 + i) = InData(i)
                                        Next i
                                    End If
                                End If

                            End If

                        End If

                    Case 1245184
                        If ControlType = 570 Then
                            If ReadWriteData(ModAddr, 3, 768, 30, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 29
                                    RealTimeData(176 + i) = InData(i)
                                Next i
                                If ReadWriteData(ModAddr, 3, 12334, 81, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                    WorkNum = 0
                                Else

                                    For i = 0 To 80
                                        JZSJData(97 + i) = InData(i)
                                    Next i
                                    ' RPU560B also reads 8 words at 12416 into JZSJData1.
                                    ' WriteConfig holds back the first six of these registers for
                                    ' this model.
                                    If ReadWriteData(ModAddr, 3, 12416, 8, 0) = False Then '  读标定数据  PW角度24组+ ZERO24 组
                                        WorkNum = 0
                                    Else

                                        For i = 0 To 7
                                            JZSJData1(i) = InData(i)
                                        Next i

                                    End If
                                End If
                            End If


                        End If


                    Case 1179648

                        If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Then
                            If ReadWriteData(ModAddr, 3, 256, 112, 0) = False Then '读 实时数据
                                WorkNum = 0
                            Else
                                For i = 0 To 111
                                    RealTimeData(i) = InData(i)
                                Next i
                            End If


                        Else
                        End If
                    Case 1187840
                        ' The AIN pages read only when ControlType is neither one of the EVRILIN
                        ' codes nor 560. They store from RealTimeData(0), over the slots the
                        ' controller pages use.
                        If ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Or ControlType = 560 Then
                        Else
                            If Frm_Calibrate_AIN16.RadioButton1.Checked Or Frm_Calibrate_AIN16.RadioButton2.Checked Then
                                '1	03	07 00	0030	8704
                                If ReadWriteData(ModAddr, 3, 1792, 48, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 0 To 47
                                        RealTimeData(i) = InData(i)
                                    Next i
                                End If
                            ElseIf Frm_Calibrate_AIN16.RadioButton3.Checked Or Frm_Calibrate_AIN16.RadioButton4.Checked Then
                                '	2	03	07 00	0020	87c0
                                If ReadWriteData(ModAddr, 3, 1792, 32, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 0 To 31
                                        RealTimeData(i) = InData(i)
                                    Next i
                                End If
                            ElseIf Frm_Calibrate_AIN16.RadioButton5.Checked Or Frm_Calibrate_AIN16.RadioButton6.Checked Then
                                '	3	03	07 00	0040	878C
                                If ReadWriteData(ModAddr, 3, 1792, 80, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 0 To 79
                                        RealTimeData(i) = InData(i)
                                    Next i
                                End If
                            ElseIf Frm_Calibrate_AIN16.RadioButton7.Checked Or Frm_Calibrate_AIN16.RadioButton8.Checked Then
                                '3	03	07 00	0010	87c1
                                If ReadWriteData(ModAddr, 3, 1792, 16, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 0 To 15
                                        RealTimeData(i) = InData(i)
                                    Next i
                                    ' For RadioButton7 or RadioButton8 three reads are merged: 16
                                    ' words at 1792 into slots 0–15, 32 words at 18176 into 16–47
                                    ' and 32 words at 1808 into 48–79.
                                    If ReadWriteData(ModAddr, 3, 18176, 32, 0) = False Then '读 实时数据
                                        WorkNum = 0
                                    Else
                                        For i = 0 To 31
                                            RealTimeData(i + 16) = InData(i)
                                        Next i
                                        If ReadWriteData(ModAddr, 3, 1808, 32, 0) = False Then '读 实时数据
                                            WorkNum = 0
                                        Else
                                            For i = 0 To 31
                                                RealTimeData(i + 48) = InData(i)
                                            Next i
                                        End If
                                    End If
                                End If
                            ElseIf Frm_Calibrate_AIN16.RadioButton9.Checked Then
                                '1	03	00 00	0040	887E
                                If ReadWriteData(ModAddr, 3, 0, 64, 0) = False Then '读 实时数据
                                    WorkNum = 0
                                Else
                                    For i = 0 To 63
                                        RealTimeData(i) = InData(i)
                                    Next i
                                    ' For RadioButton9, 64 words from 0 and 8 words from 100 end
                                    ' up in slots 0–71.
                                    If ReadWriteData(ModAddr, 3, 100, 8, 0) = False Then '读 实时数据
                                        WorkNum = 0
                                    Else
                                        For i = 0 To 7
                                            RealTimeData(i + 64) = InData(i)
                                        Next i
                                    End If
                                End If

                            End If
                        End If
                    Case Else
                End Select

                ' Step 3 repeats by setting WorkNum back to 2, unless a remote-control request is
                ' pending, in which case the next call runs step 4. After a failed read WorkNum is
                ' 0 and stays 0.
                If WorkNum = 3 And ComCmd.RemoteControl = 0 Then WorkNum = 2

            Case 4
                ' Without a request, step 4 only returns to polling.
                If ComCmd.RemoteControl = 0 Then

                    WorkNum = 2 '如果不用修改PW 值
                Else
                    ' And binds tighter than Or here. The gate applies to EVRILINS from version 46
                    ' and to EVRILINA from version 107; other modules skip the permission and
                    ' password checks.
                    If RealTimeData(39) >= 46 And InitValue(0) = "EVRILINS" Or RealTimeData(39) >= 107 And InitValue(0) = "EVRILINA" Then
                        ' The remote command needs OperatePower 1, 2 or 4. The configuration write
                        ' in step 6 needs 2 or 4, and the calibration write in step 9 needs 4.
                        If OperatePower <> 1 And OperatePower <> 2 And OperatePower <> 4 Then
                            RemoteContorlFlag = 1
                            ComCmd.RemoteControl = 0
                            If WorkNum = 4 And Not ComCmd.RConfig Then WorkNum = 2  ' 避免停止WRD_ConfigF 模式下不能读书用，和关闭时定时器周期重新为200
                            MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        End If
                        ' A result of 0 from ReadModulePassword(4) is reported as a communication
                        ' failure, and 2 as refused permission. Any other value lets the command
                        ' go ahead and records the time in LostOperateTime.
                        Select Case ReadModulePassword(4)
                            Case 0
                                RemoteContorlFlag = 1
                                ComCmd.RemoteControl = 0
                                If WorkNum = 4 And Not ComCmd.RConfig Then WorkNum = 2  ' 避免停止WRD_ConfigF 模式下不能读书用，和关闭时定时器周期重新为200
                                MsgBox(Info(info_Text.通讯失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub
                            Case 2
                                RemoteContorlFlag = 1
                                ComCmd.RemoteControl = 0
                                If WorkNum = 4 And Not ComCmd.RConfig Then WorkNum = 2   ' 避免停止WRD_ConfigF 模式下不能读书用，和关闭时定时器周期重新为200
                                MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub

                        End Select

                        LostOperateTime = Date.Now
                    End If
                    ' The command is a single coil write at address RemoteControl − 1, so
                    ' RemoteControl 1 targets coil 0. It writes off (0) when RemoteContorlFlag is
                    ' 0 and on (FF00) otherwise. The flag is set back to 1 afterwards, so every
                    ' off command needs the flag cleared again.
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) = False Then '地址 00,00写关闭/停止 命令
                            WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00&, 0) = False Then '地址 00,00写关闭/停止 命令
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                    '远程停止命令
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                    ' The step stays at 4 when a configuration read is pending, so the next call
                    ' runs step 5.
                    If WorkNum = 4 And Not ComCmd.RConfig Then WorkNum = 2  ' 避免停止WRD_ConfigF 模式下不能读书用，和关闭时定时器周期重新为200
                End If


            Case 5
                If ComCmd.RConfig = False Then
                    WorkNum = 2
                Else
                    ' Step 5 identifies the module again. Unlike step 2, an unrecognised type
                    ' falls into the Else branch and is treated as RPU560A.
                    If ReadWriteData(ModAddr, 3, 4111, 1, 0) = False Then '读控制器类型
                        WorkNum = 0
                    Else
                        ' Display_Output_Costom stays True during the read and is cleared
                        ' afterwards, whatever the outcome.
                        Display_Output_Costom = True
                        ControlType = InData(0)
                        If ControlType = 9000 Then
                            InitValue(0) = "EVRILIN"
                        ElseIf ControlType = 9010 Then
                            InitValue(0) = "EVRILINE"
                        ElseIf ControlType = 9030 Then
                            InitValue(0) = "EVRILINA"
                        ElseIf ControlType = 9060 Then
                            InitValue(0) = "EVRILINS"
                        ElseIf ControlType = 570 Then
                            InitValue(0) = "RPU560B"
                        Else
                            InitValue(0) = "RPU560A"
                        End If
                        If ReadConfig() = True Then
                            ' The bar is set to 100, hidden and reset to 0, so the next operation
                            ' starts from an empty bar.
                            FrmMain.ToolStripProgressBar1.Value = 100
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.ToolStripProgressBar1.Value = 0
                            ' Copying InData into IndataConfig as well makes the edited copy equal
                            ' the module copy, so no word counts as changed until one is edited.
                            InData.CopyTo(IndataConfig, 0)
                            ' For EVRILINA below version 37, these defaults replace the values
                            ' read. Wherever they differ from ModConfig, the next WriteConfig
                            ' sends them.
                            If RealTimeData(39) < 37 And InitValue(0) = "EVRILINA" Then
                                IndataConfig(68) = &H55
                                IndataConfig(69) = &H4B
                                IndataConfig(70) = 65535
                                IndataConfig(71) = 65535
                                IndataConfig(72) = 1
                                IndataConfig(73) = 10
                                IndataConfig(74) = 30
                                IndataConfig(119) = 0
                                IndataConfig(120) = 0
                                IndataConfig(121) = 0

                                IndataConfig(122) = 200
                                InitConfig(123) = 0
                                InitConfig(124) = 2

                            End If
                            If RealTimeData(39) < 59 Then
                                InitConfig(123) = 0
                                InitConfig(124) = 2
                            End If
                            ReadWriteFlag = 1
                            FrmMain.fr.Enabled = False
                            FrmMain.fr.Enabled = True

                            FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Current Module:", "当前模块：")
                            FrmMain.ToolStripLabel4.Visible = True


                            ' PerformClick raises the menu item's Click handler as if the user had
                            ' chosen the model; the ticks are set before it runs.
                            If InitValue(0) = "EVRILIN" Then
                                FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "EVRILINModule", "EVRILIN模块")
                                FrmMain.EVRILINMenuItem.Checked = True
                                FrmMain.EVRILINEMenuItem.Checked = False
                                FrmMain.EVRILINAMenuItem.Checked = False
                                FrmMain.EVRILINSMenuItem.Checked = False
                                FrmMain.RPU560MenuItem.Checked = False
                                FrmMain.RPU560BMenuItem.Checked = False
                                FrmMain.EVRILINMenuItem.PerformClick()

                            ElseIf InitValue(0) = "EVRILINE" Then
                                FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "EVRILINEModule", "EVRILINE模块")
                                FrmMain.EVRILINMenuItem.Checked = False
                                FrmMain.EVRILINEMenuItem.Checked = True
                                FrmMain.EVRILINAMenuItem.Checked = False
                                FrmMain.EVRILINSMenuItem.Checked = False
                                FrmMain.RPU560MenuItem.Checked = False
                                FrmMain.RPU560BMenuItem.Checked = False
                                FrmMain.EVRILINEMenuItem.PerformClick()

                            ElseIf InitValue(0) = "EVRILINA" Then
                                FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "EVRILINAModule", "EVRILINA模块")
                                FrmMain.EVRILINMenuItem.Checked = False
                                FrmMain.EVRILINEMenuItem.Checked = False
                                FrmMain.EVRILINAMenuItem.Checked = True
                                FrmMain.EVRILINSMenuItem.Checked = False
                                FrmMain.RPU560MenuItem.Checked = False
                                FrmMain.RPU560BMenuItem.Checked = False
                                FrmMain.EVRILINAMenuItem.PerformClick()
                            ElseIf InitValue(0) = "EVRILINS" Then
                                FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "EVRILINSModule", "EVRILINS模块")
                                FrmMain.EVRILINMenuItem.Checked = False
                                FrmMain.EVRILINEMenuItem.Checked = False
                                FrmMain.EVRILINAMenuItem.Checked = False
                                FrmMain.EVRILINSMenuItem.Checked = True
                                FrmMain.RPU560MenuItem.Checked = False
                                FrmMain.RPU560BMenuItem.Checked = False
                                FrmMain.EVRILINSMenuItem.PerformClick()

                            ElseIf InitValue(0) = "RPU560B" Then
                                FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "RPU560BModule", "RPU560B模块")
                                FrmMain.EVRILINMenuItem.Checked = False
                                FrmMain.EVRILINEMenuItem.Checked = False
                                FrmMain.EVRILINAMenuItem.Checked = False
                                FrmMain.EVRILINSMenuItem.Checked = False
                                FrmMain.RPU560MenuItem.Checked = False
                                FrmMain.RPU560BMenuItem.Checked = True
                                FrmMain.RPU560BMenuItem.PerformClick()
                            Else
                                FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "RPU560Module", "RPU560模块")
                                FrmMain.EVRILINMenuItem.Checked = False
                                FrmMain.EVRILINEMenuItem.Checked = False
                                FrmMain.EVRILINAMenuItem.Checked = False
                                FrmMain.EVRILINSMenuItem.Checked = False
                                FrmMain.RPU560MenuItem.Checked = True
                                FrmMain.RPU560BMenuItem.Checked = False
                                FrmMain.RPU560MenuItem.PerformClick()

                            End If

                            ToolStripTB4 = True
                            FrmMain.ToolStripTextBox4.Visible = True
                            MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
                        Else
                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If

                        ComCmd.RConfig = False  '清除重新读配置   ' 停止程序
                        Display_Output_Costom = False
                        ' If a configuration write is also pending the step stays at 5, so the
                        ' next call runs step 6.
                        If WorkNum = 5 And Not ComCmd.WConfig Then WorkNum = 2  ' 避免停止WRD_ConfigF 模式下不能读书用，和关闭时定时器周期重新为200
                    End If
                End If

            Case 6
                If ComCmd.WConfig = False Then
                    WorkNum = 2
                Else
                    ' This is the same version gate as in step 4; here OperatePower must be 2 or
                    ' 4.
                    If RealTimeData(39) >= 46 And InitValue(0) = "EVRILINS" Or RealTimeData(39) >= 107 And InitValue(0) = "EVRILINA" Then
                        If OperatePower <> 2 And OperatePower <> 4 Then
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.Button1.Visible = False
                            FrmMain.ToolStripProgressBar1.Value = 0
                            ' Every exit from this step leaves CancelFlag at 1, the value
                            ' WriteConfig needs to go ahead; a 0 makes it stop at the first word
                            ' it checks.
                            CancelFlag = 1
                            ComCmd.WConfig = False  '清除重新读配置   ' 停止程序
                            If WorkNum = 6 And Not ComCmd.ReadEventLog Then WorkNum = 2  ' 避免停止 时序
                            MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        End If
                        Select Case ReadModulePassword(4)
                            Case 0
                                FrmMain.ToolStripProgressBar1.Visible = False
                                FrmMain.Button1.Visible = False
                                FrmMain.ToolStripProgressBar1.Value = 0
                                CancelFlag = 1
                                ComCmd.WConfig = False  '清除重新读配置   ' 停止程序
                                If WorkNum = 6 And Not ComCmd.ReadEventLog Then WorkNum = 2  ' 避免停止 时序
                                MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub
                            Case 2
                                FrmMain.ToolStripProgressBar1.Visible = False
                                FrmMain.Button1.Visible = False
                                FrmMain.ToolStripProgressBar1.Value = 0
                                CancelFlag = 1
                                ComCmd.WConfig = False  '清除重新读配置   ' 停止程序
                                If WorkNum = 6 And Not ComCmd.ReadEventLog Then WorkNum = 2  ' 避免停止 时序
                                MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub
                        End Select
                        LostOperateTime = Date.Now
                    End If

                    FrmMain.ToolStripProgressBar1.Value = 0
                    FrmMain.ToolStripProgressBar1.Visible = True
                    FrmMain.Button1.Text = IIf(InitValue(1) = 1, "Cancel", "取消")    '"取消"
                    FrmMain.Button1.Visible = True
                    ' ReadWriteFlag stays 2 during the write and goes back to 1 only on success.
                    ReadWriteFlag = 2
                    FrmMain.fr.Enabled = False
                    FrmMain.fr.Enabled = True

                    ' Fixed values of 5, 20 and 60 mark the stages; WriteConfig then drives the
                    ' bar upward from 30.
                    FrmMain.ToolStripProgressBar1.Value = 5
                    ' The edited names are packed into IndataConfig first. Then ModConfig is
                    ' refreshed from the module, so WriteConfig compares against what the module
                    ' holds now. If that read fails, WorkNum is set to 0, but WriteConfig still
                    ' runs against the previous ModConfig.
                    String_To_IndataConfig()
                    ComCmd.RModeConfig = True
                    FrmMain.ToolStripProgressBar1.Value = 20
                    If ReadModConfig() = False Then
                        WorkNum = 0  ' 未进行写数据
                    Else
                        InData.CopyTo(ModConfig, 0)
                    End If
                    FrmMain.ToolStripProgressBar1.Value = 60
                    If WriteConfig() = True Then
                        ' After a successful write the names are read back with flag 2 and
                        ' IndataConfig is copied into ModConfig, so both copies agree and a second
                        ' write finds no changed words.
                        Config_To_String(2)
                        IndataConfig.CopyTo(ModConfig, 0)
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        ReadWriteFlag = 1
                        FrmMain.fr.Enabled = False
                        FrmMain.fr.Enabled = True
                        MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                    CancelFlag = 1
                    ComCmd.WConfig = False  '清除重新读配置   ' 停止程序
                    ' The step stays at 6 when an event-log read is pending, so the next call runs
                    ' step 7.
                    If WorkNum = 6 And Not ComCmd.ReadEventLog Then WorkNum = 2  ' 避免读数据进行
                End If
            Case 7

                If ComCmd.ReadEventLog = False Then
                    WorkNum = 2
                Else

                    ' Reading the log needs OperatePower 1, 2 or 4, under the same version gate.
                    If RealTimeData(39) >= 46 And InitValue(0) = "EVRILINS" Or RealTimeData(39) >= 107 And InitValue(0) = "EVRILINA" Then
                        If OperatePower <> 1 And OperatePower <> 2 And OperatePower <> 4 Then
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.ToolStripProgressBar1.Value = 0
                            ComCmd.ReadEventLog = False '读取数据命令
                            If WorkNum = 7 And Not ComCmd.ClrEventLog Then WorkNum = 2  ' 避免停止 时序
                            MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        End If
                        Select Case ReadModulePassword(4)
                            Case 0

                                MsgBox(Info(info_Text.通讯失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                FrmMain.ToolStripProgressBar1.Visible = False
                                FrmMain.ToolStripProgressBar1.Value = 0
                                ComCmd.ReadEventLog = False '读取数据命令
                                If WorkNum = 7 And Not ComCmd.ClrEventLog Then WorkNum = 2  ' 避免停止 时序
                                Exit Sub
                            Case 2
                                FrmMain.ToolStripProgressBar1.Visible = False
                                FrmMain.ToolStripProgressBar1.Value = 0
                                ComCmd.ReadEventLog = False '读取数据命令
                                If WorkNum = 7 And Not ComCmd.ClrEventLog Then WorkNum = 2  ' 避免停止 时序

                                MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub

                        End Select

                        LostOperateTime = Date.Now
                    End If

                    ' ReadEventlog fills EventRecord and refreshes the event form. Either result
                    ' is reported, and the request is cleared in both cases.
                    If ReadEventlog() = True Then

                        MsgBox(Info(info_Text.读历史记录成功))

                    Else

                        MsgBox(Info(info_Text.读历史记录失败))
                    End If
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    ComCmd.ReadEventLog = False '读取数据命令

                    If WorkNum = 7 And Not ComCmd.ClrEventLog Then WorkNum = 2  ' 避免停止 时序

                End If

            Case 8
                If ComCmd.ClrEventLog = False Then
                    WorkNum = 2
                Else

                    ' Clearing writes zero to the two counters at 24576 and 24577 that
                    ' ReadEventlog reads first. The second write is tried only if the first one
                    ' succeeded, and this step has no permission check. A failure leaves WorkNum
                    ' unchanged.
                    If Not ReadWriteData(0, 6, 24576, 0, 0) Then
                        MsgBox(Info(info_Text.清除历史记录失败))
                    Else
                        If Not ReadWriteData(0, 6, 24577, 0, 0) Then
                            MsgBox(Info(info_Text.清除历史记录失败))
                        Else
                            ' The grid is cleared only when both writes succeed.
                            Frm_EVRILIN_Event.DataGridView1.Rows.Clear()
                            Frm_EVRILIN_Event.DataGridView1.Refresh()
                            MsgBox(Info(info_Text.清除历史记录成功))
                        End If
                    End If


                    ComCmd.ClrEventLog = False
                    ' If calibration data is pending the step stays at 8, so the next call runs
                    ' step 9.
                    If WorkNum = 8 And ComCmd.WriteJZData = 0 Then WorkNum = 2

                End If
            Case 9
                If ComCmd.WriteJZData = 0 Then
                    WorkNum = 2
                Else
                    If RealTimeData(39) >= 46 And InitValue(0) = "EVRILINS" Or RealTimeData(39) >= 107 And InitValue(0) = "EVRILINA" Then
                        ' Calibration writes need OperatePower 4 under the version gate.
                        If OperatePower <> 4 Then
                            ReDim JZAddrBuf(0)
                            ComCmd.WriteJZData = 0
                            If WorkNum = 9 Then WorkNum = 2
                            MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        End If
                        Select Case ReadModulePassword(4)
                            Case 0
                                MsgBox(Info(info_Text.通讯失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                ReDim JZAddrBuf(0)
                                ComCmd.WriteJZData = 0
                                If WorkNum = 9 Then WorkNum = 2
                                Exit Sub
                            Case 2
                                ReDim JZAddrBuf(0)
                                ComCmd.WriteJZData = 0
                                If WorkNum = 9 Then WorkNum = 2
                                MsgBox(Info(info_Text.没有权限), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub
                        End Select

                        LostOperateTime = Date.Now
                    End If

                    ' A one-element JZAddrBuf means consecutive registers: value i goes to
                    ' WriteJZData + i, so three values with WriteJZData = 6400 land at 6400, 6401
                    ' and 6402. Otherwise JZAddrBuf(i) gives each address, and JZAddrBuf must be
                    ' at least as long as JZDataBuf.
                    For i = 0 To JZDataBuf.Length - 1
                        If JZAddrBuf.Length = 1 Then

                            If ReadWriteData(0, 6, ComCmd.WriteJZData + i, JZDataBuf(i), 0) = False Then
                                ' A failed write clears the request and sets WorkNum to 0; the
                                ' remaining values are not sent.
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit Sub
                            End If
                        Else
                            If ReadWriteData(0, 6, JZAddrBuf(i), JZDataBuf(i), 0) = False Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit Sub
                            End If
                        End If

                    Next i
                    ' JZAddrBuf is shrunk back to one element, so the next request starts with
                    ' consecutive addressing.
                    ReDim JZAddrBuf(0)
                    ComCmd.WriteJZData = 0
                    If WorkNum = 9 Then WorkNum = 2
                End If


            Case 10
                If Not ComCmd.ReadPassword Then
                    WorkNum = 2
                    Exit Sub
                End If
                ' rwCode is False while the module password is read and while the dialog is open,
                ' and True afterwards.
                rwCode = False
                Select Case ReadModulePassword(4)
                    Case 0
                        ' When the module password cannot be read, the CS defaults are used for
                        ' the module, operator and technician passwords.
                        ModPassword = CSModPassword
                        OperatorPwd = CSOperator
                        TechnicianPwd = CSTechnician
                    Case 2

                End Select
                FrmInPW = New InPW()

                result = FrmInPW.ShowDialog()
                FrmInPW.Dispose()
                rwCode = True                           '之后的操作再次校验密码
                If result = DialogResult.OK Then
                    ' After OK, InputPassword is taken from the role given by OperatePower. If it
                    ' still equals that role's default and PWChange is set, the user is asked once
                    ' to change it and PWChange is cleared.
                    Select Case OperatePower
                        Case 4
                            InputPassword = ModPassword
                            If InputPassword = CSModPassword And PWChange = True Then
                                PWChange = False
                                MsgBox(Info(info_Text.修改初始密码), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                            End If
                        Case 2
                            InputPassword = TechnicianPwd
                            If InputPassword = CSTechnician And PWChange = True Then
                                PWChange = False
                                MsgBox(Info(info_Text.修改初始密码), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                            End If
                        Case 1
                            InputPassword = OperatorPwd
                            If InputPassword = CSOperator And PWChange = True Then
                                PWChange = False
                                MsgBox(Info(info_Text.修改初始密码), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                            End If
                    End Select
                End If

                ComCmd.ReadPassword = False
                ' Step 10 always returns to polling afterwards.
                If WorkNum = 10 Then WorkNum = 2 ' 避免读数据命令停止
            Case Else
                ' Values above 10, and negative ones, are reset to 1, so the next call runs step 2
                ' without reopening the port.
                WorkNum = 1
        End Select

    End Sub


    ''' <summary>
    ''' Reads the event log. It reads two counters at 24576, then four words per record from 24578,
    ''' and for EVRILINA from version 91 three more words per record from 26368. Any failed read
    ''' returns False, leaving EventRecord sized but not filled.
    ''' </summary>
    Function ReadEventlog() As Boolean
        ' 读事件记录
        Dim rn As UInt16 ' 上次读事件记录个数
        Dim cn As UInt16 ' 目前读事件记录个数
        Dim Iout As UInt16
        Dim n, i, j As UInt16
        Dim item_number As Byte
        Dim Eventstring As String

        '-------------------------------------------
        ' 0、读Event_Record(24576) 的正常累计个数：
        '-------------------------------------------


        ReadEventlog = False
        ' The first word read is the record count, cn. The second is rn, which decides how the
        ' array is reversed at the end.
        If Not ReadWriteData(ModAddr, 3, 24576, 2, 0) Then
            Exit Function
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        cn = InData(0)
        rn = InData(1)

        '-----------------------------------------------------------------------
        '  历史记录清除后，从0开始，条数值为 0000,   或为 FFFF
        '----------------------------------------------------------------
        If cn = 0 Or cn = &HFFFF Then
            ' A count of 0 or FFFF leaves EventRecord empty and counts as success.
            ReDim EventRecord(-1)
            ReadEventlog = True
            Exit Function
        End If

        ' A bound of cn − 1 gives exactly cn records, all of which are read in one request of 4 ×
        ' cn words.
        ReDim EventRecord(cn - 1) '和标定值界面显示动态数组一致
        FrmMain.ToolStripProgressBar1.Value = 10
        '-------------------------------------------------------
        ' 读报警记录内容
        '-------------------------------------------------------
        If Not ReadWriteData(ModAddr, 3, 24578, 4 * cn, 0) Then
            Exit Function
        End If
        FrmMain.ToolStripProgressBar1.Value = 55
        n = 0
        For i = 0 To 4 * cn - 1 Step 4
            ' The first word of each record carries the type in its high byte and an index in its
            ' low byte, so &H0205 gives type 2, index 5.
            item_number = InData(i) >> 8  '  类型 列表
            Select Case item_number '
                Case 1
                    EventRecord(n).EventType = Info(info_Text.停机报警事件)
                    Eventstring = EventLogName(item_number, InData(i) Mod 256)
                Case 2
                    EventRecord(n).EventType = Info(info_Text.跳闸停机报警)
                    Eventstring = EventLogName(item_number, InData(i) Mod 256)
                Case 5
                    EventRecord(n).EventType = Info(info_Text.停机报警事件)
                    ' Several types share EventLogName by offsetting the index: type 5 adds 768,
                    ' type 6 adds 976, type 8 adds 336 and type 9 adds 592, so type 9 with index 3
                    ' looks up 595.
                    Eventstring = EventLogName(item_number, InData(i) Mod 256 + 768)

                Case 6
                    EventRecord(n).EventType = Info(info_Text.停机报警事件)
                    Eventstring = EventLogName(item_number, InData(i) Mod 256 + 768 + 208)
                Case 7
                    EventRecord(n).EventType = Info(info_Text.警告报警事件)
                    Eventstring = EventLogNameAIN82(item_number, InData(i) Mod 256)
                Case 8
                    EventRecord(n).EventType = Info(info_Text.警告报警事件)
                    Eventstring = EventLogName(item_number, InData(i) Mod 256 + 336)

                Case 9
                    EventRecord(n).EventType = Info(info_Text.警告报警事件)

                    Eventstring = EventLogName(item_number, InData(i) Mod 256 + 336 + 256)

                Case 10
                    EventRecord(n).EventType = Info(info_Text.HMP300和AIN8报警)
                    ' Type 10 splits at 32. Indexes below 32 add 304, and the others add 240 (272
                    ' − 32), so index 32 looks up 272.
                    If (InData(i) Mod 256) < 32 Then ' between  0x1300 0x1000
                        Eventstring = EventLogName(item_number, InData(i) Mod 256 + 304) ' 10 12 16 17 18 bit 为HMP300
                    Else
                        Eventstring = EventLogName(item_number, InData(i) Mod 256 + 272 - 32) 'AIN8 22
                    End If
                Case 11
                    EventRecord(n).EventType = Info(info_Text.PLC报警)
                    ' Type 11 splits at 16. Indexes below 16 add 1536, and the others add 1584
                    ' (1536 + 64 − 16), so index 20 looks up 1604.
                    If (InData(i) Mod 256) < 16 Then
                        Eventstring = EventLogName(item_number, InData(i) Mod 256 + 1536) 'PLC 1 PLC Ex.(Mi)
                    Else
                        Eventstring = EventLogName(item_number, InData(i) Mod 256 + 1536 + 64 - 16) 'PLC 17
                    End If




                Case 14
                    EventRecord(n).EventType = Info(info_Text.事件记录)
                    If InitValue(1) = 0 Then
                        ' Type 14 reads the Chinese or the English table, depending on the
                        ' language flag InitValue(1).
                        Eventstring = EventRecord_C(InData(i) Mod 256)
                    Else
                        Eventstring = EventRecord_E(InData(i) Mod 256)
                    End If


                Case Else

                    ' Unknown types get a single space as their type and an empty item, but they
                    ' still keep their date and time.
                    EventRecord(n).EventType = " "
                    Eventstring = ""
            End Select
            EventRecord(n).EventItem = Eventstring
            ' Words 1 to 3 hold the date and time as byte pairs: the year digits (after a literal
            ' "20"), month, day, hour, minute and second, each formatted to two digits.
            EventRecord(n).EventDate = "20" & Format(InData(i + 1) >> 8, "00") & "-" & Format(InData(i + 1) Mod 256, "00") & "-" & Format(InData(i + 2) >> 8, "00")
            EventRecord(n).EventTime = Format(InData(i + 2) Mod 256, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) Mod 256, "00")

            n = n + 1

        Next i
        ' Only ControlType 9030 from version 91 has the extra block of three words per record at
        ' 26368. The first two words are byte-swapped by CHLToLH and combined into SPN, and the
        ' third is taken as FMI. A failure here returns False after EventRecord has already been
        ' filled.
        If RealTimeData(39) >= 91 And ControlType = 9030 Then
            FrmMain.ToolStripProgressBar1.Value = 60
            If Not ReadWriteData(ModAddr, 3, 26368, 3 * cn, 0) Then
                Exit Function
            End If
            FrmMain.ToolStripProgressBar1.Value = 85
            n = 0
            For i = 0 To 3 * cn - 1 Step 3
                EventRecord(n).SPN = CU16toUInt32(CHLToLH(InData(i + 0)), CHLToLH(InData(i + 1)))
                EventRecord(n).FMI = InData(i + 2)
                n = n + 1
            Next i
        End If
        FrmMain.ToolStripProgressBar1.Value = 95
        ' Fewer than 99 records are reversed as a whole. From 99 records on, a nonzero rn splits
        ' the array and each part is reversed in place: with cn = 100 and rn = 30, elements 0–29
        ' and elements 30–99 are each reversed separately.
        If cn < 99 Then
            Array.Reverse(EventRecord)
        Else
            If rn = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, rn)
                Array.Reverse(EventRecord, rn, cn - rn)
            End If
        End If
        ' The event form reads EventRecord only after the order is final.
        Frm_EVRILIN_Event.ReadLog()
        ReadEventlog = True


    End Function
    ''' <summary>
    ''' Sends PicData through ReadWriteZiKu in four calls on WritePic_Addr: command 9 with 0,
    ''' command 9 with 1, command 10 with the image as hexadecimal text, and command 9 with 2. Any
    ''' failure sets WorkNum to 0 and stops at once, leaving the bar at its last stage.
    ''' </summary>
    Sub WritePicture()
        Dim i, j As Integer
        FrmMain.ToolStripProgressBar1.Value = 0
        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 0, "0") Then
            WorkNum = 0
            Exit Sub
        End If
        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 1, "0") Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        Dim str As String
        str = ""
        For i = 0 To PicData.GetLength(0) - 1 Step 1
            For j = 0 To PicData.GetLength(1) - 1 Step 1
                ' Each element becomes two hexadecimal digits, row after row, so 5 gives "05" and
                ' 200 gives "C8". Right keeps only the last two digits, so each value is expected
                ' to fit in one byte.
                str = str & Right("0" & Hex(PicData(i, j)), 2)

            Next
        Next
        ' The text length, two characters per element, is passed along with the data.
        If Not ReadWriteZiKu(0, 10, WritePic_Addr, Len(str), str) Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 90
        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 2, "0") Then
            WorkNum = 0
            Exit Sub

        End If
        FrmMain.ToolStripProgressBar1.Value = 100
    End Sub
End Module
