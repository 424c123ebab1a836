Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports Microsoft.Win32
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Open 打开 包括EVRILIN EVRILINA EVRILINS RPU560"
    ''' <summary>
    ''' Handles both the toolbar Open button and the Open menu item. After the dialog returns OK, it
    ''' reads the chosen file twice. A header pass fills FileVer, ModuleVer and the model name.
    ''' Then, for a FileVer of 1431 or more, a data pass reads the file again from the top and hands
    ''' each line after the header to the handler for that model. Older files go to OpenFile1 as a
    ''' whole. The tree is rebuilt at the end from InitValue(0), except when one of the two early
    ''' returns is taken.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        ' FileNumber is a legacy Visual Basic file number. FreeFile sets it only in the four
        ' EVRILIN-family branches, and it is used only by FileClose on the message paths; the file
        ' itself is always read through StreamReader objects.
        Dim FileNumber As Integer
        ' configIndex is the running slot index passed to the per-model line handlers during the
        ' data pass. The EVRILINA and EVRILINS branches then reset it to 0 and reuse it as the
        ' counter of their language-table copy.
        Dim configIndex As UShort
        ' FileLine is overwritten in place as the text up to "=" is cut away, so after each
        ' Substring call it no longer holds the key of the line.
        Dim FileLine As String
        ' headerCount counts the header lines skipped in the data pass. It starts at 0 on each
        ' call, and at most one data pass runs per call, so it needs no other reset.
        Dim headerCount As UShort
        Dim temp_val As UShort
        Dim openFileDlg As OpenFileDialog = New OpenFileDialog()
        ' argcnt is the highest headerCount value that still counts as header. Lines are passed on
        ' only once headerCount is greater than it.
        Dim argcnt As UShort
        ' temp_str receives the model name found in the header pass. Because it starts as "", a
        ' file with no model line matches none of the model names and ends in the wrong-type
        ' message.
        Dim temp_str As String = ""
        Dim FilePath As String
        ' res is True only when the dialog closes with OK. Any other result skips all loading but
        ' still reaches the tree rebuild at the end.
        Dim res As Boolean
        ' version_value holds the running tool's version as a four-digit integer. It is compared
        ' with FileVer so that files from newer tools are refused.
        Dim version_value As Integer

        ' arg and arg_bit are the counters of the EVRILIN branch. k/k1, numb/numb_bit and
        ' k_elements/k_bit play the same roles in the EVRILINE, EVRILINA and EVRILINS branches.
        ' The Integer counter walks flat positions, and the UShort counter walks the 16 columns of
        ' a logic row.
        Dim arg As Integer
        Dim arg_bit As UShort
        Dim k As Integer
        Dim k1 As UShort
        Dim numb As Integer
        Dim numb_bit As UShort
        Dim k_elements As Integer
        Dim k_bit As UShort
        ' alarm_round_file is the flat byte buffer that the logic table is read into before it is
        ' split into rows of PLC_Logic_Data. It is ReDim'ed on each load, so it starts as all
        ' zeros every time.
        Dim alarm_round_file() As Byte

        configIndex = 0
        headerCount = 0
        FileLine = ""
        argcnt = 0
        temp_val = 0

        ' The text before "|" is what the dialog shows in its type list, and "*.hgm" is the
        ' pattern, so only files with the .hgm extension are listed.
        openFileDlg.Filter = "config.hgm|*.hgm"

        ' Passing Me makes the form the owner, so the dialog is modal over it, and the code below
        ' runs only after it closes.
        res = openFileDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK
        If res = True Then
            ' This is set while a file is being loaded. It is cleared on each failure path and at
            ' the end of the new-format branch.
            Display_Output_Costom = True
            FilePath = openFileDlg.FileName()
            version_value = CInt(Val(Mid(Application.ProductVersion, 1, 1) & Mid(Application.ProductVersion, 3, 1) & Mid(Application.ProductVersion, 5, 1) & Mid(Application.ProductVersion, 7, 1)))
            ' The path is shown before the file is parsed. Only the newer-version refusal below
            ' hides it again; the other message paths leave it in the toolbar.
            ToolStripTextBox4.Text = FilePath
            ToolStripTextBox4.Visible = True
            ' InitValue(1) = 1 selects the English label; any other value gives the Chinese one.
            ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
            ToolStripLabel4.Visible = True

            Try
                ' First pass over the file: it reads only the header lines to get the file
                ' version, the module version and the model name. The file is opened again later
                ' for the data.
                Using FileReader As New System.IO.StreamReader(FilePath, System.Text.Encoding.UTF8)
                    ' Reads until the model line is found or the stream ends. A file made only of
                    ' "Ver" and "v" lines is read to its end and leaves temp_str empty.
                    Do While (Not FileReader.EndOfStream)
                        ' ReadLine drops the line break, so the "=" position and the character
                        ' positions used below count from the first character of the text.
                        FileLine = FileReader.ReadLine()
                        ' Cuts two characters after "=", the sign and the one after it. A line
                        ' without "=" gives IndexOf -1, so only its first character is dropped.
                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 2)
                        If Mid(FileLine, 1, 3) = "Ver" Then
                            FileVer = Val(Mid(FileLine, 4, 1) & Mid(FileLine, 6, 1) & Mid(FileLine, 8, 1) & Mid(FileLine, 10, 1))
                        ElseIf Mid(FileLine, 1, 1) = "v" Then
                            ' ModuleVer takes the two characters after "v".
                            ModuleVer = Mid(FileLine, 2, 2)
                        Else
                            ' The first line that starts with neither "Ver" nor "v" is taken as
                            ' the model name and ends the header scan. If no such line exists,
                            ' temp_str stays "" and the file is rejected below as the wrong type.
                            temp_str = FileLine.Trim
                            ' Exit Do leaves the Using block, so the reader is closed before the
                            ' data pass opens the same file again.
                            Exit Do
                        End If
                    Loop
                End Using
            Catch ex As Exception
                ' FileVer and ModuleVer are shared fields written as soon as their lines are read.
                ' After a failure they may already hold values from this file, while the model
                ' data and menus are left as they were.
                Display_Output_Costom = False
                ' Every message in this method takes its text and caption from Common.Info, keyed
                ' by a ParaSet.info_Text member, so the wording follows whatever language that
                ' helper serves.
                MsgBox(Common.Info(ParaSet.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                FileClose(FileNumber)
                Return
            End Try


            ' Files below 1431 use the older layout and are handed entirely to OpenFile1.
            If FileVer >= 1431 Then
                ' One Catch covers the version check and all six model branches. An exception
                ' anywhere in the data pass, including on the end-of-file reads inside the PLC
                ' blocks, ends there.
                Try
                    ' argcnt sets how many header lines the data pass skips (argcnt + 1 lines, see
                    ' the header skip below).
                    If FileVer > 1333 Then
                        argcnt = 2
                    Else
                        argcnt = 1
                        ModuleVer = 1
                    End If

                    ' Refuses a file saved by a newer tool than the one running, for example file
                    ' 1452 against tool 1431. It returns before any model data, menu tick or tree
                    ' is changed, so the current configuration stays as it was.
                    If (FileVer > version_value) Then
                        ' Hides the file path shown in the toolbar, because this file is not
                        ' loaded.
                        ToolStripTextBox4.Visible = False
                        ToolStripLabel4.Visible = False
                        ToolStripTextBox4.Text = ""
                        Display_Output_Costom = False
                        ' The refusal happens before InitValue(0) or any menu tick is touched, so
                        ' the tree rebuild would show the previous model if it ran.
                        MsgBox(Common.Info(ParaSet.info_Text.提示更新软件), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                        FileClose(FileNumber)
                        ' Returning here also skips the tree rebuild at the end of the method.
                        Return
                    End If

                    ' Each model branch ticks only its own menu item, then reads the same file
                    ' again from the top. The header lines are skipped by count, not by content.
                    If temp_str = "EVRILIN" Then
                        ' InitValue(0) is written before the file is read again. The tree at the
                        ' end of the method therefore switches to this model even if the data pass
                        ' later fails.
                        InitValue(0) = temp_str
                        ' The six assignments cover each model menu item named in this method, so
                        ' exactly one ends up ticked.
                        EVRILINMenuItem.Checked = True
                        EVRILINEMenuItem.Checked = False
                        EVRILINAMenuItem.Checked = False
                        EVRILINSMenuItem.Checked = False
                        RPU560MenuItem.Checked = False
                        RPU560BMenuItem.Checked = False
                        ' The menu items' Checked states are set before PerformClick runs the
                        ' click handler.
                        EVRILINMenuItem.PerformClick()
                        ' IndataConfig is reset from the InitConfig defaults before any file line
                        ' is applied. Entries the file does not reach keep those defaults.
                        Call InitConfig_Init()
                        ' CopyTo copies every element of InitConfig into IndataConfig from index
                        ' 0. It throws if IndataConfig is shorter, and that exception would land
                        ' in the Catch.
                        InitConfig.CopyTo(IndataConfig, 0)
                        ' FreeFile returns the next unused legacy file number without opening
                        ' anything.
                        FileNumber = FreeFile()
                        ' The Using block disposes the reader on Exit Do, at end of file, and when
                        ' an exception leaves for the Catch.
                        Using FileReader As New System.IO.StreamReader(FilePath, System.Text.Encoding.UTF8)
                            ' The loop stops at end of file or through the Exit Do after the PLC
                            ' table, whichever comes first. A file with no "[PLC]" line is read to
                            ' its end, with every line after the header going to Open_EVRILIN.
                            Do While (Not FileReader.EndOfStream)
                                ' Empty lines cause no error here. IndexOf gives -1, Substring(0)
                                ' returns the empty string, and the line counts toward the header
                                ' or goes to the handler like any other.
                                FileLine = FileReader.ReadLine()
                                ' Unlike the header scan, this keeps everything after "=" alone. A
                                ' line with no "=" is kept whole (IndexOf -1 + 1 = 0), and that is
                                ' how the bare "[PLC]" line is matched.
                                FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                ' From "[PLC]" on, the file is read by position, not by key, in
                                ' this fixed order: timers, counters, functions, one logic count
                                ' line, then count × 16 logic values. The lengths of the PLC
                                ' arrays set how many lines each block takes, so they must match
                                ' the layout that wrote the file. Exit Do ignores anything after
                                ' the table.
                                If FileLine = "[PLC]" Then
                                    ' The loop bounds come from the current array lengths. If
                                    ' PLC_Timer_Data is resized, this block consumes a different
                                    ' number of file lines, and every later block shifts with it.
                                    For arg = 0 To PLC_Timer_Data.Length - 1
                                        ' If the file ends inside a block, ReadLine returns
                                        ' Nothing and the IndexOf call on it throws. That ends in
                                        ' the outer Catch with part of the table already written.
                                        FileLine = FileReader.ReadLine
                                        ' A line without "=" still takes up its slot, so the
                                        ' reading stays aligned. That index keeps whatever value
                                        ' it held before.
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        ' Val reads the leading number and returns 0 when there is
                                        ' none, so "12" gives 12 and "abc" gives 0. The Double is
                                        ' then converted to the array's element type, which Option
                                        ' Strict Off allows without a cast.
                                        PLC_Timer_Data(arg) = Val(FileLine)
                                    Next
                                    ' The counter values follow the timer block directly, one line
                                    ' per element, with the same rule for lines that lack "=".
                                    For arg = 0 To PLC_Counter_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        PLC_Counter_Data(arg) = Val(FileLine)
                                    Next
                                    ' The function block is read the same way, except for the text
                                    ' positions picked out in the Select Case below.
                                    For arg = 0 To PLC_Function_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        ' Within the function block, every 30th entry from 10 to
                                        ' 580 holds text instead of a number. It goes to
                                        ' Config_string_define(279 + (arg - 10) / 30); for example
                                        ' arg 70 goes to 281 and arg 580 to 298. Those
                                        ' PLC_Function_Data slots are not written.
                                        Select Case arg
                                            Case 10
                                                ' The text slots 279 to 298 are written only when
                                                ' the matching line has "=". A line without it
                                                ' leaves the slot's earlier text, unlike the slots
                                                ' 299 to 318 that the EVRILINA branch clears first.
                                                Config_string_define(279) = FileLine
                                            Case 40
                                                Config_string_define(280) = FileLine
                                            Case 70
                                                Config_string_define(281) = FileLine
                                            Case 100
                                                Config_string_define(282) = FileLine
                                            Case 130
                                                Config_string_define(283) = FileLine
                                            Case 160
                                                Config_string_define(284) = FileLine
                                            Case 190
                                                Config_string_define(285) = FileLine
                                            Case 220
                                                Config_string_define(286) = FileLine
                                            Case 250
                                                Config_string_define(287) = FileLine
                                            Case 280
                                                Config_string_define(288) = FileLine
                                            Case 310
                                                Config_string_define(289) = FileLine
                                            Case 340
                                                Config_string_define(290) = FileLine
                                            Case 370
                                                Config_string_define(291) = FileLine
                                            Case 400
                                                Config_string_define(292) = FileLine
                                            Case 430
                                                Config_string_define(293) = FileLine
                                            Case 460
                                                Config_string_define(294) = FileLine
                                            Case 490
                                                Config_string_define(295) = FileLine
                                            Case 520
                                                Config_string_define(296) = FileLine
                                            Case 550
                                                Config_string_define(297) = FileLine
                                            Case 580
                                                Config_string_define(298) = FileLine
                                            Case Else
                                                ' Every position not listed above is stored as a
                                                ' number.
                                                PLC_Function_Data(arg) = Val(FileLine)
                                        End Select
                                    Next
                                    ' This line has no "=" check. At end of file ReadLine returns
                                    ' Nothing and Substring throws, which lands in the outer Catch
                                    ' with the error message.
                                    FileLine = FileReader.ReadLine()
                                    FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                    ' A count line with no leading number gives PLC_Count 0, which
                                    ' skips the logic table but still reaches the Exit Do below.
                                    PLC_Count = Val(FileLine)
                                    If PLC_Count > 0 Then
                                        ' There are 16 values per logic row, so PLC_Count = 3
                                        ' reads 48 lines into rows 0 to 2. A count of 0 or less
                                        ' skips the table.
                                        ReDim alarm_round_file(PLC_Count * 16 - 1)
                                        ' Each of the PLC_Count × 16 lines is read even when it is
                                        ' skipped, so the line count stays in step with the
                                        ' layout.
                                        For arg = 0 To PLC_Count * 16 - 1
                                            FileLine = FileReader.ReadLine
                                            If FileLine.IndexOf("=") = -1 Then Continue For
                                            FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                            ' Val returns a Double that is narrowed to Byte here.
                                            ' A value over 255 or below 0 raises
                                            ' OverflowException, which goes to the outer Catch,
                                            ' and a fraction is rounded.
                                            alarm_round_file(arg) = Val(FileLine)
                                        Next
                                        ' Only rows 0 to PLC_Count - 1 are written; any rows past
                                        ' the count keep whatever they held. PLC_Logic_Data must
                                        ' have at least PLC_Count rows of 16 columns, or the index
                                        ' throws into the Catch.
                                        For arg = 0 To PLC_Count - 1
                                            For arg_bit = 0 To 15
                                                ' Row r, column b comes from flat index r * 16 + b;
                                                ' for example row 2, bit 5 is element 37.
                                                PLC_Logic_Data(arg, arg_bit) = alarm_round_file(arg * 16 + arg_bit)
                                            Next
                                        Next
                                    End If
                                    ' After the table, the reader is closed, and no line after
                                    ' "[PLC]" is ever passed to Open_EVRILIN.
                                    Exit Do
                                Else
                                    ' headerCount starts at 0, so the first argcnt + 1 lines are
                                    ' skipped before any line is passed on. With argcnt = 2 that
                                    ' is three lines; with argcnt = 1 it is two.
                                    If headerCount > argcnt Then
                                        ' The line is passed with the current index. The returned
                                        ' index plus one is where the next line goes.
                                        configIndex = Open_EVRILIN(configIndex, FileLine)
                                        configIndex += 1
                                    Else
                                        ' Header lines are counted, not checked. A file whose
                                        ' header has more or fewer lines shifts every later entry
                                        ' passed to the handler by that difference.
                                        headerCount += 1
                                    End If
                                End If
                            Loop
                        End Using
                        ' ToolStripTB4, ReadWriteFlag and fr are set the same way after every
                        ' successful model load.
                        ToolStripTB4 = False
                        ReadWriteFlag = 1
                        fr.Enabled = False
                        fr.Enabled = True
                    ElseIf temp_str = "EVRILINE" Then
                        ' The EVRILINE branch repeats the EVRILIN steps with its own menu item and
                        ' Open_EVRILINE. Like EVRILIN, and unlike the EVRILINA and EVRILINS
                        ' branches, it copies nothing into the language tables afterwards.
                        InitValue(0) = temp_str
                        EVRILINMenuItem.Checked = False
                        EVRILINEMenuItem.Checked = True
                        EVRILINAMenuItem.Checked = False
                        EVRILINSMenuItem.Checked = False
                        RPU560MenuItem.Checked = False
                        RPU560BMenuItem.Checked = False
                        EVRILINEMenuItem.PerformClick()
                        Call InitConfig_Init()
                        InitConfig.CopyTo(IndataConfig, 0)
                        FileNumber = FreeFile()
                        Using FileReader As New System.IO.StreamReader(FilePath, System.Text.Encoding.UTF8)
                            Do While (Not FileReader.EndOfStream)
                                FileLine = FileReader.ReadLine()
                                FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                ' Same positional "[PLC]" layout as the EVRILIN branch; only the
                                ' per-line handler differs.
                                If FileLine = "[PLC]" Then
                                    ' The k loops mirror the arg loops of the EVRILIN branch block
                                    ' for block, so both models consume the same number of lines
                                    ' after "[PLC]".
                                    For k = 0 To PLC_Timer_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        PLC_Timer_Data(k) = Val(FileLine)
                                    Next
                                    For k = 0 To PLC_Counter_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        PLC_Counter_Data(k) = Val(FileLine)
                                    Next
                                    For k = 0 To PLC_Function_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        ' The same 20 positions map to the same slots 279 to 298
                                        ' as in the EVRILIN branch, so a function block written
                                        ' for one of these models lines up with the other.
                                        Select Case k
                                            Case 10
                                                Config_string_define(279) = FileLine
                                            Case 40
                                                Config_string_define(280) = FileLine
                                            Case 70
                                                Config_string_define(281) = FileLine
                                            Case 100
                                                Config_string_define(282) = FileLine
                                            Case 130
                                                Config_string_define(283) = FileLine
                                            Case 160
                                                Config_string_define(284) = FileLine
                                            Case 190
                                                Config_string_define(285) = FileLine
                                            Case 220
                                                Config_string_define(286) = FileLine
                                            Case 250
                                                Config_string_define(287) = FileLine
                                            Case 280
                                                Config_string_define(288) = FileLine
                                            Case 310
                                                Config_string_define(289) = FileLine
                                            Case 340
                                                Config_string_define(290) = FileLine
                                            Case 370
                                                Config_string_define(291) = FileLine
                                            Case 400
                                                Config_string_define(292) = FileLine
                                            Case 430
                                                Config_string_define(293) = FileLine
                                            Case 460
                                                Config_string_define(294) = FileLine
                                            Case 490
                                                Config_string_define(295) = FileLine
                                            Case 520
                                                Config_string_define(296) = FileLine
                                            Case 550
                                                Config_string_define(297) = FileLine
                                            Case 580
                                                Config_string_define(298) = FileLine
                                            Case Else
                                                PLC_Function_Data(k) = Val(FileLine)
                                        End Select
                                    Next
                                    FileLine = FileReader.ReadLine()
                                    FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                    PLC_Count = Val(FileLine)
                                    If PLC_Count > 0 Then
                                        ReDim alarm_round_file(PLC_Count * 16 - 1)
                                        For k = 0 To PLC_Count * 16 - 1
                                            FileLine = FileReader.ReadLine
                                            If FileLine.IndexOf("=") = -1 Then Continue For
                                            FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                            alarm_round_file(k) = Val(FileLine)
                                        Next
                                        For k = 0 To PLC_Count - 1
                                            For k1 = 0 To 15
                                                PLC_Logic_Data(k, k1) = alarm_round_file(k * 16 + k1)
                                            Next
                                        Next
                                    End If
                                    Exit Do
                                Else
                                    If headerCount > argcnt Then
                                        ' Lines after the header go to Open_EVRILINE in file
                                        ' order. What it returns, plus one, is the slot index for
                                        ' the next line.
                                        configIndex = Open_EVRILINE(configIndex, FileLine)
                                        configIndex += 1
                                    Else
                                        headerCount += 1
                                    End If
                                End If
                            Loop
                        End Using

                        ReadWriteFlag = 1
                        fr.Enabled = False
                        fr.Enabled = True
                        ToolStripTB4 = False
                    ElseIf temp_str = "EVRILINA" Then
                        ' The EVRILINA branch starts like EVRILIN. After the logic table, it also
                        ' reads the extra strings, and then it copies the loaded strings into a
                        ' language table.
                        InitValue(0) = temp_str
                        EVRILINMenuItem.Checked = False
                        EVRILINEMenuItem.Checked = False
                        EVRILINAMenuItem.Checked = True
                        EVRILINSMenuItem.Checked = False
                        RPU560MenuItem.Checked = False
                        RPU560BMenuItem.Checked = False
                        EVRILINAMenuItem.PerformClick()
                        Call InitConfig_Init()
                        InitConfig.CopyTo(IndataConfig, 0)
                        FileNumber = FreeFile()
                        Using FileReader As New System.IO.StreamReader(FilePath, System.Text.Encoding.UTF8)
                            Do While (Not FileReader.EndOfStream)
                                FileLine = FileReader.ReadLine()
                                FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                ' Same "[PLC]" layout as EVRILIN. The EVRILINA layout also has 20
                                ' string lines after the logic table.
                                If FileLine = "[PLC]" Then
                                    ' The numb loops follow the same block order and counts as the
                                    ' EVRILIN branch, so the extra strings start right after the
                                    ' last logic line.
                                    For numb = 0 To PLC_Timer_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        PLC_Timer_Data(numb) = Val(FileLine)
                                    Next
                                    For numb = 0 To PLC_Counter_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        PLC_Counter_Data(numb) = Val(FileLine)
                                    Next
                                    For numb = 0 To PLC_Function_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        Select Case numb
                                            Case 10
                                                Config_string_define(279) = FileLine
                                            Case 40
                                                Config_string_define(280) = FileLine
                                            Case 70
                                                Config_string_define(281) = FileLine
                                            Case 100
                                                Config_string_define(282) = FileLine
                                            Case 130
                                                Config_string_define(283) = FileLine
                                            Case 160
                                                Config_string_define(284) = FileLine
                                            Case 190
                                                Config_string_define(285) = FileLine
                                            Case 220
                                                Config_string_define(286) = FileLine
                                            Case 250
                                                Config_string_define(287) = FileLine
                                            Case 280
                                                Config_string_define(288) = FileLine
                                            Case 310
                                                Config_string_define(289) = FileLine
                                            Case 340
                                                Config_string_define(290) = FileLine
                                            Case 370
                                                Config_string_define(291) = FileLine
                                            Case 400
                                                Config_string_define(292) = FileLine
                                            Case 430
                                                Config_string_define(293) = FileLine
                                            Case 460
                                                Config_string_define(294) = FileLine
                                            Case 490
                                                Config_string_define(295) = FileLine
                                            Case 520
                                                Config_string_define(296) = FileLine
                                            Case 550
                                                Config_string_define(297) = FileLine
                                            Case 580
                                                Config_string_define(298) = FileLine
                                            Case Else
                                                PLC_Function_Data(numb) = Val(FileLine)
                                        End Select
                                    Next
                                    ' The count line still comes right after the function block in
                                    ' this layout; the 20 extra strings come only after the logic
                                    ' rows.
                                    FileLine = FileReader.ReadLine()
                                    FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                    PLC_Count = Val(FileLine)
                                    If PLC_Count > 0 Then
                                        ReDim alarm_round_file(PLC_Count * 16 - 1)
                                        For numb = 0 To PLC_Count * 16 - 1
                                            FileLine = FileReader.ReadLine
                                            If FileLine.IndexOf("=") = -1 Then Continue For
                                            FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                            alarm_round_file(numb) = Val(FileLine)
                                        Next
                                        For numb = 0 To PLC_Count - 1
                                            For numb_bit = 0 To 15
                                                PLC_Logic_Data(numb, numb_bit) = alarm_round_file(numb * 16 + numb_bit)
                                            Next
                                        Next
                                    End If
                                    ' The 20 extra strings in slots 299 to 318 are cleared first.
                                    ' A slot whose line lacks "=" then ends up empty instead of
                                    ' keeping text from an earlier load.
                                    For numb = 1 To 20
                                        Config_string_define(298 + numb) = ""
                                    Next
                                    ' These 20 lines follow the logic table directly, in slot
                                    ' order 299 to 318.
                                    If FileVer >= 1413 Then
                                        ' A line without "=" leaves its slot as the "" set just
                                        ' above. If the file ends before the 20th line, ReadLine
                                        ' gives Nothing, and the IndexOf call throws into the
                                        ' Catch after the earlier slots are already filled.
                                        For numb = 1 To 20
                                            FileLine = FileReader.ReadLine
                                            If FileLine.IndexOf("=") = -1 Then Continue For
                                            FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                            ' Slot 298 + numb maps numb 1 to slot 299 and numb 20
                                            ' to slot 318.
                                            Config_string_define(298 + numb) = FileLine
                                        Next
                                    End If
                                    Exit Do
                                Else
                                    If headerCount > argcnt Then
                                        ' Open_EVRILINA receives each line after the header, up to
                                        ' "[PLC]", together with the current slot index.
                                        configIndex = Open_EVRILINA(configIndex, FileLine)
                                        configIndex += 1
                                    Else
                                        headerCount += 1
                                    End If
                                End If
                            Loop
                        End Using
                        ' Copies entries 0 to &H116 (278) into the language tables. It stops just
                        ' before slot 279, where the PLC function texts begin, so those texts stay
                        ' only in Config_string_define.
                        configIndex = 0
                        ' The loop runs 279 times, for indexes 0 through 278.
                        Do While (configIndex <= &H116&)
                            ' InitValue(1) = 0 is the case where the Chinese labels are shown (see
                            ' the label text set above). In that case the loaded strings replace
                            ' the CN table.
                            If InitValue(1) = 0 Then
                                ' The copy goes index by index, so Config_string_define_CN must
                                ' have at least 279 entries, or the index throws into the Catch
                                ' after the data is already loaded.
                                Config_string_define_CN(configIndex) = Config_string_define(configIndex)
                            ElseIf FileVer < 1345 Then
                                Config_string_define_US(configIndex) = Config_string_define(configIndex)
                            End If
                            configIndex += 1
                        Loop
                        ReadWriteFlag = 1
                        fr.Enabled = False
                        fr.Enabled = True
                        ToolStripTB4 = False
                    ElseIf temp_str = "EVRILINS" Then
                        ' The EVRILINS branch reads like EVRILIN, then makes the same
                        ' language-table copy as EVRILINA.
                        InitValue(0) = temp_str
                        EVRILINMenuItem.Checked = False
                        EVRILINEMenuItem.Checked = False
                        EVRILINAMenuItem.Checked = False
                        EVRILINSMenuItem.Checked = True
                        RPU560MenuItem.Checked = False
                        RPU560BMenuItem.Checked = False
                        EVRILINSMenuItem.PerformClick()
                        Call InitConfig_Init()
                        InitConfig.CopyTo(IndataConfig, 0)
                        FileNumber = FreeFile()
                        Using FileReader As New System.IO.StreamReader(FilePath, System.Text.Encoding.UTF8)
                            Do While (Not FileReader.EndOfStream)
                                FileLine = FileReader.ReadLine()
                                FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                ' Same positional "[PLC]" layout as EVRILIN, without the extra
                                ' strings of EVRILINA.
                                If FileLine = "[PLC]" Then
                                    ' The k_elements loops consume the same number of lines per
                                    ' block as the other EVRILIN-family branches.
                                    For k_elements = 0 To PLC_Timer_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        PLC_Timer_Data(k_elements) = Val(FileLine)
                                    Next
                                    For k_elements = 0 To PLC_Counter_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        PLC_Counter_Data(k_elements) = Val(FileLine)
                                    Next
                                    For k_elements = 0 To PLC_Function_Data.Length - 1
                                        FileLine = FileReader.ReadLine
                                        If FileLine.IndexOf("=") = -1 Then Continue For
                                        FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                        Select Case k_elements
                                            Case 10
                                                Config_string_define(279) = FileLine
                                            Case 40
                                                Config_string_define(280) = FileLine
                                            Case 70
                                                Config_string_define(281) = FileLine
                                            Case 100
                                                Config_string_define(282) = FileLine
                                            Case 130
                                                Config_string_define(283) = FileLine
                                            Case 160
                                                Config_string_define(284) = FileLine
                                            Case 190
                                                Config_string_define(285) = FileLine
                                            Case 220
                                                Config_string_define(286) = FileLine
                                            Case 250
                                                Config_string_define(287) = FileLine
                                            Case 280
                                                Config_string_define(288) = FileLine
                                            Case 310
                                                Config_string_define(289) = FileLine
                                            Case 340
                                                Config_string_define(290) = FileLine
                                            Case 370
                                                Config_string_define(291) = FileLine
                                            Case 400
                                                Config_string_define(292) = FileLine
                                            Case 430
                                                Config_string_define(293) = FileLine
                                            Case 460
                                                Config_string_define(294) = FileLine
                                            Case 490
                                                Config_string_define(295) = FileLine
                                            Case 520
                                                Config_string_define(296) = FileLine
                                            Case 550
                                                Config_string_define(297) = FileLine
                                            Case 580
                                                Config_string_define(298) = FileLine
                                            Case Else
                                                PLC_Function_Data(k_elements) = Val(FileLine)
                                        End Select
                                    Next
                                    FileLine = FileReader.ReadLine()
                                    FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                    PLC_Count = Val(FileLine)
                                    If PLC_Count > 0 Then
                                        ReDim alarm_round_file(PLC_Count * 16 - 1)
                                        For k_elements = 0 To PLC_Count * 16 - 1
                                            FileLine = FileReader.ReadLine
                                            If FileLine.IndexOf("=") = -1 Then Continue For
                                            FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                            alarm_round_file(k_elements) = Val(FileLine)
                                        Next
                                        For k_elements = 0 To PLC_Count - 1
                                            For k_bit = 0 To 15
                                                PLC_Logic_Data(k_elements, k_bit) = alarm_round_file(k_elements * 16 + k_bit)
                                            Next
                                        Next
                                    End If
                                    Exit Do
                                Else
                                    If headerCount > argcnt Then
                                        ' Open_EVRILINS receives each line after the header, up to
                                        ' "[PLC]", together with the running slot index.
                                        configIndex = Open_EVRILINS(configIndex, FileLine)
                                        configIndex += 1
                                    Else
                                        headerCount += 1
                                    End If
                                End If
                            Loop
                        End Using
                        ' Same copy of entries 0 to 278 as in the EVRILINA branch, for the same
                        ' reason.
                        configIndex = 0
                        Do While (configIndex <= &H116&)
                            If InitValue(1) = 0 Then
                                Config_string_define_CN(configIndex) = Config_string_define(configIndex)
                            ElseIf FileVer < 1345 Then
                                Config_string_define_US(configIndex) = Config_string_define(configIndex)
                            End If
                            configIndex += 1
                        Loop
                        ReadWriteFlag = 1
                        fr.Enabled = False
                        fr.Enabled = True
                        ToolStripTB4 = False
                    ElseIf temp_str = "RPU560A" Or temp_str = "RPU560" Then
                        ' InitValue(0) keeps the exact model text from the file. The tree
                        ' selection at the end of the method relies on it.
                        InitValue(0) = temp_str
                        EVRILINMenuItem.Checked = False
                        EVRILINEMenuItem.Checked = False
                        EVRILINAMenuItem.Checked = False
                        EVRILINSMenuItem.Checked = False
                        RPU560MenuItem.Checked = True
                        RPU560BMenuItem.Checked = False
                        RPU560MenuItem.PerformClick()
                        Call InitConfig_Init()
                        ' This branch takes no FreeFile number, so FileNumber stays at its default
                        ' of 0 if the Catch runs.
                        InitConfig.CopyTo(IndataConfig, 0)
                        ' The RPU560 layouts have no "[PLC]" section. Every line after the skipped
                        ' header goes to Open_RPU560 until end of file.
                        Using FileReader As New System.IO.StreamReader(FilePath, System.Text.Encoding.UTF8)
                            ' With no section marker to stop at, this loop ends only at end of
                            ' file.
                            Do While (Not FileReader.EndOfStream)
                                FileLine = FileReader.ReadLine()
                                FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                If headerCount > argcnt Then
                                    ' Every line after the header, including empty ones, reaches
                                    ' Open_RPU560 with the running index.
                                    configIndex = Open_RPU560(configIndex, FileLine)
                                    configIndex += 1
                                Else
                                    headerCount += 1
                                End If
                            Loop
                        End Using
                        ReadWriteFlag = 1
                        fr.Enabled = False
                        fr.Enabled = True
                        ToolStripTB4 = False
                    ElseIf temp_str = "RPU560B" Or temp_str = "RPU560B" Then
                        ' RPU560B ticks RPU560BMenuItem and uses Open_RPU560B. At the end of the
                        ' method, it is the only RPU value with its own tree routine.
                        InitValue(0) = temp_str
                        EVRILINMenuItem.Checked = False
                        EVRILINEMenuItem.Checked = False
                        EVRILINAMenuItem.Checked = False
                        EVRILINSMenuItem.Checked = False
                        RPU560BMenuItem.Checked = True
                        RPU560MenuItem.Checked = False
                        RPU560BMenuItem.PerformClick()
                        Call InitConfig_Init()
                        InitConfig.CopyTo(IndataConfig, 0)
                        ' As with RPU560, every line after the header goes to Open_RPU560B, and
                        ' the file is read to its end.
                        Using FileReader As New System.IO.StreamReader(FilePath, System.Text.Encoding.UTF8)
                            Do While (Not FileReader.EndOfStream)
                                FileLine = FileReader.ReadLine()
                                FileLine = FileLine.Substring(FileLine.IndexOf("=") + 1)
                                If headerCount > argcnt Then
                                    ' The handler is called once for each line after the header.
                                    ' What it returns, plus one, is the index for the next line.
                                    configIndex = Open_RPU560B(configIndex, FileLine)
                                    configIndex += 1
                                Else
                                    headerCount += 1
                                End If
                            Loop
                        End Using
                        ReadWriteFlag = 1
                        fr.Enabled = False
                        fr.Enabled = True
                        ToolStripTB4 = False
                    Else
                        ' A model name that matches no branch leaves InitValue(0), the menu ticks
                        ' and the loaded data as they were, so the tree at the end is rebuilt for
                        ' the previous model.
                        MsgBox(Common.Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                        FileClose(FileNumber)
                    End If
                    ' This is reached after any of the six model branches or after the wrong-type
                    ' message. The Catch below clears the flag on the exception path.
                    Display_Output_Costom = False
                Catch ex As Exception
                    ' Values are written as each line is read. So when an exception arrives here,
                    ' the menu ticks, IndataConfig and any PLC arrays already reached hold values
                    ' from the new file, mixed with defaults or older values for the rest. Nothing
                    ' is rolled back.
                    Display_Output_Costom = False
                    MsgBox(Common.Info(ParaSet.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                    FileClose(FileNumber)
                End Try
            Else
                ' OpenFile1 receives only the path. FileVer and ModuleVer from the header pass
                ' stay set in their fields, and the model name in temp_str is not passed on.
                OpenFile1(FilePath)
            End If

        End If
        ' This runs even when the dialog is cancelled or the data pass fails (a failed header pass
        ' returns above), so the tree is rebuilt from the current InitValue(0).
        Sensor_Tree_display()
        'treeview refresh
        If InitValue(0) = "EVRILIN" Then
            ' Each EVRILIN-family model has its own tree language routine, chosen by the exact
            ' model text stored in InitValue(0).
            TreeLanguage()
        ElseIf InitValue(0) = "EVRILINE" Then
            TreeLanguage_9000E()
        ElseIf InitValue(0) = "EVRILINA" Then
            TreeLanguage_9000A()
        ElseIf InitValue(0) = "EVRILINS" Then
            TreeLanguage_9000S()
        ElseIf InitValue(0) = "RPU560B" Then
            TreeLanguage_RPU560B()
        Else
            ' The Else branch covers "RPU560", "RPU560A" and any other InitValue(0), including a
            ' value that no load in this method has set.
            TreeLanguage_RPU560()
        End If

    End Sub

#End Region
End Class
