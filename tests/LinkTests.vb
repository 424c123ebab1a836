Imports System.Reflection

''' <summary>
''' The jobs that talk to a controller, each started from the program's own window against the
''' controller stand-in (stubs/Controller) on a pseudo-terminal (see StandIn).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LinkTests

    ''' <summary>Starts the main window as startAs and joins it to the stand-in as the user does; returns when the model is detected as name.</summary>
    Private Shared Function Connect(ctl As StandIn, startAs As String, name As String) As FrmMain
        ' The window starts as startAs and is then joined through the same toolbar controls a user
        ' would use. The function returns only once detection has put name into InitValue(0),
        ' WorkNum is back at 2 and ComData_Err is clear.
        Dim main = StartMain(startAs)
        WaitFor(Function() WorkNum < 2, 5)                                      ' the start on "USB" failed: the next link detects
        main.ToolStripSplitButton1.SelectedItem = ctl.Port
        main.ToolStripTextBox3.Text = "5"
        ' startAs and name can differ, because detection overwrites InitValue(0) with the
        ' controller's model. For example, Connect(ctl, "EVRILINE", "EVRILIN") waits for the model
        ' to change away from the one the window started as.
        If WaitFor(Function() InitValue(0) = name And WorkNum = 2 And Not ComData_Err, 30) Then Return main
        ' Assert.Fail throws, and the caller never gets the window to put in its own Finally, so
        ' the window has to be released here first.
        Leave(main)
        Assert.Fail("no " & name & " detected")
        Return Nothing
    End Function

    ''' <summary>
    ''' The status label holds the Info text for 已连接 while the link is up. The tests pair this check
    ''' with COM.IsOpen or WorkNum to tell a working link from an open port.
    ''' </summary>
    Private Shared Function Linked(main As FrmMain) As Boolean
        Return main.ToolStripStatusLabel2.Text = Info(info_Text.已连接)
    End Function

    ''' <summary>Presses Ctrl+J, Ctrl+Z in the main window: the hidden calibration pages show.</summary>
    Private Shared Sub ShowCalibration(main As FrmMain)
        ' OnKeyPress is protected, so it is reached by reflection on Form. Calling it raises the
        ' form's KeyPress as a real key press would, without the window needing focus.
        Dim press = GetType(Form).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Chr(10) and Chr(26) are the characters that Ctrl+J and Ctrl+Z produce, and they are sent
        ' in that order.
        press.Invoke(main, {New KeyPressEventArgs(Chr(10))})
        press.Invoke(main, {New KeyPressEventArgs(Chr(26))})
    End Sub

    ''' <summary>Waits until the stand-in has taken line (its output comes a little after the program's echo).</summary>
    Private Shared Function Took(ctl As StandIn, line As String) As Boolean
        Return WaitFor(Function() ctl.Writes.Contains(line), 5)
    End Function

    <Test>
    Public Sub PortBaudAndAddressPickedThenTheModelIsDetected()
        ' Boxes puts the text of every message box it answers into seen. Checking seen is empty at
        ' the end shows that no box came up at all during detection and the later steps.
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9030"), answering = Boxes(seen)
            Dim main = StartMain("EVRILIN")
            Try
                main.ToolStripButton7.PerformClick()                            ' J3.2
                Assert.That(main.ToolStripSplitButton1.Items.Contains(ctl.Port))
                main.ToolStripSplitButton1.SelectedItem = ctl.Port              ' J3.1
                Assert.That(COM.IsOpen And COM.PortName = ctl.Port)
                main.ToolStripTextBox3.Text = "4"                               ' J3.4: no controller on 4
                Assert.That(WaitFor(Function() main.ToolStripStatusLabel2.Text = Info(info_Text.未连接), 10))
                ' A failed detection leaves the model the window was started with.
                Assert.That(InitValue(0), [Is].EqualTo("EVRILIN"))
                main.ToolStripTextBox3.Text = "5"
                Assert.That(WaitFor(Function() InitValue(0) = "EVRILINA" And WorkNum = 2, 30))   ' J1.2
                ' ControlSoftVer comes from the controller during detection, as ControlType does.
                Assert.That(ControlType, [Is].EqualTo(9030))
                Assert.That(ControlSoftVer, [Is].EqualTo(120))
                Assert.That(main.EVRILINAMenuItem.Checked And Not main.EVRILINMenuItem.Checked)
                Assert.That(Node(main.TreeView1.Nodes, &H101101), [Is].Not.Null)   ' the EVRILINA tree's power page
                Assert.That(ModConfig(13), [Is].EqualTo(45))                     ' the controller's configuration, read at detection
                main.ToolStripMenuItem4.PerformClick()                          ' J3.3: closes the port; the next exchange reopens it
                ' Reopening is lazy: waiting for COM.IsOpen together with Linked shows that the
                ' next poll opened the port again by itself.
                Assert.That(WaitFor(Function() COM.IsOpen And Linked(main), 10))
                Assert.That(COM.BaudRate, [Is].EqualTo(19200))
                Assert.That(seen, [Is].Empty)
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub ReadConfigurationShowsTheControllersValues()
        Dim seen As New List(Of String)
        ' The Boxes answer reads confirm on each box. Flipping it between clicks turns the
        ' confirmation from Cancel (first click) to OK (the read).
        Dim confirm = False
        Using ctl As New StandIn("9000"), answering = Boxes(seen, Function(t) If(confirm, DialogResult.OK, DialogResult.Cancel))
            Dim main = Connect(ctl, "EVRILINE", "EVRILIN")
            Try
                main.ToolStripButton9.PerformClick()                            ' refused at the confirm: nothing read
                Assert.That(ComCmd.RConfig, [Is].False)
                ' 1 is the value before any read. The controller's 5 replaces it only after the
                ' confirmed read, and 13 picks up the 45 that the first test saw in ModConfig at
                ' detection.
                Assert.That(IndataConfig(93), [Is].EqualTo(1))
                confirm = True
                ReadConfiguration(main, seen)
                Assert.That(IndataConfig(93), [Is].EqualTo(5))
                Assert.That(IndataConfig(13), [Is].EqualTo(45))
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H106000)
                Assert.That(CType(main.fr, Frm_Module).TrackBar1.Value, [Is].EqualTo(5))   ' the module address the controller holds
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub WriteConfigurationSendsOnlyTheChangedWordWithConfirmCancelAndRetry()
        Dim seen As New List(Of String)
        ' confirm chooses the FrmWarning answer: Button1 when true, Button2 otherwise. cancel
        ' makes the VisibleChanged handler press main.Button1 the first time it shows, and then
        ' clears itself so later writes run to the end.
        Dim confirm = False, cancel = False
        Using ctl As New StandIn("9000"),
              answering = Boxes(seen, Function(t)
                                          If t <> Info(info_Text.写入数据失败) Or ctl.Running Then Return DialogResult.OK
                                          ctl.Start()                           ' a failed word is retried once the controller is back
                                          Return DialogResult.Retry
                                      End Function),
              warning = Answer(Of FrmWarning)(Sub(d) If confirm Then d.Button1.PerformClick() Else d.Button2.PerformClick())
            Dim main = Connect(ctl, "EVRILINE", "EVRILIN")
            AddHandler main.Button1.VisibleChanged, Sub() If cancel And main.Button1.Visible Then cancel = False : main.Button1.PerformClick()
            Try
                ' Reading first brings every value the page holds to the controller's own, so the
                ' one combo box change below is the only word that differs.
                ReadConfiguration(main, seen)
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H106000)
                CType(main.fr, Frm_Module).ComboBox3.SelectedIndex = 1          ' word 94, register &H1201
                main.ToolStripButton8.PerformClick()                            ' not confirmed: nothing is written
                Assert.That(ComCmd.WConfig, [Is].False)

                confirm = True
                cancel = True
                seen.Clear()
                main.ToolStripButton8.PerformClick()                            ' confirmed, then Cancel as soon as it shows
                ' WaitFor also waits for WorkNum to return to 2, so the cancelled job has ended
                ' before the order of the two boxes is checked. seen is joined into the failure
                ' message.
                Assert.That(WaitFor(Function() seen.Count = 2 And WorkNum = 2, 30), String.Join(" | ", seen))
                Assert.That(seen, [Is].EqualTo({Info(info_Text.确定要取消), Info(info_Text.写入数据失败)}))

                ctl.Stop()
                seen.Clear()
                main.ToolStripButton8.PerformClick()                            ' the word fails: Retry once the controller is back
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.模块配置写入完成)) And WorkNum = 2, 30), String.Join(" | ", seen))
                ReadConfiguration(main, seen)
                Assert.That(IndataConfig(94), [Is].EqualTo(1))                  ' the controller holds it
                ' Writes holds a single FC6 1201 1, which is Modbus write-single-register to
                ' &H1201 with value 1. The cancelled write and the attempt made while stopped add
                ' no entry, and the unchanged words are never sent.
                Assert.That(ctl.Writes, [Is].EqualTo({"FC6 1201 1"}))           ' the changed word only, once
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub StatusBarShowsTheLinkAndTheAlarmAndLosesTheLinkWhenTheControllerStops()
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9000"), answering = Boxes(seen)
            Dim main = Connect(ctl, "EVRILINE", "EVRILIN")
            Try
                Assert.That(WaitFor(Function() Linked(main) And main.ToolStripStatusLabel6.Text = Info(info_Text.警告报警), 5))
                Assert.That(main.ToolStripStatusLabel6.BackColor, [Is].EqualTo(Drawing.Color.Yellow))
                Assert.That(main.ToolStripButton8.Enabled And main.ToolStripButton9.Enabled)
                ctl.SetRegister(0, 2)                                           ' a shutdown alarm comes up
                Assert.That(WaitFor(Function() main.ToolStripStatusLabel6.Text = Info(info_Text.停机报警), 5))
                ctl.Stop()
                Assert.That(WaitFor(Function() main.ToolStripStatusLabel2.Text = Info(info_Text.未连接), 10))
                ' While unlinked, both the read and the write configuration buttons are disabled.
                Assert.That(main.ToolStripButton8.Enabled Or main.ToolStripButton9.Enabled, [Is].False)
                ctl.Start()                                                     ' back: detected again
                ' This wait allows longer than the others because the controller must first be
                ' detected again from scratch.
                Assert.That(WaitFor(Function() Linked(main) And WorkNum = 2 And main.ToolStripStatusLabel6.Text = Info(info_Text.警告报警), 15))
                Assert.That(seen, [Is].Empty)
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub StateAndDin16PagesRefreshAndRemoteCommandsSetTheirCoils()
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9000"), answering = Boxes(seen)
            Dim main = Connect(ctl, "EVRILINE", "EVRILIN")
            Try
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H110000)
                Dim state = CType(main.fr, Frm_EVRILIN_Data)
                Assert.That(WaitFor(Function() state.Label9.Text = "1500r/min", 5), state.Label9.Text)
                ctl.SetRegister(&H105, 1450)
                Assert.That(WaitFor(Function() state.Label9.Text = "1450r/min", 5), state.Label9.Text)
                state.Button17.PerformClick()                                   ' J7.1 emergency stop: coil 1
                ' FF00 is the Modbus write-single-coil value for on, so each remote command
                ' switches one coil on.
                Assert.That(Took(ctl, "FC5 0001 FF00"), String.Join(" | ", ctl.Writes))
                state.Button18.PerformClick()                                   ' start: coil 3
                Assert.That(Took(ctl, "FC5 0003 FF00"), String.Join(" | ", ctl.Writes))

                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H112000)
                Dim din = CType(main.fr, Frm_DIN16_Data)
                ' RealTimeData(208) holds the inputs as bits: 5 is binary 101, inputs 1 and 3.
                ' Setting &H500 to 2 (binary 10) leaves input 2 only.
                Assert.That(WaitFor(Function() din.GroupBox17.Visible And RealTimeData(208) = 5, 5))   ' inputs 1 and 3 closed
                ctl.SetRegister(&H500, 2)
                Assert.That(WaitFor(Function() RealTimeData(208) = 2, 5))
                Assert.That(seen, [Is].Empty)
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub Hmp300PageShowsTheMeasuredWords()
        Using ctl As New StandIn("9030")
            ' This is set before Connect, so the value is already in place when the configuration
            ' is read at detection.
            ctl.SetRegister(&H1219, 1)                                          ' word 118: HMP300 fitted
            Dim main = Connect(ctl, "EVRILINE", "EVRILINA")
            Try
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H11B000)
                Assert.That(TypeOf main.fr Is Frm_HMP300_电量)
                ctl.SetRegister(&H7809, 1234)                                   ' the page's first word
                ctl.SetRegister(&H785B, 4321)                                   ' its last
                ' &H785B minus &H7809 is 82, and 528 minus 446 is also 82, so the page's registers
                ' land in RealTimeData in order from index 446.
                Assert.That(WaitFor(Function() RealTimeData(446) = 1234 And RealTimeData(528) = 4321, 5), RealTimeData(446) & " " & RealTimeData(528))
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub EventLogIsReadNewestFirstAndCleared()
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9000"), answering = Boxes(seen)
            Dim main = Connect(ctl, "EVRILINE", "EVRILIN")
            Try
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H110200)
                Dim page = CType(main.fr, Frm_EVRILIN_Event)
                page.Button1.PerformClick()
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.读历史记录成功)), 10), String.Join(" | ", seen))
                ' Two records come back, the later one in row 0; cells 3 and 4 hold the date and
                ' the time.
                Assert.That(page.DataGridView1.Rows.Count, [Is].EqualTo(2))
                Assert.That(page.DataGridView1.Rows(0).Cells(3).Value & " " & page.DataGridView1.Rows(0).Cells(4).Value, [Is].EqualTo("2024-03-16 11:05:16"))
                Assert.That(page.DataGridView1.Rows(1).Cells(3).Value & " " & page.DataGridView1.Rows(1).Cells(4).Value, [Is].EqualTo("2024-03-15 10:30:00"))

                seen.Clear()
                page.Button2.PerformClick()                                     ' confirmed
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.清除历史记录成功)), 10), String.Join(" | ", seen))
                Assert.That(page.DataGridView1.Rows.Count, [Is].EqualTo(0))
                Assert.That(Took(ctl, "FC6 6001 0"))
                ' Clearing writes 0 to &H6000 and then to &H6001, in that order. Took waits for
                ' the second write, which is the last one.
                Assert.That(ctl.Writes, [Is].EqualTo({"FC6 6000 0", "FC6 6001 0"}))
                seen.Clear()
                page.Button1.PerformClick()                                     ' the controller holds no records now
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.读历史记录成功)), 10), String.Join(" | ", seen))
                Assert.That(page.DataGridView1.Rows.Count, [Is].EqualTo(0))
                seen.Clear()
                ctl.SetRegister(&H6000, &HFFFF)                                 ' a cleared log may also count FFFF
                page.Button1.PerformClick()
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.读历史记录成功)), 10), String.Join(" | ", seen))
                ' A count of FFFF gives no rows, just as 0 does after the clear.
                Assert.That(page.DataGridView1.Rows.Count, [Is].EqualTo(0))
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub GatedOperationsRefuseAWrongPasswordAndPassTheControllersOne()
        Dim seen As New List(Of String)
        ' typed is what the InPW2 answer enters, and tries counts its prompts. The second prompt
        ' in a round is cancelled with Button2, so a refused password ends after one further
        ' prompt.
        Dim typed = "", tries = 0
        Using ctl As New StandIn("9030"), answering = Boxes(seen),
              prompt = Answer(Of InPW2)(Sub(d)
                                            tries += 1
                                            If tries = 2 Then d.Button2.PerformClick() : Return   ' gives up after the refusal
                                            d.TextBox1.Text = typed
                                            d.Button1.PerformClick()
                                        End Sub)
            Dim main = Connect(ctl, "EVRILIN", "EVRILINA")
            Try
                Assert.That(OperatePower, [Is].EqualTo(1))                      ' logged in as operator
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H110000)
                Dim state = CType(main.fr, Frm_EVRILIN_Data)
                typed = CSOperator                                              ' the program's default, not the controller's
                state.Button17.PerformClick()
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.没有权限)), 10), String.Join(" | ", seen))
                Assert.That(seen(0), [Is].EqualTo("密码错误"))
                Assert.That(ctl.Writes, [Is].Empty)

                ' tries is reset so that the next round's first prompt types again instead of
                ' cancelling.
                tries = 0
                typed = "11223"                                                 ' the controller's operator password
                state.Button17.PerformClick()
                Assert.That(Took(ctl, "FC5 0001 FF00"), String.Join(" | ", seen))
                ' A single prompt: the controller's operator password is accepted the first time.
                Assert.That(tries, [Is].EqualTo(1))

                ' J10.2: the role is changed with the controller's engineer password
                Using login = Answer(Of InPW)(Sub(d)
                                                  d.RadioButton3.Checked = True
                                                  d.TextBox1.Text = "24680"
                                                  d.Button1.PerformClick()
                                              End Sub)
                    main.操作权限ToolStripMenuItem.PerformClick()
                    ' An engineer login sets OperatePower to 4, makes the typed password
                    ' ModPassword, and puts 工程师 into the status label.
                    Assert.That(WaitFor(Function() OperatePower = 4 And ModPassword = "24680" And main.ToolStripStatusLabel3.Text.Contains("工程师"), 10))
                End Using
                tries = 0
                typed = "24680"
                InputPassword = ""                                              ' the entered password no longer fits
                SyncLock ctl.Writes : ctl.Writes.Clear() : End SyncLock
                state.Button17.PerformClick()                                   ' asks again
                Assert.That(Took(ctl, "FC5 0001 FF00"), String.Join(" | ", seen))
                Assert.That(tries, [Is].EqualTo(1))
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub CalibrationWritesTheComputedCoefficientAndRefusesOneOutOfTheWindow()
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9000"), answering = Boxes(seen)
            Dim main = Connect(ctl, "EVRILINE", "EVRILIN")
            Try
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H120000)                     ' J9.1 date/time page
                Dim clock = CType(main.fr, Frm_Calibrate_DateTime)
                Assert.That(WaitFor(Function() clock.Label2.Text = "12:34:56", 5), clock.Label2.Text)

                ShowCalibration(main)
                Dim page = CType(main.fr, Frm_Calibrate_VoltCurrent)
                ' The coefficient below is computed from these two readings, each 1000.
                Assert.That(WaitFor(Function() JZSJData(4) = 1000 And RealTimeData(6) = 1000, 5))
                WaitFor(Function() False, 1)                                    ' the page takes its readings on its own tick
                page.NumericUpDown1.Value = 150                                 ' 150 x 10 x 1000 / 1000 = 1500: out of 800..1400
                page.Button1.PerformClick()
                Assert.That(seen, [Is].EqualTo({Info(info_Text.误差太大_不能写入)}))
                ' 110 gives 110 x 10 x 1000 / 1000 = 1100, which is inside 800..1400. That is the
                ' value written to &H1904.
                page.NumericUpDown1.Value = 110
                page.Button1.PerformClick()
                Assert.That(Took(ctl, "FC6 1904 1100"), String.Join(" | ", ctl.Writes))
                ' Only one write: the refused 1500 was never sent.
                Assert.That(ctl.Writes, [Is].EqualTo({"FC6 1904 1100"}))

                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H122000)   ' an expansion module's page: not polled through a controller
                WaitFor(Function() False, 1)
                Assert.That(CType(main.fr, Frm_Calibrate_AIN16).ListBox1.Items, [Is].Empty)
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub Rpu560bPageRefreshesAndItsCalibrationRefusesAnOutOfRangeValue()
        Dim seen As New List(Of String)
        ' The argument 570 is detected as RPU560B.
        Using ctl As New StandIn("570"), answering = Boxes(seen)
            Dim main = Connect(ctl, "EVRILIN", "RPU560B")
            Try
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H111000)
                Dim page = CType(main.fr, Frm_RPU560_Data)
                Assert.That(WaitFor(Function() page.Label2.Text = "1500r/min" And page.ListBox1.Items.Count = 1, 5), page.Label2.Text)   ' one shutdown alarm
                ' On this model the page takes its speed from &H302, not from &H105 as the EVRILIN
                ' state page does.
                ctl.SetRegister(&H302, 1480)
                Assert.That(WaitFor(Function() page.Label2.Text = "1480r/min", 5), page.Label2.Text)

                ShowCalibration(main)                                           ' J9.4
                Dim calibration = CType(main.fr, Frm_Calibrate_560B)
                ' Button2 stays disabled at first, so the test waits until it is enabled before
                ' pressing it.
                Assert.That(WaitFor(Function() calibration.Button2.Enabled, 5))
                calibration.NumericUpDown2.Value = 250                          ' above 200.0
                calibration.Button2.PerformClick()
                Assert.That(seen, [Is].EqualTo({Info(info_Text.误差太大_不能写入)}))
                ' 150 is in range and is written to &H3086 as 1500, scaled by ten; the refused 250
                ' would have become 2500.
                calibration.NumericUpDown2.Value = 150
                calibration.Button2.PerformClick()
                Assert.That(Took(ctl, "FC6 3086 1500"), String.Join(" | ", ctl.Writes))
                ' Only the accepted value reaches the controller; the refusal sent nothing.
                Assert.That(ctl.Writes, [Is].EqualTo({"FC6 3086 1500"}))
            Finally
                Leave(main)
            End Try
        End Using
    End Sub
End Class
