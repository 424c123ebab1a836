' Exports the controller configuration held in form-level arrays to a UTF-8 text file as "name =
' value" lines, returning True on success and False if anything throws. A header gives the
' software version, module version and controller type. InitValue(0) then chooses which index
' ranges of IndataConfig and of the generic, Chinese or English string tables are written, with
' GetName supplying each line's label. The EVRILIN, EVRILINE, EVRILINA and EVRILINS types also get
' a PLC section, and every file ends with a line from CRC_check.
Imports System.IO
Imports System.Text
Imports System.Threading

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Public Function  "

    ''' <summary>
    ''' 导出文件
    ''' </summary>
    Private Function SaveFile(ByVal FileName As String) As Boolean

        Dim i As Integer
        Dim mfilenumber As Integer

        Dim dt As Date
        Dim sdt As String

        Try
            ' Runs before the writer is opened, so an exception here also ends in the Catch and a
            ' False result.
            Initial_Value.Fun_Name_init()

            mfilenumber = FreeFile()

            ' Taking .Date drops the time of day, so the header carries only the calendar date in
            ' yyyy-MM-dd form.
            dt = Date.Now.Date
            sdt = dt.ToString("yyyy-MM-dd")

            ' Append is False, so an existing file of that name is overwritten rather than
            ' extended.
            Dim mySwitch As New StreamWriter(FileName, False, System.Text.Encoding.UTF8)
            Try

                ' This shared flag is set to 2 here and is not reset on any path through this
                ' method.
                ReadWriteFlag = 2
                Me.fr.Enabled = False
                Me.fr.Enabled = True
                mySwitch.WriteLine("File version = Ver" & SoftwareNumber & " Export Date:" & sdt)
                ' The module version comes from RealTimeData(39) when it is positive, and from
                ' ModuleVer otherwise, for example when that value is 0.
                If RealTimeData(39) > 0 Then
                    mySwitch.WriteLine("Module software = v" & CStr(RealTimeData(39)))
                Else
                    mySwitch.WriteLine("Module software = v" & ModuleVer)
                End If
                ' The value written is InitValue(0) either way; InitValue(1) = 0 selects the
                ' Chinese label, and any other value selects the English one.
                If InitValue(1) = 0 Then
                    mySwitch.WriteLine("控制器型号 = " & InitValue(0))
                Else
                    mySwitch.WriteLine("Controller Type = " & InitValue(0))
                End If
                ' Line feeds are stripped from each non-null Chinese string in place so that no
                ' value breaks its line in the file; the change stays in the shared array after
                ' this method returns.
                For i = 0 To Config_string_define_CN.Length() - 1
                    If Config_string_define_CN(i) Is Nothing Then
                    Else
                        Config_string_define_CN(i) = Config_string_define_CN(i).Replace(ControlChars.Lf, "")
                    End If
                Next

                ' Each branch walks an index range and skips blocks by setting i to the last
                ' skipped index, so that Next lands on the first kept index. Indexes below 5437
                ' read IndataConfig, and higher ones read a string table at i - 5437.
                Select Case InitValue(0)
                    Case "EVRILINE"
                        ' EVRILINE writes IndataConfig 0..412 and 483..688; at i = 413 the loop
                        ' jumps to 483. It then writes Config_string_define 0..39 for indexes
                        ' 5437..5476.
                        For i = 0 To 5476
                            If i < 413 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 483 Then
                                i = 482
                            ElseIf i < 689 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 5437 Then
                                i = 5436
                            ElseIf i < 5477 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define(i - 5437))
                            End If
                        Next

                    Case "EVRILINA"
                        ' Index 15 is written as the fixed text 9030, while 129..131, 5408..5410
                        ' and 5413..5418 are written as 0. Other indexes up to 5436 come from
                        ' IndataConfig. Chinese strings 0..167 and 173..278 follow, then English
                        ' strings 0..167 and 173..278, with indexes 5605..5609 and 5884..5888
                        ' skipped.
                        For i = 0 To 6274
                            If i < 15 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i = 15 Then
                                mySwitch.WriteLine(GetName(i) & " = 9030")
                            ElseIf i >= 129 And i <= 131 Then
                                mySwitch.WriteLine(GetName(i) & " = 0")
                            ElseIf i < 2449 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 2583 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i >= 5408 And i <= 5410 Then
                                mySwitch.WriteLine(GetName(i) & " = 0")
                            ElseIf i >= 5413 And i <= 5418 Then
                                mySwitch.WriteLine(GetName(i) & " = 0")
                            ElseIf i < 5437 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 5605 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_CN(i - 5437))
                            ElseIf i < 5610 Then
                                i = 5609
                            ElseIf i < 5716 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_CN(i - 5437))
                            ElseIf i < 5884 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_US(i - 5716))
                            ElseIf i < 5889 Then
                                i = 5888
                            ElseIf i < 5995 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_US(i - 5716))
                            Else
                                ' Indexes 5995..6274 get no name and read IndataConfig
                                ' 11017..11296; for example, i = 5995 reads 5995 + 5022 = 11017.
                                mySwitch.WriteLine(" = " & CStr(IndataConfig(i + 5022)))
                            End If
                        Next

                        ' Eight unnamed Chinese lines and then eight unnamed English lines close
                        ' the EVRILINA parameter block.
                        For i = 0 To 7
                            mySwitch.WriteLine(" = " & Config_string_defineAIN82_CN(i))
                        Next

                        For i = 0 To 7
                            mySwitch.WriteLine(" = " & Config_string_defineAIN82_US(i))
                        Next


                    Case "EVRILINS"

                        ' EVRILINS has the same layout as EVRILINA except that IndataConfig
                        ' 2449..2582 is skipped, index 15 is written from IndataConfig, and
                        ' nothing follows index 5994.
                        For i = 0 To 5994
                            If i >= 129 And i <= 131 Then
                                mySwitch.WriteLine(GetName(i) & " = 0")
                            ElseIf i < 2449 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 2583 Then
                                i = 2582
                            ElseIf i >= 5408 And i <= 5410 Then
                                mySwitch.WriteLine(GetName(i) & " = 0")
                            ElseIf i >= 5413 And i <= 5418 Then
                                mySwitch.WriteLine(GetName(i) & " = 0")
                            ElseIf i < 5437 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 5605 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_CN(i - 5437))
                            ElseIf i < 5610 Then
                                i = 5609
                            ElseIf i < 5716 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_CN(i - 5437))
                            ElseIf i < 5884 Then
                                ' i - 5437 - 279 equals i - 5716, so this matches the EVRILINA
                                ' mapping.
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_US(i - 5437 - 279))
                            ElseIf i < 5889 Then
                                i = 5888
                            ElseIf i < 5995 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define_US(i - 5437 - 279))
                            End If
                        Next

                    Case "RPU560A", "RPU560"
                        ' Only IndataConfig 2449..2582 and Config_string_define 168..172 are
                        ' written; at i = 2583 the loop jumps to 5605, and 5605 - 5437 = 168.
                        For i = 2449 To 5609
                            If i < 2583 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 5605 Then
                                i = 5604
                            ElseIf i < 5610 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define(i - 5437))
                            End If
                        Next

                    Case "RPU560B", "RPU560B"
                        ' This is the RPU560 layout extended by two string entries, up to
                        ' Config_string_define 174.
                        For i = 2449 To 5611
                            If i < 2583 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 5605 Then
                                i = 5604
                            ElseIf i < 5612 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define(i - 5437))
                            End If
                        Next

                    Case Else
                        ' Other types write IndataConfig 0..412, 483..2448 and 2583..4450, then
                        ' Config_string_define 0..167 and 173..268.
                        For i = 0 To 5705
                            If i < 413 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 483 Then
                                i = 482
                            ElseIf i < 2449 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 2583 Then
                                i = 2582
                            ElseIf i < 4451 Then
                                mySwitch.WriteLine(GetName(i) & " = " & CStr(IndataConfig(i)))
                            ElseIf i < 5437 Then
                                i = 5436
                            ElseIf i < 5605 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define(i - 5437))
                            ElseIf i < 5610 Then
                                i = 5609
                            ElseIf i < 5706 Then
                                mySwitch.WriteLine(GetName(i) & " = " & Config_string_define(i - 5437))
                            End If
                        Next

                End Select


                ' The PLC section is written only for the EVRILIN family. The RPU560 models end
                ' straight after their parameter lines.
                If InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Or InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
                    ' A plain EVRILIN type matches no named case above, so it gets the Case Else
                    ' parameter lines as well as this PLC section.
                    mySwitch.WriteLine("PLC=[PLC]")

                    For i = 0 To PLC_Timer_Data.Length - 1
                        ' Timer and counter lines are numbered from 1, so array index 0 is written
                        ' as Timer1 or Counter1.
                        mySwitch.WriteLine("Timer" & CStr(i + 1) & "=" & CStr(PLC_Timer_Data(i)))
                    Next

                    For i = 0 To PLC_Counter_Data.Length - 1
                        mySwitch.WriteLine("Counter" & CStr(i + 1) & "=" & CStr(PLC_Counter_Data(i)))
                    Next

                    For i = 0 To PLC_Function_Data.Length - 1
                        ' Every 30th function slot from index 10 to 580 is written from
                        ' Config_string_define 279..298 instead of PLC_Function_Data; the entry is
                        ' 279 + (i - 10) / 30, so i = 40 writes entry 280 as Function41.
                        Select Case i
                            Case 10
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(279))
                            Case 40
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(280))
                            Case 70
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(281))
                            Case 100
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(282))
                            Case 130
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(283))
                            Case 160
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(284))
                            Case 190
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(285))
                            Case 220
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(286))
                            Case 250
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(287))
                            Case 280
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(288))
                            Case 310
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(289))
                            Case 340
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(290))
                            Case 370
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(291))
                            Case 400
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(292))
                            Case 430
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(293))
                            Case 460
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(294))
                            Case 490
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(295))
                            Case 520
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(296))
                            Case 550
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(297))
                            Case 580
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & Config_string_define(298))
                            Case Else
                                mySwitch.WriteLine("Function" & CStr(i + 1) & "=" & CStr(PLC_Function_Data(i)))

                        End Select
                    Next

                    mySwitch.WriteLine("PLC数量=" & CStr(PLC_Count))

                    ' With a count of zero no PLCData lines are written, and the file shows only
                    ' the count. Otherwise each byte returned by TwoToOneArray gets its own
                    ' numbered line.
                    If PLC_Count > 0 Then
                        Dim PLCData() As Byte
                        PLCData = TwoToOneArray(PLC_Logic_Data, CShort(PLC_Count))
                        For i = 0 To PLCData.Length - 1
                            mySwitch.WriteLine("PLCData" & CStr(i + 1) & "=" & CStr(PLCData(i)))
                        Next
                    End If

                    For i = 0 To 19
                        ' The entries used are 279 + 19 + (i + 1), which gives 299..318. These
                        ' follow directly after the twenty function strings at 279..298; EN_STR1,
                        ' for example, is entry 299.
                        mySwitch.WriteLine("EN_STR" & CStr(i + 1) & "=" & Config_string_define(279 + 19 + (i + 1)))
                    Next
                End If
                ' The CRC line is written after all other content and uses a full-width colon, not
                ' " = ".
                mySwitch.WriteLine("CRC：" & CRC_check())
            Finally
                ' Disposing flushes and closes the file even when a write throws, so a failed
                ' export leaves the lines written so far. The exception then reaches the outer
                ' Catch.
                If Not mySwitch Is Nothing Then mySwitch.Dispose()
            End Try


            SaveFile = True
            Exit Function
        Catch
            ' The Catch has no filter, so any exception from initialisation, opening the file or
            ' writing becomes a False result instead of reaching the caller.
            Dim files(0) As Integer
            files(0) = mfilenumber
            FileClose(files)

            SaveFile = False
        End Try
    End Function


#End Region

End Class
