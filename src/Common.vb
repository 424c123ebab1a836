''' <summary>
''' Handles communication with the controller and everything built on the data it returns. OpenCom
''' opens either the serial port named in InitValue(2) or the USB HID link. ReadWriteData,
''' ReadWriteData1 and ReadWriteZiKu build Modbus-style frames with a CRC-16 from Calc_CRC, send
''' them, wait on the Tmr_Rxd timer for the reply and unpack register words into InData at offsets
''' from SelectAddr. ReadModConfig chains those block reads per ControlType, and ReadModulePassword
''' reads the password block from the same area. The remaining helpers format values for display and
''' map names to and from the StrWord character table. Shared module state (CRCH/CRCL, Com_Hold,
''' Com_Err, Tmr_Rxd_Flag, InData) ties these calls together, so exchanges must run one at a time.
''' </summary>
Module Common
    ''' <summary>
    ''' Makes the link named in InitValue(2) ready and returns True, or returns False after a
    ''' failure. For "USB" any open serial port is closed and only the mode flags change. Otherwise
    ''' the serial port is reused if it is already open on the same name, or else closed and
    ''' reopened on the new name. The USB_Com and ComStyle values set here decide how ReadWriteData
    ''' and ReadWriteZiKu transmit.
    ''' </summary>
    Public Function OpenCom() As Boolean

        On Error GoTo err_
        ' In USB mode the serial port is released because no serial traffic is sent while USB_Com
        ' is True.
        If InitValue(2) = "USB" Then
            If COM.IsOpen = True Then
                COM.Close()
            End If
            USB_Com = True
            ComStyle = 2
        Else
            USB_Com = False
            ComStyle = 1
            If COM.IsOpen = True Then
                ' A port that is already open on the requested name is kept as it is and counts as
                ' success. If the name has changed, the port is closed here so the new name can be
                ' assigned below, since PortName can't be changed while the port is open.
                If COM.PortName <> InitValue(2) Then
                    COM.Close()
                Else
                    Com_Err = False
                    Return True
                End If

            Else
                ' If the last open of this same port name failed, the function returns its default
                ' False without trying again. This avoids another error box on every call until
                ' the name changes or Com_Err is cleared.
                If Com_Err = True And COM.PortName = InitValue(2) Then Exit Function
            End If

            COM.PortName = InitValue(2)
            ' If Open throws (port missing or busy), control jumps to err_, which shows the
            ' message and sets Com_Err.
            COM.Open()
        End If

        Com_Err = False

        Return True

err_:
        ' Any runtime error in this function ends up here. The user sees the system's error text,
        ' and the sticky Com_Err flag makes ReadWriteData and ReadWriteData1 abort at once until
        ' OpenCom succeeds again.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True

        Return False

    End Function

    ''' <summary>
    ''' Reads a 16-bit register value as two's complement. Values from 32768 up are shifted down by
    ''' 65536, so 65535 becomes -1 and 32768 becomes -32768, while 0 to 32767 pass through
    ''' unchanged.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If Data < 32768 Then
            Cint16 = Data
        Else
            Cint16 = Data - 65536
        End If
    End Function

    ''' <summary>
    ''' Inverse of Cint16: a negative Int16 gets 65536 added, so -1 becomes 65535 and -32768 becomes
    ''' 32768, and non-negative values are unchanged.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Cuint16 = 65536 + Data
        Else
            Cuint16 = Data
        End If
    End Function

    ''' <summary>
    ''' 32-bit counterpart of Cint16. Unsigned values from 2^31 up have 2^32 subtracted, so
    ''' 4294967295 becomes -1.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        If Data < 2147483648 Then
            Cint32 = Data
        Else
            Cint32 = Data - 4294967296
        End If
    End Function

    ''' <summary>
    ''' Joins a high and a low register into one signed 32-bit value. The Convert.ToUInt32 factor
    ''' forces the multiply to run in UInt32, so H16*65536 can't overflow the UInt16 range. Example:
    ''' H16=&amp;HFFFF, L16=&amp;HFFFE gives 4294967294 unsigned, which Cint32 turns into -2.
    ''' </summary>
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As Int32
        CU16toInt32 = Cint32(H16 * Convert.ToUInt32(65536) + L16)

    End Function

    ''' <summary>
    ''' Unsigned form of CU16toInt32. Parsing "65536" as UInt32 keeps the product in 32-bit unsigned
    ''' arithmetic. Example: H16=1, L16=2 gives 65538.
    ''' </summary>
    Public Function CU16toUInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As UInt32

        CU16toUInt32 = H16 * UInt32.Parse("65536") + L16

    End Function


    ''' <summary>
    ''' Swaps the two bytes of a word: the high byte moves to the low position and the low byte to
    ''' the high one. Example: &amp;H1234 gives SH=&amp;H12 and SL=&amp;H34, and the result is
    ''' &amp;H3412.
    ''' </summary>
    Public Function CHLToLH(ByVal US As UInt16) As UInt16
        Dim SH, SL As UInt16
        SH = US >> 8
        SL = US Mod 256
        Return SL * 256 + SH
    End Function

    ''' <summary>
    ''' Reads the controller's whole configuration into InData, block by block, choosing block
    ''' addresses and lengths by ControlType and by version values. It returns False if OpenCom
    ''' fails, if the first &amp;H1000 block can't be read, if ReadPLCData fails, or if ControlType
    ''' matches none of the branches. After the first block succeeds, a failed later block only
    ''' skips its progress step, and the function still reaches ReadModConfig = True.
    ''' </summary>
    Public Function ReadModConfig() As Boolean

        Dim ReadSuccess As Boolean

        ReadModConfig = False
        If OpenCom() = False Then
            Exit Function
        End If

        If ControlType = 9000 Then
            ' The 16-register &H1000 block is read first, and only its success lets the rest of
            ' the sequence run. Each later ReadSuccess is overwritten by the next read.
            ReadSuccess = ReadWriteData(ModAddr, 3, &H1000, &H10)

            If ReadSuccess = True Then
                ' The status-bar progress is moved only when ComCmd.WConfig is False, so a read
                ' done as part of a write operation leaves the progress bar under the writer's
                ' control.
                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 4

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H3E)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 8
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H21)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 12
                End If

                ' Long blocks are split inside ReadWriteData. &H118 = 280 registers go out as
                ' requests of 93, 93, 93 and 1, and land at InData(133) onward, because SelectAddr
                ' maps &H1300 to 133 when a configuration read flag is set.
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1300, &H118)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 16
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1700, &H6C)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 20
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1800, &H62)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 24
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H2000, &H230)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 28
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3100, &H60)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 36
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3300, &H70)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 40
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3500, &H70)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 44
                End If


                ' Each block's InData slot comes from SelectAddr, so the order of reads doesn't
                ' matter for where the data lands. &H2230 follows &H3500 here but fills offsets
                ' 1569 onward.
                ReadSuccess = ReadWriteData(ModAddr, 3, &H2230, &H230)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 48
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3160, &H60)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 52
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3370, &H70)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 56
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3570, &H70)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 60
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H4000, &H136)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 64
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H4136, &H136)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 68
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H4600, &H130)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 72
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H4730, &H130)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 76
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H5600, &HCB)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 80
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H56CB, &HCB)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 84
                End If

                ' &HA82 = 2690 registers from &H8000 fill InData(5437) through InData(8126). That
                ' is exactly up to the offset 8127 that SelectAddr gives &H8A82.
                ReadSuccess = ReadWriteData(ModAddr, 3, &H8000, &HA82)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                End If


                ' PLC data is fetched only for a full configuration read (ComCmd.RConfig) and only
                ' when RealTimeData(39) is 20 or more. A failure there is the one later step that
                ' makes the whole call return False.
                If ComCmd.RConfig = True Then
                    If RealTimeData(39) >= 20 Then
                        ReadSuccess = ReadPLCData()
                        If ReadSuccess = False Then
                            ReadModConfig = False
                            Exit Function
                        End If
                    End If
                End If
                ReadModConfig = True

            End If
        ElseIf ControlType = 9010 Then
            ' The 9010 sequence uses the same first six blocks as 9000, followed by a 400-register
            ' (&H190) read at &H8000 that ends at InData(5836).
            ReadSuccess = ReadWriteData(ModAddr, 3, &H1000, &H10)

            If ReadSuccess = True Then

                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 10
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H3E)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 20
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H21)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 30
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1300, &H118)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 40
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1700, &H6C)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 50
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H1800, &H62)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 60
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H8000, &H190)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                End If

                If ComCmd.RConfig = True Then
                    If RealTimeData(39) >= 20 Then
                        ReadSuccess = ReadPLCData()
                        If ReadSuccess = False Then
                            ReadModConfig = False
                            Exit Function
                        End If
                    End If
                End If
                ReadModConfig = True
            End If

        ElseIf ControlType = 9030 Then
            ' The 9030 sequence picks several block lengths by ControlSoftVer and
            ' RealTimeData(39), so that an older controller is never asked for registers past its
            ' own block size.
            ReadSuccess = ReadWriteData(ModAddr, 3, &H1000, &H10)

            If ReadSuccess = True Then

                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 10
                ' Length of the &H1100 block by ControlSoftVer: below 64 gives 60 registers, below
                ' 80 gives 62, below 87 gives 63, below 104 gives 73, below 108 gives 74, 108
                ' gives 76 and 109 or more gives 77. For example, 100 selects &H49 = 73. Even 77
                ' fits, because the block starts at InData(16) and the next one starts at 93.
                If ControlSoftVer < 64 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H3C)
                ElseIf ControlSoftVer < 80 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H3E)

                ElseIf ControlSoftVer < 87 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H3F)

                ElseIf ControlSoftVer < 104 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H49)
                ElseIf ControlSoftVer < 108 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H4A)
                ElseIf ControlSoftVer < 109 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H4C)
                Else
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H4D)
                End If

                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 20
                End If

                ' Length of the &H1200 block by RealTimeData(39): 1000 or more gives 40, 86 or
                ' more gives 34, 66 or more gives 33, 57 or more gives 32, and anything lower
                ' gives 30. The largest, 40, ends exactly at offset 133, where &H1300 begins.
                If RealTimeData(39) >= 1000 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H28)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 12
                    End If
                ElseIf RealTimeData(39) >= 86 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H22)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 12
                    End If
                ElseIf RealTimeData(39) >= 66 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H21)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 30
                    End If
                ElseIf RealTimeData(39) >= 57 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H20)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 30
                    End If
                Else
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H1E)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 30
                    End If
                End If
                ' 9030 and 9060 read &H15E = 350 registers at &H1300, which fills 133 to 482 and
                ' matches the 350 that CRC_check covers from offset 133.
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1300, &H15E)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 40
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1700, &H6C)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 50
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1800, &H62)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 60
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H3300, &H70)

                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 70
                End If

                ' The &H7400 block (280 registers at InData(4451)) is read only when
                ' ControlSoftVer is 18 or more.
                If ControlSoftVer >= 18 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H7400, &H118)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 75
                    End If
                End If


                If ControlSoftVer >= PLC_Define.AddEnStrVersion_9000A Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H7518, &H118)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 80
                    End If
                End If

                ' Function code 4 goes through ReadWriteData1, which allows 120 registers per
                ' serial request and waits up to 3 s. The 500 registers at &HBB8 land at
                ' InData(4731).
                If RealTimeData(39) >= 85 Then
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &HBB8, &H1F4)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 83
                    End If
                End If

                If RealTimeData(39) >= 87 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1870, &H8C)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 85
                    End If
                End If

                If RealTimeData(39) >= 88 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H16D3, &H25)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 87
                    End If
                End If

                ' The 13-register &H1280 block holds the three password groups at InData(5408) to
                ' InData(5420), the same words that ReadModulePassword decodes.
                If RealTimeData(39) >= 107 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1280, &HD)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 89
                    End If
                    ' Unless the password already entered matches ModPassword, the three 3-word
                    ' password groups just read are overwritten with the fixed word &H3030. The
                    ' real values are not kept in InData in that case.
                    If InputPassword <> ModPassword Then
                        InData(5410) = &H3030
                        InData(5409) = &H3030
                        InData(5408) = &H3030

                        InData(5415) = &H3030
                        InData(5414) = &H3030
                        InData(5413) = &H3030

                        InData(5418) = &H3030
                        InData(5417) = &H3030
                        InData(5416) = &H3030
                    End If
                End If
                If RealTimeData(39) >= 113 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H7630, &H10)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 90
                    End If
                End If

                ' From RealTimeData(39) = 73 the two parallel areas &H8000 and &HA000 are read
                ' with function code 4 through ReadWriteData1. Each area gets 720 + 50 + 100
                ' registers at the same relative positions (&H000, &H690, &HA82), so InData(5437)
                ' and InData(8227) hold matching layouts. Below 73 only the &H8000 area is read
                ' with function code 3.
                If RealTimeData(39) >= 73 Then
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &H8000, &H2D0)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 96
                    End If
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &H8690, &H32)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 99
                    End If
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &H8A82, &H64)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                    End If

                    ReadSuccess = ReadWriteData1(ModAddr, 4, &HA000, &H2D0)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 96
                    End If
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &HA690, &H32)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 99
                    End If
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &HAA82, &H64)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                    End If
                    ' The extra 80-register tails at &H8AFA and &HAAFA land at InData(11297) and
                    ' InData(11377). The second one ends at 11456, the last index that
                    ' ReadWriteData keeps in InData.
                    If ControlSoftVer >= PLC_Define.AddEnStrVersion_9000A Then
                        ReadSuccess = ReadWriteData1(ModAddr, 4, &H8AFA, &H50)
                        If ReadSuccess = True Then
                            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                        End If
                        ReadSuccess = ReadWriteData1(ModAddr, 4, &HAAFA, &H50)
                        If ReadSuccess = True Then
                            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                        End If
                    End If
                Else
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H8000, &H2D0)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 96
                    End If
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H8690, &H32)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 99
                    End If
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H8A82, &H64)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                    End If
                End If

                ' Unlike the 9000, 9010 and 9060 branches, 9030 calls ReadPLCData for any
                ' ComCmd.RConfig read, with no RealTimeData(39) check.
                If ComCmd.RConfig = True Then
                    ReadSuccess = ReadPLCData()
                    If ReadSuccess = False Then
                        ReadModConfig = False
                        Exit Function
                    End If
                End If

                ReadModConfig = True
            End If
        ElseIf ControlType = 9060 Then
            ReadSuccess = ReadWriteData(ModAddr, 3, &H1000, &H10)

            If ReadSuccess = True Then
                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 4
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1100, &H3E)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 8
                End If
                ' For 9060 the &H1200 length is 40 registers at RealTimeData(39) >= 1000, 34 at >=
                ' 38 and 33 otherwise.
                If RealTimeData(39) >= 1000 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H28)
                ElseIf RealTimeData(39) >= 38 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H22)
                Else
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1200, &H21)
                End If

                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 12
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1300, &H15E)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 16
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1700, &H6C)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 20
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H1800, &H62)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 24
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H2000, &H230)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 28
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3100, &H60)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 36
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3300, &H70)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 40
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H2230, &H230)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 48
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3160, &H60)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 52
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3370, &H70)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 56
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H4000, &H136)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 64
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H4136, &H136)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 68
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H4600, &H130)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 72
                End If
                ReadSuccess = ReadWriteData(ModAddr, 3, &H4730, &H130)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 76
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H5600, &HCB)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 80
                End If

                ReadSuccess = ReadWriteData(ModAddr, 3, &H56CB, &HCB)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 84
                End If
                ' The 234-register &H5A00 block fills InData(4217) to InData(4450), the gap
                ' between &H56CB and &H7400. It is read from RealTimeData(39) = 38 on.
                If RealTimeData(39) >= 38 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H5A00, &HEA)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 85
                    End If
                End If


                If RealTimeData(39) >= 37 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H7400, &H118)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 86
                    End If
                End If

                If RealTimeData(39) >= 39 Then
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &HBB8, &H1F4)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 88
                    End If
                End If
                If RealTimeData(39) >= 46 Then
                    ReadSuccess = ReadWriteData(ModAddr, 3, &H1280, &HD)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 89
                    End If
                End If

                ' From RealTimeData(39) = 37 both text areas are read with function code 4, &HAE6
                ' = 2790 registers each. &H8000 then fills 5437 to 8226, and &HA000 fills 8227 to
                ' 11016. For values below 37 the function-code-3 read of &HA96 registers at &H8000
                ' runs instead.
                If RealTimeData(39) >= 37 Then
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &H8000, &HAE6)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 95
                    End If
                    ReadSuccess = ReadWriteData1(ModAddr, 4, &HA000, &HAE6)
                    If ReadSuccess = True Then
                        If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                    End If
                Else
                    If RealTimeData(39) >= 37 Then
                        ReadSuccess = ReadWriteData1(ModAddr, 4, &H8000, &HA96)
                        If ReadSuccess = True Then
                            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 95
                        End If
                        ReadSuccess = ReadWriteData1(ModAddr, 4, &HA000, &HA96)
                        If ReadSuccess = True Then
                            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 98
                        End If
                    Else
                        ReadSuccess = ReadWriteData(ModAddr, 3, &H8000, &HA96)
                        If ReadSuccess = True Then
                            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
                        End If
                    End If

                End If
                If ComCmd.RConfig = True Then
                    If RealTimeData(39) >= 20 Then
                        ReadSuccess = ReadPLCData()
                        If ReadSuccess = False Then
                            ReadModConfig = False
                            Exit Function
                        End If
                    End If
                End If

                ReadModConfig = True
            End If
        ElseIf ControlType = 560 Then
            ' The 560 sequence reads 49 or 46 registers at &H3000 (InData(2449)) depending on
            ' RealTimeData(182), then 50 at &H8690 (InData(7117)). It returns True whatever those
            ' reads report.
            If RealTimeData(182) >= 20 Then
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3000, &H31)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 70
                End If
            Else
                ReadSuccess = ReadWriteData(ModAddr, 3, &H3000, &H2E)
                If ReadSuccess = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 70
                End If
            End If

            ReadSuccess = ReadWriteData(ModAddr, 3, &H8690, &H32)
            If ReadSuccess = True Then
                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
            End If
            ReadModConfig = True
        ElseIf ControlType = 570 Then
            ' The 570 sequence reads 134 registers at &H3000 and 70 at &H8690, and returns True
            ' whatever those reads report.
            ReadSuccess = ReadWriteData(ModAddr, 3, &H3000, &H86)
            If ReadSuccess = True Then
                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 70
            End If
            ReadSuccess = ReadWriteData(ModAddr, 3, &H8690, &H46)
            If ReadSuccess = True Then
                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 100
            End If
            ReadModConfig = True
        End If

    End Function

    ''' <summary>
    ''' Reads registers from the controller with function 3 or 4 and splits a long request into
    ''' pieces of at most 93 registers. Each piece is a fresh request frame with its own reply wait,
    ''' CRC check and up to three attempts. Reply words are stored big-endian into InData at
    ''' SelectAddr(StartAddr) + the piece offset during a configuration read, and from InData(0)
    ''' otherwise. The function returns True when the last handled piece passed its CRC, and also
    ''' sets ComData_Err.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16,
                                  ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean

        Dim SendData(), ComData() As Byte
        Dim FinalAddr As UInt16 = 0
        Dim SensorData As UInt16 = 0
        Dim nowByteNum, FrameLen As UInt16
        Dim MaxData As UInt16
        Dim RevDataFinished As Boolean
        Dim ComStr As String
        Dim RWAddr As UInt16
        ' Attempt budget for the whole call: it is set once and decremented on every CRC or length
        ' failure, so it is not reset for each piece.
        Dim ComErr As Byte = 3
        ' Index in the reply where the first data byte sits, after address, function and
        ' byte-count bytes for functions 3 and 4.
        Dim DataStart As Byte = 3
        ' Register offset of the current piece from StartAddr. It advances by MaxData per piece
        ' and is added both to the requested address and to the InData index.
        Dim MDAddr As UInt16 = 0
        Dim WData As UInt16
        Dim i As UInt16

        On Error GoTo EndSub
        ' Com_Hold stays True for the whole exchange and is cleared only at EndSub.
        Com_Hold = True

        Do
            If USB_Com = True Then
                MaxData = 93
                ' In USB mode the address byte is replaced with a rolling sequence number from 1
                ' to 255. After 255 it becomes 0 and is then incremented, so 0 is never sent. The
                ' Addr argument is therefore ignored over USB.
                If YzCode = &HFF Then YzCode = 0
                YzCode += 1
                Addr = YzCode
            Else
                MaxData = 93
            End If
            ' Only the read functions are split. For example, DataLeng = 280 sends RWAddr = 93
            ' three times and then 1, because the bottom of the outer loop subtracts 93 each time.
            If (DataLeng > MaxData And FunNum = 3) Or (DataLeng > MaxData And FunNum = 4) Then
                RWAddr = MaxData
            Else
                RWAddr = DataLeng
            End If
            Do
                ' ByteNum is cleared before every attempt, so the expected reply length is always
                ' worked out from the function code below.
                ByteNum = 0
                RevDataFinished = False

                ' A port that failed in OpenCom ends the call at once with False.
                If Com_Err = True Then GoTo EndSub

                If ByteNum = 0 Then
                    If FunNum = 3 Or FunNum = 4 Then
                        ' A read reply is address, function, byte count, two bytes per register
                        ' and two CRC bytes. For 93 registers that is 93*2+5 = 191 bytes, of which
                        ' nowByteNum = 186 are data.
                        ByteNum = RWAddr * 2 + 5
                        nowByteNum = ByteNum - 5
                        DataStart = 3
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        nowByteNum = ByteNum - 6
                        DataStart = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        nowByteNum = ByteNum - 6
                        DataStart = 3
                    End If
                Else
                    If FunNum = 12 Then
                        nowByteNum = ByteNum - 4
                        DataStart = 2
                    Else
                        nowByteNum = ByteNum - 5
                        DataStart = 3
                    End If
                End If
                ' The 8-byte request is address, function, start register (high byte then low),
                ' register count (high then low) and the CRC. For example StartAddr &H1300 with
                ' MDAddr 93 requests register &H135D.
                ReDim SendData(7)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr + MDAddr) >> 8
                SendData(3) = (StartAddr + MDAddr) And 255
                SendData(4) = RWAddr >> 8
                SendData(5) = RWAddr And 255
                ' CRCH and CRCL are module-wide state updated by Calc_CRC, so they must be reset
                ' to &HFF before every frame.
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(SendData(0))
                Calc_CRC(SendData(1))
                Calc_CRC(SendData(2))
                Calc_CRC(SendData(3))
                Calc_CRC(SendData(4))
                Calc_CRC(SendData(5))
                ' The CRC is sent low byte first, as in the Modbus RTU frame format.
                SendData(6) = CRCL
                SendData(7) = CRCH

                ' When encryption is on, the whole 8-byte frame is replaced by the output of
                ' NativeMethods.encode before it is sent.
                If isEncrypted = True Then
                    SendData = NativeMethods.encode(SendData)
                End If

                If USB_Com = True Then
                    ' A zero result from WriteReport counts as a failed send and ends the call
                    ' through EndSub.
                    If USB_HID.WriteReport(SendData) = 0 Then
                        GoTo EndSub
                    End If
                Else
                    COM.WriteTimeout = 2
                    COM.ReadTimeout = 1

                    ' Both serial buffers are emptied before sending, so bytes left over from an
                    ' earlier exchange can't be counted toward this reply.
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()

                    COM.Write(SendData, 0, SendData.Length)
                End If

                ' For function codes other than 3, 4, 5 and 6 no reply length is known, so the
                ' call returns False right after sending, without waiting for a reply.
                If ByteNum = 0 Then Return RevDataFinished

                ' FrameLen keeps the real frame size. When encryption is on, the receive buffer is
                ' rounded up to whole 16-byte blocks, for example 191 to 192 and 8 to 16.
                FrameLen = ByteNum
                If isEncrypted = True Then
                    If ByteNum Mod 16 = 0 Then
                        ByteNum = (ByteNum \ 16) * 16
                    Else
                        ByteNum = (ByteNum \ 16 + 1) * 16
                    End If
                End If
                ReDim ComData(ByteNum - 1)

                ' Tmr_Rxd is a Forms timer, so its Tick only fires while messages are being
                ' processed. The DoEvents calls in the wait loops are what let the one-second
                ' timeout end a wait.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True

                If USB_Com = True Then 'USB通讯
                    ' Over USB the wait ends as soon as ReadReport fills ComData, or after one
                    ' second.
                    Do Until Tmr_Rxd_Flag = True
                        If USB_HID.ReadReport(ComData) = True Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False

                Else

                    ' Over serial the wait ends only when exactly ByteNum bytes are buffered. A
                    ' shorter or longer reply runs until the timeout, and the CRC check below then
                    ' rejects it.
                    Do Until Tmr_Rxd_Flag = True
                        If COM.BytesToRead = ByteNum Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False

                    COM.Read(ComData, 0, ByteNum)
                    COM.DiscardInBuffer()
                End If

                ' The decoded frame is taken as FrameLen bytes long, so the CRC check below covers
                ' the real frame and not the padding.
                If isEncrypted = True Then
                    ByteNum = FrameLen
                    ComData = NativeMethods.decode(ComData, ByteNum)
                End If

                CRCH = &HFF
                CRCL = &HFF

                ' The CRC is computed over everything except the last two bytes, which must then
                ' equal CRCL and CRCH in that order.
                For i = 0 To ByteNum - 3
                    Calc_CRC(ComData(i))
                    System.Windows.Forms.Application.DoEvents()
                Next
                FinalAddr = 0
                If ComData(ByteNum - 2) = CRCL And ComData(ByteNum - 1) = CRCH Then 'CRC正确
                    If ComCmd.RConfig Or ComCmd.RModeConfig Then
                        ' InData is grown with ReDim Preserve, so earlier blocks are kept. A
                        ' configuration read uses the full 11457-word layout addressed by
                        ' SelectAddr, and any other read uses a 398-word buffer filled from index
                        ' 0.
                        ReDim Preserve InData(11456)
                        FinalAddr = SelectAddr(StartAddr)

                    Else
                        ReDim Preserve InData(397)
                        FinalAddr = 0

                    End If

                    ' Each register is rebuilt high byte first. For example, reply bytes &H12,
                    ' &H34 at DataStart give InData(FinalAddr + MDAddr) = &H1234. The next pair
                    ' goes one index higher.
                    For i = 0 To nowByteNum - 1 Step 2
                        InData(FinalAddr + (i \ 2) + MDAddr) = ComData(i + DataStart)

                        InData(FinalAddr + (i \ 2) + MDAddr) = (InData(FinalAddr + (i \ 2) + MDAddr) << 8) +
                                                               ComData(i + DataStart + 1)

                    Next

                    RevDataFinished = True


                End If
                ' On a bad reply the attempt count is decremented. While attempts remain, the jump
                ' to SendCommand1 lands just before Loop, so the same piece is requested again.
                If RevDataFinished = False Then
                    ComErr -= 1
                    If ComErr > 0 Then GoTo SendCommand1
                End If
                Exit Do
SendCommand1:
            Loop
            ' The outer loop continues with the next piece only for split reads. MDAddr advances
            ' the request address and the InData index together, and DataLeng shrinks by the
            ' amount just handled.
            If DataLeng <= MaxData Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then
                Exit Do
            Else
                MDAddr += MaxData
                DataLeng -= MaxData
                ByteNum = 0
            End If

        Loop

EndSub:
        ' ComData_Err mirrors the result, so callers can check the flag after the call as well as
        ' the return value.
        If RevDataFinished = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False
        Return RevDataFinished


    End Function

    ''' <summary>
    ''' Same exchange as ReadWriteData with three differences: serial requests carry up to 120
    ''' registers, the reply timeout is 3 s, and USB replies are read with ReadReport1.
    ''' ReadModConfig uses it for the function-code-4 blocks.
    ''' </summary>
    Public Function ReadWriteData1(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16,
                                  ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean

        Dim SendData(), ComData() As Byte
        Dim FinalAddr As UInt16 = 0
        Dim SensorData As UInt16 = 0
        Dim nowByteNum, FrameLen As UInt16
        Dim MaxData As UInt16
        Dim RevDataFinished As Boolean
        Dim ComStr As String
        Dim RWAddr As UInt16
        Dim ComErr As Byte = 3
        Dim DataStart As Byte = 3
        Dim MDAddr As UInt16 = 0
        Dim WData As UInt16
        Dim i As UInt16

        On Error GoTo EndSub
        Com_Hold = True

        Do
            If USB_Com = True Then
                MaxData = 93
                If YzCode = &HFF Then YzCode = 0
                YzCode += 1
                Addr = YzCode
            Else
                ' With 120 registers per serial request a reply is 120*2+5 = 245 bytes. USB keeps
                ' the 93-register limit.
                MaxData = 120
            End If
            If (DataLeng > MaxData And FunNum = 3) Or (DataLeng > MaxData And FunNum = 4) Then
                RWAddr = MaxData
            Else
                RWAddr = DataLeng
            End If
            ' ByteNum is not cleared here. On a retry it still holds FrameLen, so the Else branch
            ' below gives the same nowByteNum and DataStart for functions 3 and 4. A ByteNum
            ' passed by the caller is used as the expected reply length of the first piece.
            Do
                RevDataFinished = False

                If Com_Err = True Then GoTo EndSub

                If ByteNum = 0 Then
                    If FunNum = 3 Or FunNum = 4 Then
                        ByteNum = RWAddr * 2 + 5
                        nowByteNum = ByteNum - 5
                        DataStart = 3
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        nowByteNum = ByteNum - 6
                        DataStart = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        nowByteNum = ByteNum - 6
                        DataStart = 3
                    End If
                Else
                    If FunNum = 12 Then
                        nowByteNum = ByteNum - 4
                        DataStart = 2
                    Else
                        nowByteNum = ByteNum - 5
                        DataStart = 3
                    End If
                End If
                ReDim SendData(7)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr + MDAddr) >> 8
                SendData(3) = (StartAddr + MDAddr) And 255
                SendData(4) = RWAddr >> 8
                SendData(5) = RWAddr And 255
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(SendData(0))
                Calc_CRC(SendData(1))
                Calc_CRC(SendData(2))
                Calc_CRC(SendData(3))
                Calc_CRC(SendData(4))
                Calc_CRC(SendData(5))
                SendData(6) = CRCL
                SendData(7) = CRCH

                If isEncrypted = True Then
                    SendData = NativeMethods.encode(SendData)
                End If

                If USB_Com = True Then
                    If USB_HID.WriteReport(SendData) = 0 Then
                        GoTo EndSub
                    End If
                Else
                    COM.WriteTimeout = 2
                    COM.ReadTimeout = 1

                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()

                    COM.Write(SendData, 0, SendData.Length)
                End If

                If ByteNum = 0 Then Return RevDataFinished

                FrameLen = ByteNum
                If isEncrypted = True Then
                    If ByteNum Mod 16 = 0 Then
                        ByteNum = (ByteNum \ 16) * 16
                    Else
                        ByteNum = (ByteNum \ 16 + 1) * 16
                    End If
                End If
                ReDim ComData(ByteNum - 1)

                Tmr_Rxd_Flag = False
                ' Three-second timeout for these larger blocks. The Tick handler ends the wait in
                ' the same way as in ReadWriteData.
                Tmr_Rxd.Interval = 3000
                Tmr_Rxd.Enabled = True

                If USB_Com = True Then 'USB通讯
                    Do Until Tmr_Rxd_Flag = True
                        If USB_HID.ReadReport1(ComData) = True Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False

                Else

                    Do Until Tmr_Rxd_Flag = True
                        If COM.BytesToRead = ByteNum Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False

                    COM.Read(ComData, 0, ByteNum)
                    COM.DiscardInBuffer()
                End If

                If isEncrypted = True Then
                    ByteNum = FrameLen
                    ComData = NativeMethods.decode(ComData, ByteNum)
                End If

                CRCH = &HFF
                CRCL = &HFF

                For i = 0 To ByteNum - 3
                    Calc_CRC(ComData(i))
                Next
                FinalAddr = 0
                If ComData(ByteNum - 2) = CRCL And ComData(ByteNum - 1) = CRCH Then 'CRC正确
                    If ComCmd.RConfig Or ComCmd.RModeConfig Then
                        ReDim Preserve InData(11456)
                        FinalAddr = SelectAddr(StartAddr)

                    Else
                        ReDim Preserve InData(397)
                        FinalAddr = 0

                    End If

                    For i = 0 To nowByteNum - 1 Step 2
                        InData(FinalAddr + (i \ 2) + MDAddr) = ComData(i + DataStart)

                        InData(FinalAddr + (i \ 2) + MDAddr) = (InData(FinalAddr + (i \ 2) + MDAddr) << 8) +
                                                               ComData(i + DataStart + 1)

                    Next

                    RevDataFinished = True


                End If
                If RevDataFinished = False Then
                    ComErr -= 1
                    If ComErr > 0 Then GoTo SendCommand1
                End If
                Exit Do
SendCommand1:
            Loop
            If DataLeng <= MaxData Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then
                Exit Do
            Else
                MDAddr += MaxData
                DataLeng -= MaxData
                ByteNum = 0
            End If

        Loop

EndSub:
        If RevDataFinished = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False
        Return RevDataFinished


    End Function

    ''' <summary>
    ''' Sends USB-only transfers that carry a 32-bit address. Function 9 sends one request per piece
    ''' with a register count. Function 10 sends data bytes taken from the hex string HexData. Each
    ''' piece waits up to one second for a reply, but its contents and CRC are not examined, and the
    ''' function returns True once every piece has been sent.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64,
                                  ByVal DataLeng As Integer, Optional ByVal HexData As String = "0") As Boolean
        '第一步 只能读取 执行正常通讯，获取中文享套及字库时
        '第二部 读取字库时

        'function num 9 读核心板写字库函数
        'function num 10 向核心板写下载文件

        Dim SendData(0), ComData() As Byte
        Dim FinalAddr As UInt16 = 0
        Dim SensorData As UInt16 = 0
        Dim nowByteNum As String
        Dim RevByteNum As UInt16
        Dim MaxData As UInt16
        Dim WriteChinese As Boolean
        Dim NoWriteFile As Boolean
        Dim ChineseLeng As Integer
        Dim ComStr As String
        Dim RWAddr As UInt16
        Dim ComErr As Byte = 3
        Dim DataStart As Byte = 3
        Dim MDAddr As UInt16 = 0
        Dim OverDataLeng As UInt16
        Dim DataLeng2 As Integer
        Dim i As UInt16

        ' DataLeng2 keeps the original length for the progress calculation, while DataLeng is
        ' counted down per piece.
        DataLeng2 = DataLeng

        ' Serial mode returns the default False at once.
        If USB_Com <> True Then
            Exit Function
        End If

        On Error GoTo EndSub2
        Com_Hold = True

        Do
            ' During a picture write the progress bar creeps up by one per piece and wraps back to
            ' 2 after 97.
            If ComCmd.WritePicture = True Then
                If FrmMain.ToolStripProgressBar1.Value < 97 Then
                    FrmMain.ToolStripProgressBar1.Value = FrmMain.ToolStripProgressBar1.Value + 1
                Else
                    FrmMain.ToolStripProgressBar1.Value = 2
                End If
            End If
            If YzCode = &HFF Then YzCode = 0
            YzCode += 1
            Addr = YzCode

            ' Pieces are at most 104 units long. For function 10 the unit is one hex character, so
            ' one piece carries 52 bytes.
            MaxData = 104

            If DataLeng > MaxData Then
                RWAddr = MaxData
            Else
                RWAddr = DataLeng

            End If
            ReadWriteZiKu = False

            If Com_Err = True Then GoTo EndSub2
            ' The function-9 frame is address, function, the 4-byte StartAddr (high byte first), a
            ' 2-byte count and the CRC, 10 bytes in all. StartAddr doesn't advance with MDAddr in
            ' this branch.
            If FunNum = 9 Then
                ReDim SendData(9)
                SendData(0) = Addr
                SendData(1) = FunNum


                SendData(2) = (StartAddr) >> 24 'nowAddr
                SendData(3) = ((StartAddr) >> 16) And 255         '读模块中文启始读地址
                SendData(4) = ((StartAddr) >> 8) And 255
                SendData(5) = (StartAddr) And 255

                SendData(6) = RWAddr >> 8 'UInt16
                SendData(7) = RWAddr And 255
                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To 7
                    Calc_CRC(SendData(i))
                Next

                SendData(8) = CRCL
                SendData(9) = CRCH
            ElseIf FunNum = 10 Then
                ReDim SendData(7 + RWAddr / 2 + 1)
                SendData(0) = Addr
                SendData(1) = FunNum
                '创建写命令帧

                SendData(2) = (StartAddr + MDAddr / 2) >> 24 'nowAddr
                SendData(3) = ((StartAddr + MDAddr / 2) >> 16) And 255 '读模块中文启始读地址
                SendData(4) = ((StartAddr + MDAddr / 2) >> 8) And 255
                SendData(5) = (StartAddr + MDAddr / 2) And 255

                ' Byte 6 holds the number of data bytes, so a 104-character piece sends 52.
                SendData(6) = RWAddr / 2 'UInt16

                If RWAddr = 0 Then
                    SendData(7) = CByte("&h" + HexData.Substring(2 * MDAddr, 2))
                ElseIf RWAddr / 2 >= 1 Then
                    ' Data byte i of the piece is parsed from the two hex characters at position
                    ' MDAddr + 2*i in HexData. DataLeng should therefore be even, because / is
                    ' floating division here and an odd RWAddr would be rounded wherever it is
                    ' used as an index.
                    For i = 0 To (RWAddr / 2) - 1
                        SendData(7 + i) = CByte("&h" + HexData.Substring(2 * i + MDAddr, 2))
                    Next

                End If

                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers the header and all data bytes. It goes in right after them, low
                ' byte first.
                For i = 0 To 6 + RWAddr / 2
                    Calc_CRC(SendData(i))

                Next

                SendData(7 + RWAddr / 2) = CRCL
                SendData(8 + RWAddr / 2) = CRCH
            End If

            If isEncrypted = True Then
                SendData = NativeMethods.encode(SendData)
            End If

            If USB_Com = True Then

                If USB_HID.WriteReport(SendData) = 0 Then
                    GoTo EndSub2
                End If
            Else

            End If

            ' Expected reply size: 7 + RWAddr + 1 bytes for function 10 and 9 for function 9. When
            ' encryption is on it is rounded up to 16-byte blocks, as in ReadWriteData.
            If FunNum = 10 Then
                RevByteNum = 7 + RWAddr + 1
            Else
                RevByteNum = 9
            End If
            nowByteNum = RevByteNum
            If isEncrypted = True Then
                If RevByteNum Mod 16 = 0 Then
                    RevByteNum = (RevByteNum \ 16) * 16
                Else
                    RevByteNum = (RevByteNum \ 16 + 1) * 16
                End If
            End If
            ReDim ComData(RevByteNum)

            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True

            ' The wait ends on the first report read or at the one-second timeout. In either case
            ' the loop moves on to the next piece.
            Do Until Tmr_Rxd_Flag = True
                If USB_HID.ReadReport(ComData) = True Then
                    Exit Do
                End If
                If Tmr_Rxd_Flag = True Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False

            ' During a font write the bar runs from 30 toward 100 by pieces done. For DataLeng2 =
            ' 1040 there are 10 pieces: the first shows 30, and the second (DataLeng 936) shows 30
            ' + 1*70/10 = 37.
            If NowWriteZK = True AndAlso DataLeng2 \ MaxData > 0 Then
                FrmMain.ToolStripProgressBar1.Value = 30 + (DataLeng2 \ MaxData - DataLeng \
                                                          MaxData) * 70 / (DataLeng2 \ MaxData)
            End If

            ' MDAddr advances by the full piece size while more than one piece remains. The last
            ' piece carries whatever is left.
            If DataLeng > MaxData Then
                MDAddr += MaxData
                DataLeng -= MaxData
            Else
                Exit Do
            End If

        Loop

        ' True is set only after the loop ends normally. Jumps to EndSub2 from an error, a set
        ' Com_Err or a failed WriteReport leave the function result False.
        ReadWriteZiKu = True

EndSub2:

        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False
        NowWriteZK = False
    End Function

    ''' <summary>
    ''' Shared reply-timeout timer. Callers set Tmr_Rxd_Flag to False, set the Interval, enable the
    ''' timer and poll the flag.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Windows.Forms.Timer

    ''' <summary>
    ''' On timeout, sets the flag the wait loops check and stops the timer so it fires only once per
    ''' wait.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Adds one byte to the running Modbus CRC-16 held in CRCH and CRCL (start &amp;HFFFF,
    ''' reflected polynomial &amp;HA001). The caller must reset both bytes to &amp;HFF before the
    ''' first byte of a frame.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)


        Dim i As Integer

        CRCL = CRCL Xor Va '把新数据异或到CRC的低字节
        For i = 0 To 7
            ' When the bit shifted out is 1, the shifted value is XORed with &HA001, split here
            ' into &HA0 for the high byte and &H01 for the low byte.
            If CRCL And &H1 Then
                ShiftR(CRCH, CRCL) '把CRC中的数据右移一位
                'CRC和十六进制A001异或，结果放入CRC中

                CRCH = CRCH Xor &HA0 '数据异或
                CRCL = CRCL Xor &H1

            Else
                ShiftR(CRCH, CRCL) '把CRC中的数据右移一位
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value held in VH and VL right by one, moving bit 0 of VH into bit 7 of VL.
    ''' Example: VH=&amp;H01, VL=&amp;H00 becomes VH=&amp;H00, VL=&amp;H80.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)

        VL = VL \ 2
        If VH And &H1 Then
            VL = VL Or &H80
        End If
        VH = VH \ 2

    End Sub

    ''' <summary>
    ''' Chooses the text for a message key from info_Text_C when InitValue(1) is 0, and from
    ''' info_Text_E for any other value.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
        If InitValue(1) = 0 Then
            Info = info_Text_C(inftxt)
        Else
            Info = info_Text_E(inftxt)
        End If

    End Function

    ''' <summary>
    ''' Replaces the 4-bit field that starts at bit c of a with b. Because + binds tighter than
    ''' &lt;&lt;, the field is cleared, b is added, and the result is shifted back. The bits below c
    ''' are then added back through a Mod 2^c. Example: a=&amp;H1234, b=5, c=4 gives &amp;H120 + 5 =
    ''' &amp;H125, shifted to &amp;H1250, plus 4, for &amp;H1254.
    ''' </summary>
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        Dim m As UInt16 = &HF
        m = Not m

        ValueSet = (((a >> (c And &HF)) And m) + b << (c And &HF)) + a Mod (2 ^ c)

    End Function

    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Sets bit b (taken mod 16) of a when Checked is True and clears it otherwise. Example:
        ' a=&H00F0, b=4, unchecked gives &H00E0.
        BitSet = IIf(Checked, a Or 1 << (b And &HF), a And Not (1 << (b And &HF)))
    End Function
    ''' <summary>
    ''' Shows a closed-switch or open-switch image depending on bit bit1 of Bit.
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If

    End Sub


    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)

        ' Lights the red lamp image when the numbered bit of the BitData table is set. The
        ' numbering is described at BitState.
        If BitState(Bit) = True Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If

    End Sub

    ''' <summary>
    ''' Looks up bit number D in the word array BitData, where each word holds 16 bits and the first
    ''' eight are in the high byte. So D mod 16 below 8 reads word bit (D mod 16)+8, and the rest
    ''' read bit (D mod 16)-8. Example: D=3 reads bit 11 of BitData(0), and D=20 reads bit 12 of
    ''' BitData(1).
    ''' </summary>
    Public Function BitState(ByVal D As UInt16) As Boolean

        If D Mod 16 < 8 Then
            BitState = IIf(((BitData(D \ 16) >> ((D Mod 16) + 8 And &HF)) And 1) = 1, True, False)
        Else
            BitState = IIf(((BitData(D \ 16) >> ((D Mod 16) - 8 And &HF)) And 1) = 1, True, False)
        End If

    End Function

    ''' <summary>
    ''' Shows a lit or unlit lamp in the colour Color selects (1 green, 2 yellow, anything else
    ''' red), depending on bit bit1 of Bit.
    ''' </summary>
    Public Sub LedDisplayN_3c(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, ByVal Color As UInt16)

        If BitDataN(Bit, bit1) = True Then
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Light
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Light

            Else
                Pbox.Image = My.Resources.Red_Light

            End If
        Else
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Ulight

            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Ulight

            Else
                Pbox.Image = My.Resources.Red_Ulight

            End If
        End If

    End Sub

    Public Sub LedDisplayN_Red(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Red_Light

        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If

    End Sub

    Public Sub LedDisplayN_Yellow(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Yellow_Light

        Else
            Pbox.Image = My.Resources.Yellow_Ulight

        End If

    End Sub

    Public Sub LedDisplayN_Green(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Green_Light

        Else
            Pbox.Image = My.Resources.Green_Ulight

        End If

    End Sub

    ''' <summary>
    ''' The Button overload sets BackgroundImage. The PictureBox overload below sets Image with the
    ''' same pair of images.
    ''' </summary>
    Public Sub LedDisplayN_Green_L(ByRef Pbox As Button, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) = True Then
            Pbox.BackgroundImage = My.Resources.LED_Light_G

        Else
            Pbox.BackgroundImage = My.Resources.LED_Ulight_G

        End If

    End Sub

    Public Sub LedDisplayN_Green_L(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.LED_Light_G

        Else
            Pbox.Image = My.Resources.LED_Ulight_G

        End If

    End Sub


    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean

        ' True when bit d1 (taken mod 16) of D is 1. Example: D=&H0008, d1=3 gives True.
        BitDataN = IIf(((D >> (d1 And &HF)) And 1) = 1, True, False)

    End Function

    ''' <summary>
    ''' Turns an event type and item number into an index for GetActionName. Type 1 adds 16 and type
    ''' 2 adds 208. Types 5, 6 and 8 to 11 use Num1 as it is, and any other type gives a single
    ''' space.
    ''' </summary>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As UInt16) As String
        Dim TmpStr As String = ""

        Select Case num
            Case 1 '逻辑输入
                Return GetActionName(16 + Num1)
            Case 2    '出发及消除事件
                Return GetActionName(208 + Num1)
            Case 5 '断路器状态改变
                Return GetActionName(Num1)
            Case 6 '报警
                Return GetActionName(Num1)
            Case 8 '正常运行时长
                Return GetActionName(Num1)
            Case 9 '发电机组状态
                Return GetActionName(Num1)
            Case 10 '机组控制状态
                Return GetActionName(Num1)
            Case 11 '热备用状态
                Return GetActionName(Num1)
            Case Else
                Return " "
        End Select

    End Function

    Public Function EventLogNameAIN82(ByVal num As Byte, ByVal Num1 As UInt16) As String
        Dim TmpStr As String = ""

        ' Every item in this table is offset by 1344, whatever num is.
        TmpStr = GetActionName(1344 + Num1)
        Return TmpStr


    End Function

    Public Sub ReadWords()
        Dim StrNum As UInt16
        Dim CharNum As UInt16

        Dim GetStr As String = ""
        Dim i As Int16
        Dim StrWordFileID As Short = 0
        Dim StrWordInforID As Short = 0
        Dim ReadFg As Boolean = False
        Dim ReadStr(12) As String


        ' StrWord is the character table shared by Get_Str_Name, Set_Str_Name and Str_sd. A
        ' character's code is its zero-based position in this string, so inserting, removing or
        ' reordering characters changes how every stored name decodes.
        StrWord =
            "发电机组状态源开关主供备远控模式本地越延时停程不带载待预热燃油输出起动间隔安全怠速高暖准正常运行散得等稳失败负合闸分断转可编传感器池压充累计次数温度力进气口排涡轮冷却液位消耗保留报警记录无历史其他块日期入于软件版硬布跳告紧急超欠信号丢低过通路线指示返回清除恢复厂默认值标密码参配置设定址语言选择令监视波特率使能检测类型齿额成滑周扩展有效按键段修阻流校年月秒遥旁翻左右确页音目最新功条马达离后联阈作切换调方上限下中心点范围反向水加泵润事曲量第个用列表闭始一直从帯项未户自义静升降禁止灯试面板端辅助应答手垂快风门制响继公共百叶窗车完毕二脉冲故障名称滤前海淡空增轴承相子绕简体中当文英普循环据颜色红绿黄异到盘连锁比工泄漏箱馈在雾浓偶采集缸金属颗粒探扫喷减阀飞差大扭矩境赖内外倒缺逆序频交三四两单互变满总因平均请初级允许露剂送含火防罩护柜塞轨震振维启励磁声着仪浮施放舱烟挡打错皮裂验尾刹驾歧管闪烁踏活废例凸瓶驱执膨胀样非撬灾释同步焰改登退需字母符积激显雨"

        Try

        Catch ex As Exception

            MsgBox(Info(ParaSet.info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(StrWordFileID)

        End Try

    End Sub


    ''' <summary>
    ''' Takes byte Num from the IndataConfig words that start at InDataStart. Two bytes are packed
    ''' per word, and the even Num is the high byte. Example: Num=3 gives the low byte of word
    ''' InDataStart+1.
    ''' </summary>
    Public Function ByteDataN(ByVal InDataStart As Mod_Enum.EVRILIN_Config_Sensor, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            ByteDataN = IndataConfig(InDataStart + Num \ 2) >> 8

        Else
            Return IndataConfig(InDataStart + Num \ 2) And 255
        End If
    End Function

    ''' <summary>
    ''' Returns the output-function name for data from the table chosen by model name (InitValue(0))
    ''' and language (InitValue(1)). The first 4 characters of the entry are dropped.
    ''' </summary>
    Public Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
            If InitValue(1) = 0 Then
                Return Output_EVRILINA_C(data).Substring(4)
            Else
                Return Output_EVRILINA_E(data).Substring(4)
            End If


        Else
            If InitValue(1) = 0 Then
                Return Output_C(data).Substring(4)
            Else
                Return Output_E(data).Substring(4)
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the input-function name for data from the table chosen by model name and language,
    ''' with the first 3 characters dropped.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Try
            If InitValue(0) = "EVRILINA" Then
                If InitValue(1) = 0 Then
                    Return Input_EVRILINA_C(data).Substring(3)
                Else
                    Return Input_EVRILINA_E(data).Substring(3)
                End If


            ElseIf InitValue(0) = "EVRILINS" Then
                If InitValue(1) = 0 Then
                    Return Input_EVRILINS_C(data).Substring(3)
                Else
                    Return Input_EVRILINS_E(data).Substring(3)
                End If
            Else
                If InitValue(1) = 0 Then
                    Return Input_C(data).Substring(3)
                Else
                    Return Input_E(data).Substring(3)
                End If
            End If

        Catch ex As Exception
            ' Any lookup error, such as data past the end of the table, falls back to entry 0 of
            ' the generic input table.
            If InitValue(1) = 0 Then
                Return Input_C(0).Substring(3)
            Else
                Return Input_E(0).Substring(3)
            End If

        End Try
    End Function

    ''' <summary>
    ''' Formats Sec*multiple as days, hours, minutes and seconds, dropping zero parts only below one
    ''' day. Examples: 45 gives "45s", 120 gives "2min ", 3725 gives "1h 2min 5s", 3605 gives "1h
    ''' 5s", and 90061 gives "1d 1h 1min 1s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        Dim JD As Decimal
        JD = multiple * Sec
        If JD < 60 Then
            ' Below one minute the value is shown as it is, so a multiple of 0.1 with Sec=5 gives
            ' "0.5s".
            DisTime = JD & "s"
        ElseIf JD < (60 * 60) Then
            If JD Mod 60 = 0 Then
                DisTime = Convert.ToInt64(Int(JD)) \ 60 & "min "
            Else
                DisTime = Convert.ToInt64(Int(JD)) \ 60 & "min " & JD Mod 60 & "s"

            End If

        ElseIf JD < (24 * 60 * 60) Then
            ' In the hour range the minute part is computed from the remainder after whole hours.
            ' When it is zero, only hours and any seconds are shown.
            If Convert.ToInt64(Int(JD Mod (60 * 60))) \ 60 = 0 Then
                If ((JD Mod (60 * 60)) Mod 60) = 0 Then
                    DisTime = Convert.ToInt64(Int(JD)) \ (60 * 60) & "h "
                Else
                    DisTime = Convert.ToInt64(Int(JD)) \ (60 * 60) & "h " & ((JD Mod (60 * 60)) Mod 60) & "s"
                End If
            Else
                If ((JD Mod (60 * 60)) Mod 60) = 0 Then
                    DisTime = Convert.ToInt64(Int(JD)) \ (60 * 60) & "h " & Convert.ToInt64(Int(JD Mod (60 * 60))) \ 60 & "min "

                Else
                    DisTime = Convert.ToInt64(Int(JD)) \ (60 * 60) & "h " & Convert.ToInt64(Int(JD Mod (60 * 60))) \ 60 & "min " & JD Mod (60 * 60) Mod 60 & "s"

                End If
            End If


        Else

            ' From one day up, every unit is printed even when it is zero. For example 86400 gives
            ' "1d 0h 0min 0s".
            DisTime = Convert.ToInt64(Int(JD)) \ (24 * 60 * 60) & "d " & Convert.ToInt64(Int(JD Mod (24 * 60 * 60))) \ (60 * 60) & "h " & Convert.ToInt64(Int(JD Mod (24 * 60 * 60) Mod (60 * 60))) \ 60 & "min " & JD Mod (24 * 60 * 60) Mod (60 * 60) Mod 60 & "s"

        End If
    End Function

    ''' <summary>
    ''' Applies the language to the given form, to the two fixed forms Frm_Out_Delay_User and
    ''' Print_label, and to every MDI child of frm. Any exception is passed on to the caller.
    ''' </summary>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As System.Windows.Forms.Form)
        Dim r As Form
        Try
            LanguageHelper.SetLanguage(languageName, frm)
            LanguageHelper.SetLanguage(languageName, Frm_Out_Delay_User)
            LanguageHelper.SetLanguage(languageName, Print_label)
            For Each r In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, r)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads the persisted settings into InitValue slots 0 to 6: model name, language, port, baud
    ''' rate and three stored codes. The language slot is loaded only if it is still empty, so a
    ''' language chosen in this session is kept.
    ''' </summary>
    Public Sub ReadInitValue()
        Try
            InitValue(0) = My.Settings.ModName
            If InitValue(1) Is Nothing Then InitValue(1) = My.Settings.Languange
            InitValue(2) = My.Settings.COM
            InitValue(3) = My.Settings.Bit
            InitValue(4) = My.Settings.Technician1
            InitValue(5) = My.Settings.Technician2
            InitValue(6) = My.Settings.Engineer

            ' An empty port defaults to "USB" and an empty baud rate to "9600". OpenCom depends on
            ' InitValue(2) holding one of those port names.
            If InitValue(2) = "" Then InitValue(2) = "USB"
            If InitValue(3) = "" Then InitValue(3) = "9600"
        Catch ex As Exception
            ' If reading the settings throws, every slot is reset to the built-in defaults.
            InitValue(0) = "EVRILIN"
            InitValue(1) = "0"
            InitValue(2) = "USB"
            InitValue(3) = "9600"

            InitValue(4) = "0"
            InitValue(5) = "0"
            InitValue(6) = "0"

        Finally
        End Try

        ' Empty strings replace missing entries, so later comparisons against OperatePW don't meet
        ' Nothing.
        If OperatePW(0, 0) Is Nothing Then OperatePW(0, 0) = ""
        If OperatePW(0, 1) Is Nothing Then OperatePW(0, 1) = ""
        If OperatePW(1, 0) Is Nothing Then OperatePW(1, 0) = ""

    End Sub

    ''' <summary>
    ''' Writes InitValue slots 0 to 6 back to the application settings and saves them. This is the
    ''' inverse of ReadInitValue.
    ''' </summary>
    Public Sub SaveConfig()
        My.Settings.ModName = InitValue(0)

        My.Settings.Languange = InitValue(1)
        My.Settings.COM = InitValue(2)
        My.Settings.Bit = InitValue(3)
        My.Settings.Technician1 = InitValue(4)
        My.Settings.Technician2 = InitValue(5)
        My.Settings.Engineer = InitValue(6)
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Decodes a name stored as 10 words (20 byte slots). Config_flag selects the store: words at
    ''' 5437 + 10*str_Num in InitConfig (0), ModConfig (1) or IndataConfig (any other value), or
    ''' bytes in PLC_Function_Data (10, 30 per entry starting at byte 10) or PLC_Function_EnStr (13,
    ''' 20 per entry). A byte below 250 is a character code. A byte of 250 or more is a prefix:
    ''' (prefix-250)*256 plus the next byte is a zero-based index into StrWord. The result is
    ''' trimmed.
    ''' </summary>
    Public Function Get_Str_Name(ByVal str_Num As Integer, Optional ByVal Config_flag As Byte = 0) As String
        Dim i As UInt16 = 0
        Dim TmpStr As String
        Dim CharNum As UInt16
        Dim BeFore As UInt16 = 0
        Dim WordNum As UInt16 = 0
        Dim TNum As UInt16 = 0
        Dim tmpdata As UInt16

        TmpStr = ""
        For i = 0 To 9
            Select Case Config_flag
                Case 0
                    tmpdata = InitConfig(5437 + 10 * str_Num + i)
                Case 1
                    tmpdata = ModConfig(5437 + 10 * str_Num + i)
                Case 10
                    tmpdata = Cuint16(PLC_Function_Data(30 * str_Num + 10 + i * 2 + 1)) * 256 +
                              PLC_Function_Data(30 * str_Num + 10 + i * 2)

                Case 13
                    tmpdata = Cuint16(PLC_Function_EnStr(20 * str_Num + i * 2 + 1)) * 256 +
                              PLC_Function_EnStr(20 * str_Num + i * 2)
                Case Else
                    tmpdata = IndataConfig(5437 + 10 * str_Num + i)
            End Select

            ' The low byte of the stored word is the first character. WordNum swaps the bytes so
            ' the high byte is handled first. For byte arrays, the even index is the first
            ' character.
            WordNum = ((tmpdata And 255) * 256) + (tmpdata >> 8)

            If BeFore = 0 Then
                ' A word whose first byte is a prefix holds a whole table character. For example,
                ' WordNum &HFA07 gives index 7, that is Mid(StrWord, 8, 1).
                If WordNum >= 64000 Then
                    tmpdata = ((WordNum >> 8) - 250) * 256 + (WordNum And 255)

                    TmpStr &= Mid(StrWord, tmpdata + 1, 1)
                Else

                    TmpStr &= ChrW(WordNum >> 8)
                    ' A prefix in the second byte can't be finished inside this word, so BeFore
                    ' carries it into the next word.
                    If (WordNum And 255) >= 250 Then
                        BeFore = WordNum And 255
                    Else
                        TmpStr &= ChrW(WordNum And 255)
                        BeFore = 0
                    End If
                End If
            Else
                ' The carried prefix joins the next word's first byte. For example, &H41FA
                ' followed by &H0542 gives "A", then StrWord index 5, then "B".
                tmpdata = ((BeFore - 250) * 256) + (WordNum >> 8)
                TmpStr &= Mid(StrWord, tmpdata + 1, 1)
                If (WordNum And 255) >= 250 Then
                    BeFore = WordNum And 255
                Else
                    TmpStr &= ChrW(WordNum And 255)
                    BeFore = 0

                End If

            End If
        Next

        Return Trim(TmpStr)

    End Function

    ''' <summary>
    ''' Same decoding as the other overload, but str_Num is the absolute word index and not a name
    ''' number. ModConfig words (flag 1) are used without swapping, so their high byte is the first
    ''' character. Flag 2 reads IndataConfig, and flag 0 or any other value reads InitConfig.
    ''' </summary>
    Public Function Get_Str_Name(ByVal str_Num As Integer, ByVal Config_flag As Byte, ByVal is9000A As Boolean) As String
        Dim i As UInt16 = 0
        Dim TmpStr As String
        Dim CharNum As UInt16
        Dim BeFore As UInt16 = 0
        Dim WordNum As UInt16 = 0
        Dim TNum As UInt16 = 0
        Dim tmpdata As UInt16

        TmpStr = ""
        For i = 0 To 9
            Select Case Config_flag
                Case 0
                    tmpdata = InitConfig(str_Num + i)
                    WordNum = ((tmpdata And 255) * 256) + (tmpdata >> 8)

                Case 1
                    tmpdata = ModConfig(str_Num + i)
                    WordNum = tmpdata
                Case 10
                    tmpdata = Cuint16(PLC_Function_Data(30 * str_Num + 10 + i * 2 + 1)) * 256 +
                              PLC_Function_Data(30 * str_Num + 10 + i * 2)
                    WordNum = ((tmpdata And 255) * 256) + (tmpdata >> 8)
                Case 13
                    tmpdata = Cuint16(PLC_Function_EnStr(20 * str_Num + i * 2 + 1)) * 256 +
                             PLC_Function_EnStr(20 * str_Num + i * 2)
                    WordNum = ((tmpdata And 255) * 256) + (tmpdata >> 8)

                Case 2
                    tmpdata = IndataConfig(str_Num + i)
                    WordNum = ((tmpdata And 255) * 256) + (tmpdata >> 8)
                Case Else
                    tmpdata = InitConfig(str_Num + i)
                    WordNum = ((tmpdata And 255) * 256) + (tmpdata >> 8)
            End Select


            If BeFore = 0 Then
                If WordNum >= 64000 Then
                    tmpdata = ((WordNum >> 8) - 250) * 256 + (WordNum And 255)

                    TmpStr &= Mid(StrWord, tmpdata + 1, 1)
                Else

                    TmpStr &= ChrW(WordNum >> 8)
                    If (WordNum And 255) >= 250 Then
                        BeFore = WordNum And 255
                    Else
                        TmpStr &= ChrW(WordNum And 255)
                        BeFore = 0
                    End If
                End If
            Else
                tmpdata = ((BeFore - 250) * 256) + (WordNum >> 8)

                TmpStr &= Mid(StrWord, tmpdata + 1, 1)
                If (WordNum And 255) >= 250 Then
                    BeFore = WordNum And 255
                Else
                    TmpStr &= ChrW(WordNum And 255)
                    BeFore = 0

                End If

            End If
        Next

        Return Trim(TmpStr)

    End Function

    ''' <summary>
    ''' Encodes a name into the 10-word (20-byte) slots that Get_Str_Name reads. ASCII characters
    ''' take one byte. A character found in StrWord takes two bytes: prefix 250 + index\256, then
    ''' index mod 256. A non-ASCII character missing from StrWord becomes two spaces. Bytes are
    ''' queued in ChinessNum1 to ChinessNum3 and written two per word with the first byte low.
    ''' Anything past 20 bytes is dropped, and unused words are padded with spaces.
    ''' </summary>
    Public Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, Optional ByVal Indata_fig As Byte = 0)
        Dim Byte1 As UInt16
        Dim Byte2 As UInt16
        Dim tmpInName1 As String = ""
        Dim i As UInt16
        ' &H1FF marks an empty queue slot. It can't be a byte value, so it is unambiguous.
        Dim ChinessNum1 As UInt16 = &H1FF
        Dim ChinessNum2 As UInt16 = &H1FF
        Dim ChinessNum3 As UInt16 = &H1FF
        Dim OutStr(9) As String
        Dim ReStr As String

        Dim wordNum As UInt16 = 0
        If Len(str) > 0 Then

            str = Trim(str)

            For Byte1 = 1 To Len(str)

                tmpInName1 = Mid(str, Byte1, 1)

                If AscW(tmpInName1) >= 128 Or AscW(tmpInName1) < 0 Then
                    ' InStr with CompareMethod.Text returns the 1-based position or 0. The
                    ' subtraction below makes the index zero-based to match Get_Str_Name's
                    ' Mid(StrWord, index + 1).
                    ChinessNum2 = InStr(StrWord, tmpInName1, CompareMethod.Text)
                    If ChinessNum2 = 0 Then
                        ChinessNum2 = 32
                        ChinessNum3 = 32
                    Else
                        ChinessNum2 -= 1
                        ChinessNum3 = ChinessNum2 And 255
                        ChinessNum2 = (ChinessNum2 >> 8) + 250
                    End If
                Else
                    ' An ASCII character is a single byte, so the third slot stays empty.
                    ChinessNum2 = AscW(tmpInName1)
                    ChinessNum3 = &H1FF
                End If

                ' When no byte is pending, the new bytes move up one slot so that ChinessNum1
                ' always holds the oldest byte.
                If ChinessNum1 = &H1FF Then
                    ChinessNum1 = ChinessNum2
                    ChinessNum2 = ChinessNum3
                    ChinessNum3 = &H1FF

                End If

                ' Two bytes are ready, so one word is written. Example "AB": "A" waits in
                ' ChinessNum1, then "B" completes the word (66<<8)+65 = &H4241, which Get_Str_Name
                ' reads back as "AB".
                If ChinessNum2 <> &H1FF Then

                    ' In the tenth word a prefix can't be followed by its second byte, so it
                    ' becomes a space.
                    If wordNum = 9 Then
                        If ChinessNum2 >= 250 Then ChinessNum2 = 32
                    End If
                    Select Case Indata_fig
                        Case 0
                            InitConfig(5437 + str_Num * 10 + wordNum) = (ChinessNum2 << 8) + ChinessNum1
                        Case 1
                            ModConfig(5437 + str_Num * 10 + wordNum) = (ChinessNum2 << 8) + ChinessNum1
                        Case 10
                            PLC_Function_Data(30 * str_Num + 10 + wordNum * 2) = ChinessNum1
                            PLC_Function_Data(30 * str_Num + 10 + wordNum * 2 + 1) = ChinessNum2

                        Case 13
                            PLC_Function_EnStr(20 * str_Num + wordNum * 2) = ChinessNum1
                            PLC_Function_EnStr(20 * str_Num + wordNum * 2 + 1) = ChinessNum2
                        Case Else
                            IndataConfig(5437 + str_Num * 10 + wordNum) = (ChinessNum2 << 8) + ChinessNum1
                    End Select

                    ' Once the tenth word is written, the remaining characters are dropped.
                    If wordNum >= 9 Then Exit Sub

                    ' The second byte of a table character that didn't fit moves to the front of
                    ' the queue and becomes the low byte of the next word.
                    ChinessNum1 = ChinessNum3
                    ChinessNum2 = &H1FF
                    ChinessNum3 = &H1FF
                    wordNum += 1

                End If

            Next

            ' Padding: the first padding word takes any byte still queued and pairs it with a
            ' space, and each later word is &H2020. For example "A" plus table index 5 is stored
            ' as &HFA41, then &H2005, then eight &H2020 words.
            If ChinessNum1 = &H1FF Then ChinessNum1 = 32
            ChinessNum2 = 32
            ChinessNum3 = 32
            For i = wordNum To 9


                Select Case Indata_fig
                    Case 0
                        InitConfig(5437 + str_Num * 10 + i) = (ChinessNum2 << 8) + ChinessNum1
                    Case 1
                        ModConfig(5437 + str_Num * 10 + i) = (ChinessNum2 << 8) + ChinessNum1
                    Case 10
                        PLC_Function_Data(30 * str_Num + 10 + i * 2) = ChinessNum1
                        PLC_Function_Data(30 * str_Num + 10 + i * 2 + 1) = ChinessNum2
                    Case 13
                        PLC_Function_EnStr(20 * str_Num + i * 2) = ChinessNum1
                        PLC_Function_EnStr(20 * str_Num + i * 2 + 1) = ChinessNum2

                    Case Else
                        IndataConfig(5437 + str_Num * 10 + i) = (ChinessNum2 << 8) + ChinessNum1
                End Select
                ChinessNum1 = 32
            Next
        Else
            ' An empty name is stored as 10 words of two spaces each.
            For i = 0 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(5437 + str_Num * 10 + i) = 32 * 256 + 32
                    Case 1
                        ModConfig(5437 + str_Num * 10 + i) = 32 * 256 + 32
                    Case 10
                        PLC_Function_Data(30 * str_Num + 10 + i * 2) = &H20
                        PLC_Function_Data(30 * str_Num + 10 + i * 2 + 1) = &H20
                    Case 13
                        PLC_Function_EnStr(20 * str_Num + i * 2) = &H20
                        PLC_Function_EnStr(20 * str_Num + i * 2 + 1) = &H20
                    Case Else
                        IndataConfig(5437 + str_Num * 10 + i) = 32 * 256 + 32
                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same encoding as the other Set_Str_Name overload, except that the word stores use str_Num as
    ''' the absolute start index rather than 5437 + 10*str_Num. The byte-array stores (10 and 13)
    ''' keep their per-entry layout.
    ''' </summary>
    Public Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, ByVal Indata_fig As Byte, ByVal is9000A As Boolean)
        Dim Byte1 As UInt16
        Dim Byte2 As UInt16
        Dim tmpInName1 As String = ""
        Dim i As UInt16
        Dim ChinessNum1 As UInt16 = &H1FF
        Dim ChinessNum2 As UInt16 = &H1FF
        Dim ChinessNum3 As UInt16 = &H1FF
        Dim OutStr(9) As String
        Dim ReStr As String

        Dim wordNum As UInt16 = 0
        If Len(str) > 0 Then

            str = Trim(str)

            For Byte1 = 1 To Len(str)

                tmpInName1 = Mid(str, Byte1, 1)

                If AscW(tmpInName1) >= 128 Or AscW(tmpInName1) < 0 Then
                    ChinessNum2 = InStr(StrWord, tmpInName1, CompareMethod.Text)
                    If ChinessNum2 = 0 Then
                        ChinessNum2 = 32
                        ChinessNum3 = 32
                    Else
                        ChinessNum2 -= 1
                        ChinessNum3 = ChinessNum2 And 255
                        ChinessNum2 = (ChinessNum2 >> 8) + 250
                    End If
                Else
                    ChinessNum2 = AscW(tmpInName1)
                    ChinessNum3 = &H1FF
                End If

                If ChinessNum1 = &H1FF Then
                    ChinessNum1 = ChinessNum2
                    ChinessNum2 = ChinessNum3
                    ChinessNum3 = &H1FF

                End If

                If ChinessNum2 <> &H1FF Then

                    If wordNum = 9 Then
                        If ChinessNum2 >= 250 Then ChinessNum2 = 32
                    End If
                    Select Case Indata_fig
                        Case 0
                            InitConfig(str_Num + wordNum) = (ChinessNum2 << 8) + ChinessNum1
                        Case 1
                            ModConfig(str_Num + wordNum) = (ChinessNum2 << 8) + ChinessNum1
                        Case 10
                            PLC_Function_Data(30 * str_Num + 10 + wordNum * 2) = ChinessNum1
                            PLC_Function_Data(30 * str_Num + 10 + wordNum * 2 + 1) = ChinessNum2

                        Case 13
                            PLC_Function_EnStr(20 * str_Num + wordNum * 2) = ChinessNum1
                            PLC_Function_EnStr(20 * str_Num + wordNum * 2 + 1) = ChinessNum2
                        Case Else
                            IndataConfig(str_Num + wordNum) = (ChinessNum2 << 8) + ChinessNum1
                    End Select

                    If wordNum >= 9 Then Exit Sub

                    ChinessNum1 = ChinessNum3
                    ChinessNum2 = &H1FF
                    ChinessNum3 = &H1FF
                    wordNum += 1

                End If

            Next

            If ChinessNum1 = &H1FF Then ChinessNum1 = 32
            ChinessNum2 = 32
            ChinessNum3 = 32
            For i = wordNum To 9


                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + i) = (ChinessNum2 << 8) + ChinessNum1
                    Case 1
                        ModConfig(str_Num + i) = (ChinessNum2 << 8) + ChinessNum1
                    Case 10
                        PLC_Function_Data(30 * str_Num + 10 + i * 2) = ChinessNum1
                        PLC_Function_Data(30 * str_Num + 10 + i * 2 + 1) = ChinessNum2
                    Case 13
                        PLC_Function_EnStr(20 * str_Num + i * 2) = ChinessNum1
                        PLC_Function_EnStr(20 * str_Num + i * 2 + 1) = ChinessNum2

                    Case Else
                        IndataConfig(str_Num + i) = (ChinessNum2 << 8) + ChinessNum1
                End Select
                ChinessNum1 = 32
            Next
        Else
            For i = 0 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + i) = 32 * 256 + 32
                    Case 1
                        ModConfig(str_Num + i) = 32 * 256 + 32
                    Case 10
                        PLC_Function_Data(30 * str_Num + 10 + i * 2) = &H20
                        PLC_Function_Data(30 * str_Num + 10 + i * 2 + 1) = &H20
                    Case 13
                        PLC_Function_EnStr(20 * str_Num + i * 2) = &H20
                        PLC_Function_EnStr(20 * str_Num + i * 2 + 1) = &H20
                    Case Else
                        IndataConfig(str_Num + i) = 32 * 256 + 32
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Splits a name into characters that can be encoded and those that can't. ASCII and characters
    ''' found in StrWord are kept in order. Others are collected and, when Display_Bool is True,
    ''' listed in one message box. The kept characters are returned.
    ''' </summary>
    Public Function Str_sd(ByVal Name_Costom As String, Optional ByVal Display_Bool As Boolean = True) As String
        Dim _CurIndex As Integer
        Dim char1 As String = ""
        Dim not_exist As String = ""
        Dim exist As String = ""

        For _CurIndex = 1 To Len(Name_Costom)
            char1 = Mid(Name_Costom, _CurIndex, 1)

            If char1 = "" Then

            Else

                If AscW(char1) < 0 Or AscW(char1) > 128 Then
                    If InStr(StrWord, char1, CompareMethod.Text) = 0 Then

                        not_exist += char1
                    Else
                        exist += char1
                    End If
                Else
                    exist += char1
                End If

            End If

        Next

        If Len(not_exist) > 0 And Display_Bool = True Then

            MsgBox(" <" + not_exist + ">" + Info(ParaSet.info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)


        End If
        Return exist
    End Function

    ''' <summary>
    ''' Formats a sensor reading by type. &amp;H7FFF gives a "+" placeholder, and &amp;H7FFE (types
    ''' 1 to 3 and 11) or &amp;HFFFF (types 4 to 10) gives a "#" or "x" placeholder instead of a
    ''' number. Unknown types give an empty string.
    ''' </summary>
    Public Function Get_Sensor_DisData(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        Select Case Config_Sensor_Num
            Case 2 '温度
                If Data_Num = &H7FFF Then
                    Return "++++°C,++++°F"

                ElseIf Data_Num = &H7FFE Then
                    Return "####°C,####°F"

                Else
                    ' Temperature is read as signed. For example &HFFF6 is -10, shown as
                    ' "-10°C,14°F" because 32 + (-10*1.8) = 14.
                    Return Cint16(Data_Num) & "°C," & Format(32 + (Cint16(Data_Num) * 1.8), "###") & "°F"
                End If

            Case 1 '压力
                If Data_Num = &H7FFF Then
                    Return "++++kPa,++++Bar,++++Psi"

                ElseIf Data_Num = &H7FFE Then
                    Return "####kPa,####Bar,####Psi"

                Else
                    ' Type 1 pressure is unsigned kPa. For example 250 gives
                    ' "250kPa,2.50Bar,36.25Psi", using /100 for bar and *0.145 for psi.
                    Return Data_Num & "kPa," & Format(Data_Num / 100, "0.00") & "Bar," & Format(Data_Num * 0.145,
                                                                                               "0.00") & "Psi"
                End If
            Case 3 '百分比
                If Data_Num = &H7FFF Then
                    Return "++++%"
                ElseIf Data_Num = &H7FFE Then
                    Return "####%"

                Else
                    Return Data_Num & "%"
                End If
            Case 5 '状态
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Data_Num
                End If
            Case 6 '温度
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    ' Types 6, 7 and 9 are fixed-point: tenths, hundredths and thousandths. For
                    ' example 1234 under type 6 shows "123.4".
                    Return Format(Data_Num / 10, "#0.0")
                End If
            Case 7 '压力
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Format(Data_Num / 100, "#0.00")
                End If
            Case 8 '转速
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Data_Num & "r/min"
                End If
            Case 9 '功率
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else

                    Return Format(Data_Num / 1000, "#0.000")
                End If
            Case 4 '电流
                If Data_Num = &H7FFF Then
                    Return "++++A"
                ElseIf Data_Num = &HFFFF Then
                    Return "####A"
                Else
                    Return Format(Data_Num / 10, "#0.0") & "A"
                End If
            Case 10 '电压
                If Data_Num = &H7FFF Then
                    Return "++++V"
                ElseIf Data_Num = &HFFFF Then
                    Return "####V"
                Else


                    Return Data_Num & "V"
                End If
            Case 11 '压力
                If Data_Num = &H7FFF Then
                    Return "++++kPa,++++Bar,++++Psi"

                ElseIf Data_Num = &H7FFE Then
                    Return "####kPa,####Bar,####Psi"

                Else
                    ' Type 11 is the signed form of type 1 pressure, so &HFF9C (-100) shows
                    ' "-100kPa,-1.00Bar,-14.50Psi".
                    Return Cint16(Data_Num) & "kPa," & Format(Cint16(Data_Num) / 100, "0.00") & "Bar," & Format(Cint16(Data_Num) * 0.145,
                                                                                                                "0.00") & "Psi"
                End If

            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Variant of Get_Sensor_DisData in which every numeric value is read as signed. Every type
    ''' other than 1 to 3 is shown as a plain signed number, with "+ + +" for &amp;H7FFF and "x x x"
    ''' for &amp;HFFFF.
    ''' </summary>
    Public Function Get_Sensor_DisData_9000A(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        Select Case Config_Sensor_Num
            Case 2 '温度
                If Data_Num = &H7FFF Then
                    Return "++++°C,++++°F"

                ElseIf Data_Num = &H7FFE Then
                    Return "####°C,####°F"

                Else
                    Return Cint16(Data_Num) & "°C," & Format(32 + (Cint16(Data_Num) * 1.8), "###") & "°F"
                End If

            Case 1 '压力
                If Data_Num = &H7FFF Then
                    Return "++++kPa,++++Bar,++++Psi"

                ElseIf Data_Num = &H7FFE Then
                    Return "####kPa,####Bar,####Psi"

                Else
                    Return Cint16(Data_Num) & "kPa," & Format(Cint16(Data_Num) / 100, "0.00") & "Bar," & Format(Cint16(Data_Num) * 0.145,
                                                                                                                "0.00") & "Psi"
                End If
            Case 3 '百分比
                If Data_Num = &H7FFF Then
                    Return "++++%"
                ElseIf Data_Num = &H7FFE Then
                    Return "####%"

                Else
                    Return Cint16(Data_Num) & "%"
                End If

            Case Else
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Cint16(Data_Num)
                End If
        End Select
    End Function

    Public Function Get_Sensor_Num(ByVal Addr As UInt32) As UInt16

        ' Returns 7 only when both ModConfig(Addr) and ModConfig(Addr + 1) equal 1, and 6 in every
        ' other case.
        If ModConfig(Addr + 0) = 1 And ModConfig(Addr + 1) = 1 Then
            Return 7
        Else
            Return 6
        End If

    End Function

    ''' <summary>
    ''' Returns the display name of an input. When ModConfig(Config_I0_Num) is 1, Dis_str is True
    ''' and Config_string_define(Data_Num) is not empty, the user text in the current language is
    ''' used. Otherwise the name comes from the function code stored in ModConfig(Config_I0_Num),
    ''' looked up in the table for the model and language.
    ''' </summary>
    Public Function Get_Input_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String

        If ModConfig(Config_I0_Num) = 1 And Len(Config_string_define(Data_Num)) <> 0 And Dis_str = True Then
            If InitValue(1) = 0 Then
                Return Config_string_define_CN(Data_Num)
            Else
                Return Config_string_define_US(Data_Num)
            End If

        Else
            If InitValue(0) = "EVRILINA" Then
                If InitValue(1) = 0 Then
                    Return Input_EVRILINA_C(ModConfig(Config_I0_Num))
                Else
                    Return Input_EVRILINA_E(ModConfig(Config_I0_Num))
                End If
            ElseIf InitValue(0) = "EVRILINS" Then

                If InitValue(1) = 0 Then
                    Return Input_EVRILINS_C(ModConfig(Config_I0_Num))
                Else
                    Return Input_EVRILINS_E(ModConfig(Config_I0_Num))
                End If
            Else
                If InitValue(1) = 0 Then
                    Return Input_C(ModConfig(Config_I0_Num))
                Else
                    Return Input_E(ModConfig(Config_I0_Num))
                End If
            End If
        End If

    End Function

    Public Function Get_RPU560_Input_String(ByVal Data_Num As UInt16) As String

        If InitValue(1) = 0 Then
            Get_RPU560_Input_String = Config_string_define_CN(Data_Num)
        Else
            Get_RPU560_Input_String = Config_string_define_US(Data_Num)
        End If
        ' Without a user text the input is numbered from Data_Num 168. For example, 170 gives
        ' input 3.
        If Len(Get_RPU560_Input_String) = 0 Then
            If InitValue(1) = 0 Then
                Get_RPU560_Input_String = "RPU560输入口" & (Data_Num - 168 + 1)

            Else
                Get_RPU560_Input_String = "RPU560 Input" & (Data_Num - 168 + 1)
            End If
        End If

    End Function

    Public Function Get_RPU560_Sensor_String(ByVal Data_Num As UInt16) As String

        If InitValue(1) = 0 Then
            Get_RPU560_Sensor_String = Config_string_define(Data_Num)
        Else
            Get_RPU560_Sensor_String = Config_string_define(Data_Num)
        End If
        ' Without a user text the sensor is numbered from Data_Num 173. For example, 173 gives
        ' sensor 1.
        If Len(Get_RPU560_Sensor_String) = 0 Then
            If InitValue(1) = 0 Then
                Get_RPU560_Sensor_String = "传感器" & (Data_Num - 173 + 1)

            Else
                Get_RPU560_Sensor_String = "Sensor" & (Data_Num - 173 + 1)
            End If
        End If

    End Function

    ''' <summary>
    ''' Looks up the output name for the function code in ModConfig(Config_I0_Num). A code outside
    ''' the table is caught and gives a fixed error text instead of an exception.
    ''' </summary>
    Public Function Get_RPU560_Output_String(ByVal Config_I0_Num As UInt16) As String
        Try
            If InitValue(1) = 0 Then
                Return RPU560_Output_C(ModConfig(Config_I0_Num))
            Else
                Return RPU560_Output_E(ModConfig(Config_I0_Num))
            End If
        Catch ex As Exception
            Return "数组超界"
        End Try
    End Function

    Public Function Get_RPU560B_Output_String(ByVal Config_I0_Num As UInt16) As String
        Try
            If InitValue(1) = 0 Then
                Return RPU560_OutputB_C(ModConfig(Config_I0_Num))
            Else
                Return RPU560_OutputB_E(ModConfig(Config_I0_Num))
            End If
        Catch ex As Exception
            Return "数组超界"
        End Try
    End Function

    Public Function Get_Output_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        ' User text is used under the same three conditions as Get_Input_String. Otherwise the
        ' output table is picked by language and model name.
        If ModConfig(Config_I0_Num) = 1 And Len(Config_string_define(Data_Num)) <> 0 And Dis_str = True Then
            Return Config_string_define(Data_Num)
        Else
            If InitValue(1) = 0 Then
                If InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
                    Return Output_EVRILINA_C(ModConfig(Config_I0_Num))
                Else
                    Return Output_C(ModConfig(Config_I0_Num))
                End If

            Else
                If InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
                    Return Output_EVRILINA_E(ModConfig(Config_I0_Num))
                Else
                    Return Output_E(ModConfig(Config_I0_Num))
                End If
            End If

        End If

    End Function

    ''' <summary>
    ''' Returns the user name of a configurable sensor, or a numbered default when there is none.
    ''' The default number is Config_Sensor_Num\35 + 1, so 70 gives sensor 3.
    ''' </summary>
    Public Function Get_Sensor_String(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        Dim ndd As UInt16 = 0
        Try
            If InitValue(1) = 0 Then
                Get_Sensor_String = Config_string_define_CN(Data_Num)
            Else
                Get_Sensor_String = Config_string_define_US(Data_Num)
            End If

            ' AscW throws on an empty string. An empty user text therefore reaches the Catch block
            ' and gets the same numbered default as Dis_str = False.
            If AscW(Get_Sensor_String) <> 0 And Dis_str = True Then

            Else

                If InitValue(1) = 0 Then
                    Get_Sensor_String = "可编程传感器" & (Config_Sensor_Num \ 35 + 1)
                Else
                    Get_Sensor_String = "Config Sensor " & (Config_Sensor_Num \ 35 + 1)
                End If
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                Get_Sensor_String = "可编程传感器" & (Config_Sensor_Num \ 35 + 1)
            Else
                Get_Sensor_String = "Config Sensor " & (Config_Sensor_Num \ 35 + 1)
            End If
            Exit Try
        End Try
        Exit Function

    End Function

    ''' <summary>
    ''' Fills the name arrays for the first 4 (WTS) and the first 10 (OPS) sensors. Each entry is
    ''' the user text at Config_string_define index 32 to 39, 269 or 270, or a numbered default when
    ''' that text is blank after trimming.
    ''' </summary>
    Public Sub Sensor_Tree_display()

        WTS_C(0) = IIf(Trim(Config_string_define_CN(32)) = "", "传感器1", Config_string_define_CN(32))
        WTS_C(1) = IIf(Trim(Config_string_define_CN(33)) = "", "传感器2", Config_string_define_CN(33))
        WTS_C(2) = IIf(Trim(Config_string_define_CN(34)) = "", "传感器3", Config_string_define_CN(34))
        WTS_C(3) = IIf(Trim(Config_string_define_CN(35)) = "", "传感器4", Config_string_define_CN(35))

        WTS_E(0) = IIf(Trim(Config_string_define_US(32)) = "", "Sensor1", Config_string_define_US(32))
        WTS_E(1) = IIf(Trim(Config_string_define_US(33)) = "", "Sensor2", Config_string_define_US(33))
        WTS_E(2) = IIf(Trim(Config_string_define_US(34)) = "", "Sensor3", Config_string_define_US(34))
        WTS_E(3) = IIf(Trim(Config_string_define_US(35)) = "", "Sensor4", Config_string_define_US(35))

        OPS_C(0) = IIf(Trim(Config_string_define_CN(32)) = "", "传感器1", Config_string_define_CN(32))
        OPS_C(1) = IIf(Trim(Config_string_define_CN(33)) = "", "传感器2", Config_string_define_CN(33))
        OPS_C(2) = IIf(Trim(Config_string_define_CN(34)) = "", "传感器3", Config_string_define_CN(34))
        OPS_C(3) = IIf(Trim(Config_string_define_CN(35)) = "", "传感器4", Config_string_define_CN(35))
        OPS_C(4) = IIf(Trim(Config_string_define_CN(36)) = "", "传感器5", Config_string_define_CN(36))
        OPS_C(5) = IIf(Trim(Config_string_define_CN(37)) = "", "传感器6", Config_string_define_CN(37))
        OPS_C(6) = IIf(Trim(Config_string_define_CN(38)) = "", "传感器7", Config_string_define_CN(38))
        OPS_C(7) = IIf(Trim(Config_string_define_CN(39)) = "", "传感器8", Config_string_define_CN(39))
        OPS_C(8) = IIf(Trim(Config_string_define_CN(269)) = "", "传感器9", Config_string_define_CN(269))
        OPS_C(9) = IIf(Trim(Config_string_define_CN(270)) = "", "传感器10", Config_string_define_CN(270))

        OPS_E(0) = IIf(Trim(Config_string_define_US(32)) = "", "Sensor1", Config_string_define_US(32))
        OPS_E(1) = IIf(Trim(Config_string_define_US(33)) = "", "Sensor2", Config_string_define_US(33))
        OPS_E(2) = IIf(Trim(Config_string_define_US(34)) = "", "Sensor3", Config_string_define_US(34))
        OPS_E(3) = IIf(Trim(Config_string_define_US(35)) = "", "Sensor4", Config_string_define_US(35))
        OPS_E(4) = IIf(Trim(Config_string_define_US(36)) = "", "Sensor5", Config_string_define_US(36))
        OPS_E(5) = IIf(Trim(Config_string_define_US(37)) = "", "Sensor6", Config_string_define_US(37))
        OPS_E(6) = IIf(Trim(Config_string_define_US(38)) = "", "Sensor7", Config_string_define_US(38))
        OPS_E(7) = IIf(Trim(Config_string_define_US(39)) = "", "Sensor8", Config_string_define_US(39))
        OPS_E(8) = IIf(Trim(Config_string_define_US(269)) = "", "Sensor9", Config_string_define_US(269))
        OPS_E(9) = IIf(Trim(Config_string_define_US(270)) = "", "Sensor10", Config_string_define_US(270))


    End Sub

    ''' <summary>
    ''' Trims a text control's contents so that its byte length in the system default encoding is at
    ''' most MaxByte. Prefix lengths from MaxByte/2 up are tried, and the text is cut at the first
    ''' prefix of exactly MaxByte bytes, or one character before the first prefix that goes over.
    ''' The caret is moved to the end only when no cut was needed.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim _strByte As Integer
        Dim _curindex As Integer
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For _curindex = Int(MaxByte / 2) To MaxByte
                _strByte = System.Text.Encoding.Default.GetBytes(Left(sender.Text, _curindex)).Length
                If _strByte = MaxByte Then
                    sender.Text = Left(sender.Text, _curindex)
                    Exit Sub
                ElseIf _strByte > MaxByte Then
                    sender.Text = Left(sender.Text, _curindex - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

    Public Sub DelayTime(ByVal num As Long)
        ' 延时子程序，时间单是毫秒
        Dim T1, T2 As DateTime
        T1 = Date.Now
        Do
            My.Application.DoEvents()
            ' Busy-waits num milliseconds (10000 ticks each) while pumping messages, so timers and
            ' repaints still run during the delay.
            T2 = Date.Now
        Loop Until T2.Ticks - T1.Ticks >= num * 10000
    End Sub

    ''' <summary>
    ''' Widens the combo box's drop-down to its widest item as measured in the control's font.
    ''' Scroll-bar width is added when there are more items than MaxDropDownItems. The drop-down
    ''' never shrinks below its current width.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim intWidth As Short = Com.DropDownWidth
        Dim width_temp As Short = 0
        Dim objFont As Font
        Dim g As Graphics
        Dim scroll_width As Integer

        objFont = Com.Font
        g = Com.CreateGraphics
        scroll_width = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)

        Try
            Dim ob As Object
            For Each ob In Com.Items

                ' A non-string item makes this conversion throw. The Catch keeps the widest width
                ' found before that item.
                Dim strName As String = ob
                If Not strName Is Nothing Then
                    Dim fSizeF As SizeF = g.MeasureString(strName.ToString.Trim(), objFont)
                    width_temp = fSizeF.Width + scroll_width
                    If intWidth < width_temp Then intWidth = width_temp
                End If
            Next
            Com.DropDownWidth = intWidth

        Catch ex As Exception
            Com.DropDownWidth = intWidth

        Finally
            g.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the combo box items with the Chinese list when InitValue(1) is 0 and with the
    ''' English list otherwise.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C As String(), ByVal Str_E As String())

        Combo.Items.Clear()
        If InitValue(1) = 0 Then
            Combo.Items.AddRange(Str_C)

        Else
            Combo.Items.AddRange(Str_E)
        End If

    End Sub

    ''' <summary>
    ''' Computes the CRC-16 over Num words of IndataConfig from index PYNum. Each word is fed low
    ''' byte first, and the result is returned as CRCH*256 + CRCL.
    ''' </summary>
    Public Function CalculateCRC(ByVal Num As Integer, ByVal PYNum As Integer) As UInteger
        Dim H8, L8 As UInt16
        Dim J As Integer

        CRCH = &HFF
        CRCL = &HFF
        For J = 0 To Num - 1
            H8 = IndataConfig(PYNum + J) >> 8
            L8 = IndataConfig(PYNum + J) And 255
            Calc_CRC(L8)
            Calc_CRC(H8)

        Next
        CalculateCRC = CRCH * 256 + CRCL

    End Function

    ''' <summary>
    ''' Adds up the CRCs of eight IndataConfig blocks, whose start offsets match SelectAddr for
    ''' &amp;H1000, &amp;H1100, &amp;H1200, &amp;H1300, &amp;H1700, &amp;H1800, &amp;H3300 and
    ''' &amp;H7400. The sum of 8 values of at most 65535 fits easily in a UInteger.
    ''' </summary>
    Public Function CRC_check() As UInteger
        Dim CRC_S As UInteger = 0
        Dim CRC(7) As UInteger
        Dim i As Integer
        Dim num As Integer = 16
        CRC(0) = CalculateCRC(num, 0)
        ' The &H1100 block counts 61 words when ModuleVer is 0 or 64 and above, and 59 words below
        ' 64.
        If ModuleVer = 0 Then
            num = 2 * 30 + 1

        ElseIf ModuleVer < 64 Then
            num = 2 * 29 + 1
        Else
            num = 2 * 30 + 1

        End If

        CRC(1) = CalculateCRC(num, 16)
        ' The &H1200 block counts 40 words when ModuleVer is 66 and above, or 0 with FileVer 1336
        ' or more, and 32 words otherwise.
        If ModuleVer = 0 Then
            If FileVer < 1336 Then
                num = 16 * 2
            Else
                num = 20 * 2
            End If
        ElseIf ModuleVer < 66 Then
            num = 16 * 2

        Else
            num = 20 * 2
        End If

        CRC(2) = CalculateCRC(num, 93)
        num = 350

        CRC(3) = CalculateCRC(num, 133)
        num = 108
        CRC(4) = CalculateCRC(num, 483)
        num = 98
        CRC(5) = CalculateCRC(num, 591)

        num = 112
        CRC(6) = CalculateCRC(num, 1345)

        num = 280
        CRC(7) = CalculateCRC(num, 4451)

        For i = 0 To CRC.Length - 1
            CRC_S += CRC(i)
        Next
        Return CRC_S
    End Function

    ''' <summary>
    ''' Result of ReadModulePassword: 0 when the read failed, 1 when access is granted, 2 when it is
    ''' refused or cancelled.
    ''' </summary>
    Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' 读取模块密码，并弹出输入密码窗口（如需要）
    ''' </summary>
    Public Function ReadModulePassword(Optional ByVal needOperatePower As Byte = AuthPower.ENGINEER) As ReadPWResult
        ' Reads the 13-register password block at &H1280, decodes the three passwords and the two
        ' enable flags, and decides access by OperatePower. A dialog is shown only when the
        ' password entered earlier doesn't match.
        Dim _InPW2 As InPW2
        Dim _InPW2_0 As InPW2
        Dim _InPW2_1 As InPW2
        '读取配置密码
        If ReadWriteData(ModAddr, 3, &H1280, &HD) = False Then
            ' The decoding below reads InData(5408) to InData(5420). The block lands there only
            ' when ComCmd.RConfig or ComCmd.RModeConfig is set during the read. Otherwise
            ' ReadWriteData stores it from InData(0).
            Return ReadPWResult.通讯失败
        End If

        '取得模块当前密码
        ModPassword = ChrW(InData(5410) Mod 256) & ChrW(InData(5409) >> 8) & ChrW(InData(5409) Mod 256) & ChrW(InData(5408) >> 8) & ChrW(InData(5408) Mod 256)
        ' Each password is five characters taken from three words in reverse order: the low byte
        ' of the third word, then the high and low bytes of the second and of the first. The
        ' module password uses words 5408 to 5410, the technician password 5413 to 5415 and the
        ' operator password 5416 to 5418.
        TechnicianPwd = ChrW(InData(5415) Mod 256) & ChrW(InData(5414) >> 8) & ChrW(InData(5414) Mod 256) & ChrW(InData(5413) >> 8) & ChrW(InData(5413) Mod 256)
        OperatorPwd = ChrW(InData(5418) Mod 256) & ChrW(InData(5417) >> 8) & ChrW(InData(5417) Mod 256) & ChrW(InData(5416) >> 8) & ChrW(InData(5416) Mod 256)

        ' A nonzero word enables the role. Operator access is at InData(5420) and technician
        ' access at InData(5419).
        OperatorEnable = InData(5420) <> 0
        TechnicianEnable = InData(5419) <> 0

        ' With rwCode False every request counts as correct, without looking at the passwords.
        If rwCode = True Then
            Select Case OperatePower
                Case AuthPower.ENGINEER
                    ' A password that already matches from earlier in the session skips the
                    ' dialog. On OK, InputPassword is set to the module's value so that later
                    ' calls pass without asking again.
                    If InputPassword <> ModPassword Then

                        _InPW2 = New InPW2()
                        If _InPW2.ShowDialog() = DialogResult.OK Then


                            InputPassword = ModPassword
                            '不允许使用初始密码，进入配置模式前，需要弹窗提示
                            If InputPassword = CSModPassword And PWChange = True Then
                                PWChange = False
                                MsgBox(Info(ParaSet.info_Text.修改初始密码), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
                            End If

                            Return ReadPWResult.密码正确
                        Else
                            Return ReadPWResult.密码错误
                        End If
                    Else
                        Return ReadPWResult.密码正确

                    End If
                ' A disabled technician role is refused before any password check.
                Case AuthPower.TECHNICIAN
                    If TechnicianEnable = False Then

                        Return ReadPWResult.密码错误

                    End If
                    If InputPassword <> TechnicianPwd Then

                        _InPW2_0 = New InPW2()
                        If _InPW2_0.ShowDialog() = DialogResult.OK Then


                            InputPassword = TechnicianPwd
                            '不允许使用初始密码，进入配置模式前，需要弹窗提示
                            If InputPassword = CSTechnician And PWChange = True Then
                                PWChange = False
                                MsgBox(Info(ParaSet.info_Text.修改初始密码), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
                            End If

                            Return ReadPWResult.密码正确
                        Else
                            Return ReadPWResult.密码错误
                        End If
                    Else
                        Return ReadPWResult.密码正确
                    End If

                ' A disabled operator role is refused in the same way, and otherwise the operator
                ' password is checked like the two above.
                Case AuthPower.OPERATOR
                    If OperatorEnable = False Then

                        Return ReadPWResult.密码错误

                    End If
                    If InputPassword <> OperatorPwd Then

                        _InPW2_1 = New InPW2()
                        If _InPW2_1.ShowDialog() = DialogResult.OK Then


                            InputPassword = OperatorPwd
                            '不允许使用初始密码，进入配置模式前，需要弹窗提示
                            If InputPassword = CSOperator And PWChange = True Then
                                PWChange = False
                                MsgBox(Info(ParaSet.info_Text.修改初始密码), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
                            End If

                            Return ReadPWResult.密码正确
                        Else
                            Return ReadPWResult.密码错误
                        End If
                    Else
                        Return ReadPWResult.密码正确
                    End If


                ' Any other OperatePower value is granted without a check.
                Case Else
                    Return ReadPWResult.密码正确
            End Select

        Else
            Return ReadPWResult.密码正确
        End If


    End Function

    ''' <summary>
    ''' Maps a block's start register to its first index in InData for configuration reads. Unknown
    ''' addresses map to 0, so a new block needs an entry here or it will overwrite the start of
    ''' InData.
    ''' </summary>
    Public Function SelectAddr(ByVal StartAddr As UInt16) As Integer
        Dim FinalAddr As UInt16

        ' Each offset is the previous block's offset plus that block's largest read length. For
        ' example, &H1300 at 133 plus 350 registers gives 483 for &H1700, and &H7630 at 5421 plus
        ' 16 gives 5437 for &H8000. The chain ends at 11457 words, the size ReadWriteData gives
        ' InData.
        Select Case StartAddr
            Case &H1000
                FinalAddr = 0
            Case &H1100
                FinalAddr = 16
            Case &H1200
                FinalAddr = 93
            Case &H1300
                FinalAddr = 133
            Case &H1700
                FinalAddr = 483
            Case &H1800
                FinalAddr = 591
            Case &H2000
                FinalAddr = 689
            Case &H3100
                FinalAddr = 1249
            Case &H3300
                FinalAddr = 1345
            Case &H3500
                FinalAddr = 1457
            Case &H2230
                FinalAddr = 1569
            Case &H3160
                FinalAddr = 2129
            Case &H3370
                FinalAddr = 2225
            Case &H3570
                FinalAddr = 2337
            ' &H3000 and &H6A00 share offset 2449, and &HBB8 and &H7800 share 4731, so reads of
            ' either address fill the same InData slots.
            Case &H3000, &H6A00
                FinalAddr = 2449
            Case &H4000
                FinalAddr = 2583
            Case &H4136
                FinalAddr = 3197
            Case &H4600
                FinalAddr = 2893
            Case &H4730
                FinalAddr = 3507
            Case &H5000
                FinalAddr = 3197
            Case &H5130
                FinalAddr = 3811
            Case &H5600
                FinalAddr = 3811
            Case &H56CB
                FinalAddr = 4014
            Case &H5A00
                FinalAddr = 4217
            Case &H7400
                FinalAddr = 4451
            Case &HBB8, &H7800
                FinalAddr = 4731
            Case &H1870
                FinalAddr = 5231
            Case &H16D3
                FinalAddr = 5371
            Case &H1280
                FinalAddr = 5408
            Case &H7630
                FinalAddr = 5421
            ' The &H8000 area is mapped linearly from 5437: &H8690 is 5437 + &H690 = 7117 and
            ' &H8A82 is 5437 + &HA82 = 8127. The &HA000 area repeats the layout from 8227.
            Case &H8000
                FinalAddr = 5437
            Case &H8690
                FinalAddr = 7117
            Case &H8A82
                FinalAddr = 8127
            Case &H8AFA
                FinalAddr = 11297
            Case &HA000
                FinalAddr = 8227
            Case &HA690
                FinalAddr = 9907
            Case &HAA82
                FinalAddr = 10917
            Case &HAAFA
                FinalAddr = 11377
            Case &H7518
                FinalAddr = 11017
            Case Else
                FinalAddr = 0

        End Select

        Return FinalAddr


    End Function


End Module
