Imports System.Linq
Imports System.Reflection

''' <summary>
''' Configuration pages opened from the tree the way the user does: they load their words of
''' IndataConfig, store them back, and the curve editor writes its points into the sensor's block.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PageTests

    ''' <summary>Answers each message box with OK and notes its text in seen.</summary>
    Private Shared Function Boxes(seen As List(Of String)) As Timer
        ' Polls every 100 ms on the UI thread, so it keeps firing while a modal message box runs
        ' its own message loop. The caller must stop the returned timer in its Finally, or it
        ' keeps answering boxes in later tests.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    ' Checking that DialogResult is still None skips a box that was already
                    ' answered but has not closed yet, so each box's text is noted once.
                    If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                        ' The text is read from a non-public instance field by reflection. If the
                        ' field is absent, GetField returns Nothing and the tick throws.
                        seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        ' Setting DialogResult on a modal form closes it. Exit For answers at most
                        ' one box per tick, and the next tick handles any box that follows.
                        f.DialogResult = DialogResult.OK
                        Exit For
                    End If
                Next
            End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>Selects the tree node with this tag, as a click on it does.</summary>
    Private Shared Sub Open(main As FrmMain, tag As Integer)
        Dim found As TreeNode = Nothing
        ' The lambda calls itself through the captured variable, so the walk is a full depth-first
        ' pass. found keeps the first match in pre-order and ignores later duplicates. CInt on a
        ' non-integer tag would throw.
        Dim walk As Action(Of TreeNodeCollection) =
            Sub(nodes)
                For Each n As TreeNode In nodes
                    If found Is Nothing AndAlso n.Tag IsNot Nothing AndAlso CInt(n.Tag) = tag Then found = n
                    walk(n.Nodes)
                Next
            End Sub
        walk(main.TreeView1.Nodes)
        ' The failure message shows the tag in hex, for example 101000, matching how the tests
        ' write tags.
        Assert.That(found, [Is].Not.Null, Hex(tag))
        ' Selecting a node runs the tree's selection handling, which swaps main.fr. DoEvents then
        ' lets the queued messages finish before the test reads the new page.
        main.TreeView1.SelectedNode = found
        Application.DoEvents()
    End Sub

    <Test>
    Public Sub EnginePageKeepsTheConfigurationAndStoresAnEdit()
        Dim main = StartMain("EVRILIN")
        Dim seen As New List(Of String)
        Dim answering = Boxes(seen)
        Try
            ' The snapshot is a separate array, because IndataConfig is changed in place by the
            ' page.
            Dim before = CType(IndataConfig.Clone(), UShort())
            Open(main, &H101000)
            Dim page = DirectCast(main.fr, Frm_Engine)
            Assert.That(page.TrackBar1.Value, [Is].EqualTo(before(20)))
            Assert.That(page.NumericUpDown3.Value, [Is].EqualTo(before(20)))     ' the slider's number box follows the read
            ReadWriteFlag = 2                                                  ' the store request, as the program makes it
            ' Toggling Enabled is what lets the page act on the pending flag. A store with no
            ' edits must leave every word exactly as read.
            page.Enabled = False
            page.Enabled = True
            Assert.That(IndataConfig, [Is].EqualTo(before))
            page.NumericUpDown4.Value = 95                                     ' load speed, percent of rated speed
            page.CheckBox25.Checked = True                                     ' bit 5 of the display mask
            Open(main, &H101100)                                               ' leaving the page stores it
            ' The number box's value goes into word 21 unchanged.
            Assert.That(IndataConfig(21), [Is].EqualTo(95))
            ' Bit 5 is 32. Or-ing it into the original value checks that the page sets only that
            ' bit and keeps the other bits of word 70.
            Assert.That(IndataConfig(70), [Is].EqualTo(before(70) Or 32))
            ' An empty list means no message box appeared at any point in the test.
            Assert.That(seen, [Is].Empty)
        Finally
            answering.Stop()
            main.Dispose()   ' Close would end the process (FrmMain_FormClosing calls End)
        End Try
    End Sub

    <Test>
    Public Sub CurveEditorWritesTheMovedPointIntoTheSensorBlock()
        Dim main = StartMain("EVRILIN")
        Dim seen As New List(Of String)
        Dim answering = Boxes(seen)
        Try
            ' The sensor block starts at word 133.
            IndataConfig(133) = 2                                              ' sensor 1: temperature sensor
            IndataConfig(134) = 2                                              ' on the user curve
            ' X values sit at block offsets 19 to 26 and Y values at 27 to 34. Point i is (10·i,
            ' 100·i), so point 3 is (30, 300) and point 7 is (70, 700).
            For i = 0 To 7
                IndataConfig(133 + 19 + i) = 10 * i                            ' X, ohm
                IndataConfig(133 + 27 + i) = 100 * i                           ' Y, °C
            Next
            Open(main, &H103000)
            Dim page = DirectCast(main.fr, Frm_Sensor1)
            page.Button1.PerformClick()
            ' Single also asserts that exactly one curve editor is open.
            Dim editor = Application.OpenForms.OfType(Of Frm_curve).Single()
            ' The main form stays disabled while the editor is open.
            Assert.That(main.Enabled, [Is].False)
            Assert.That(editor.AxTChart1.Series(0).PointValue(3), [Is].EqualTo(300))
            Dim chart = editor.AxTChart1                                       ' drag the first point a little to the right
            ' The test scans every pixel until Clicked reports series point 0 there, giving a
            ' screen position on the first point. The cost grows with chart width times height.
            Dim at = (From x In Enumerable.Range(0, chart.Width) From y In Enumerable.Range(0, chart.Height)
                      Where chart.Series(0).Clicked(x, y) = 0 Select New Drawing.Point(x, y)).First()
            ' OnMouseDown, OnMouseMove and OnMouseUp are protected members of Control. Calling
            ' them by reflection replays a left-button drag without a real mouse.
            Dim mouse = Sub(name As String, p As Drawing.Point) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).
                                                            Invoke(chart, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
            mouse("OnMouseDown", at)
            mouse("OnMouseMove", New Drawing.Point(at.X + 20, at.Y))
            mouse("OnMouseUp", New Drawing.Point(at.X + 20, at.Y))
            ' The first point starts at X 0. After the drag its X must land strictly between 0 and
            ' the next point's 10.
            Assert.That(editor.NumericUpDown1.Value, [Is].GreaterThan(0).And.LessThan(10))
            editor.NumericUpDown20.Value = 321                                 ' point 4's Y box
            ' Editing the box updates the chart immediately, without any confirming step.
            Assert.That(editor.AxTChart1.Series(0).PointValue(3), [Is].EqualTo(321))
            editor.Button3.PerformClick()                                      ' unit: °C to °F
            Assert.That(editor.AxTChart1.Tools(1).asAnnotation.Text, [Is].EqualTo("°F"))
            ' 321 × 1.8 + 32 = 609.8 °F.
            Assert.That(editor.AxTChart1.Series(0).PointValue(3), [Is].EqualTo(321 * 1.8 + 32).Within(0.001))
            ' The top point, 700 °C, becomes 1292 °F. The left axis must grow past that value so
            ' the point stays visible.
            Assert.That(editor.AxTChart1.Axis.Left.Maximum, [Is].GreaterThan(700 * 1.8 + 32))
            editor.Button1.PerformClick()                                      ' OK
            Assert.That(main.Enabled)
            ' The editor converts back, so the block keeps °C even though the chart showed °F.
            Assert.That(IndataConfig(133 + 27 + 3), [Is].EqualTo(321))          ' stored in °C
            Assert.That(IndataConfig(133 + 27 + 7), [Is].EqualTo(700))
            ' Point 3's X of 30 is unchanged, since the drag moved only the first point.
            Assert.That(IndataConfig(133 + 19 + 3), [Is].EqualTo(30))
            ' Index 2 matches the curve choice of 2 written into word 134.
            Assert.That(page.ComboBox2.SelectedIndex, [Is].EqualTo(2))
            Assert.That(seen, [Is].Empty)
        Finally
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub Ain8SensorPageUsesTheBlockSentToTheController()
        Dim main = StartMain("EVRILINA")
        Dim seen As New List(Of String)
        Dim answering = Boxes(seen)
        Try
            ' Sensor blocks here are 35 words apart, so index 3 is the fourth block after
            ' EVRILIN_PY24.
            IndataConfig(EVRILIN_PY24 + 3 * 35) = 2                            ' AIN8 sensor 4: temperature sensor
            Open(main, &H107903)
            Dim page = DirectCast(main.fr, Frm_Sensor1)
            Assert.That(page.ComboBox1.SelectedIndex, [Is].EqualTo(2))
            page.ComboBox1.SelectedIndex = 1
            ' Selecting another node leaves the page, and leaving stores its edits.
            Open(main, &H107900)
            Assert.That(IndataConfig(EVRILIN_PY24 + 3 * 35), [Is].EqualTo(1))
            Assert.That(seen, [Is].Empty)
        Finally
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub PowerPageShowsThresholdsAsVoltsAndStoresAnEdit()
        Dim main = StartMain("EVRILINA")
        Try
            IndataConfig(39) = 240                          ' rated 24.0 V, in tenths
            IndataConfig(40) = 125                          ' a threshold in percent
            Open(main, &H101101)
            Dim page = DirectCast(main.fr, Frm_Bat_9000A)
            ' 125 % of 24.0 V is 30.0 V. The view shows the percent followed by volts in
            ' parentheses.
            Assert.That(page.EditConfig_3.CView, [Is].EqualTo("125%(30.0V)"))
            page.EditConfig_3.CValue = 110
            ' 110 % of 24.0 V gives 26.4 V, recomputed as soon as CValue changes.
            Assert.That(page.EditConfig_3.CView, [Is].EqualTo("110%(26.4V)"))
            Open(main, &H100000)
            Assert.That(IndataConfig(40), [Is].EqualTo(110))
        Finally
            main.Dispose()
        End Try
    End Sub

    ''' <summary>The grid page's boxes, in word order.</summary>
    Private Shared Function Grid(main As FrmMain) As List(Of NumericUpDown)
        ' Find searches nested controls and takes the first Panel1. The order of the boxes is the
        ' panel's Controls order.
        Return main.fr.Controls.Find("Panel1", True)(0).Controls.OfType(Of NumericUpDown)().ToList()
    End Function

    <Test>
    Public Sub AGridPageStoresANumberTypedIntoItsBox()
        Dim main = StartMain("EVRILIN")
        Try
            Open(main, &H105000)                                               ' relay outputs, words 591 on
            ' A NumericUpDown holds an inner TextBox. Setting its Text, rather than Value, checks
            ' that the store picks up typed, uncommitted text.
            Dim edit = Grid(main)(1).Controls.OfType(Of TextBox)().Single()     ' word 592, typed as the user does
            edit.Text = "9"
            Open(main, &H100000)
            Assert.That(IndataConfig(592), [Is].EqualTo(9))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub TheInputsPageStoresTheNamesWhenLeft()
        Dim main = StartMain("EVRILIN")
        Try
            Open(main, &H104000)
            DirectCast(main.fr, Frm_Input).ComboBox1.Text = "Pump"             ' input 1's name
            Open(main, &H100000)
            Assert.That(Config_string_define(0), [Is].EqualTo("Pump"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub NewLoadsTheDefaultsIntoTheOpenPageAndLeavesNoRequestForTheNextPage()
        Dim main = StartMain("EVRILINA")
        ' The list is discarded, so the timer only answers the confirmation boxes.
        Dim answering = Boxes(New List(Of String))
        Try
            Open(main, &H100000)
            Grid(main)(0).Value = 37
            main.EVRILINAMenuItem1.PerformClick()                              ' 新建 › EVRILINA, answered OK
            ' Word 0 must equal its default and differ from 37, which shows that the defaults
            ' replaced the unsaved edit on the open page.
            Assert.That(IndataConfig(0), [Is].EqualTo(InitConfig(0)).And.Not.EqualTo(37))
            Open(main, &H110000)                                               ' a monitoring page
            main.EVRILINMenuItem1.PerformClick()
            Open(main, &H100000)
            Grid(main)(0).Value = 33
            ' With no request left over from New, this toggle must not reload defaults over the
            ' typed 33.
            main.fr.Enabled = False : main.fr.Enabled = True                   ' as a modal dialog does under Mono
            Assert.That(Grid(main)(0).Value, [Is].EqualTo(33))
        Finally
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub TheSensorPageShowsTheReturnValuesAndStoresAnEditedOne()
        Dim main = StartMain("EVRILIN")
        Try
            IndataConfig(133) = 2                                              ' sensor 1: temperature
            ' Offset 13 holds the high warning's return value, and the edit below goes to offset
            ' 17.
            IndataConfig(133 + 13) = 88                                        ' high warning's return value
            Open(main, &H103000)
            Dim page = DirectCast(main.fr, Frm_Sensor1)
            Assert.That(page.NumericUpDown6.Value, [Is].EqualTo(88))
            ' The label shows °C because word 133 selects a temperature sensor.
            Assert.That(page.Label4.Text, [Does].StartWith("88°C"))
            page.NumericUpDown9.Value = 40                                     ' low warning's return value
            Open(main, &H100000)
            Assert.That(IndataConfig(133 + 17), [Is].EqualTo(40))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub APowerPageWithABadMainSupplyWordReportsTheError()
        ' Each variant gets its own main form and timer, and every assertion message names the
        ' variant.
        For Each page In {("EVRILINA", &H101101), ("EVRILINS", &H101100)}    ' Frm_Bat_9000A, Frm_Bat
            Dim main = StartMain(page.Item1)
            Dim seen As New List(Of String)
            Dim answering = Boxes(seen)
            Try
                IndataConfig(40) = 999                                         ' over-voltage threshold, percent
                Open(main, page.Item2)
                ' WaitFor polls until a box has been seen, with a limit of 3. The box may appear
                ' after Open returns.
                Assert.That(WaitFor(Function() seen.Count > 0, 3), page.Item1)
                Assert.That(seen(0), [Does].EndWith(Info(ParaSet.info_Text.读取配置数据错误)))
                ' Closing a page whose read failed must not write its fields back, so 999
                ' survives.
                main.fr.Close()                                                ' leaving the half-read page keeps the stored word
                Assert.That(IndataConfig(40), [Is].EqualTo(999), page.Item1)
            Finally
                answering.Stop()
                main.Dispose()
            End Try
        Next
    End Sub

    <Test>
    Public Sub EngineSettingPagesShowTheNamedWordsOfTheEngineBlockInTheCurrentLanguage()
        ' Both cultures are saved here and restored after Dispose, so the language switch does not
        ' leak into later tests.
        Dim ui = Threading.Thread.CurrentThread.CurrentUICulture
        Dim fmt = Threading.Thread.CurrentThread.CurrentCulture
        Dim main = StartMain("EVRILINA")
        Try
            ' 28 is the engine block's start of 16 plus offset 12.
            IndataConfig(28) = 85                                              ' engine block (16) offset 12
            Open(main, &H101200)                                               ' 转速设置
            ' This is a function, so it reads whichever page main.fr holds at the time of each
            ' call.
            Dim names = Function() main.fr.Controls.Find("Panel1", True)(0).Controls.OfType(Of Label)().Select(Function(l) l.Text).ToList()
            Assert.That(names()(0), [Is].EqualTo("欠速停机阈值百分比(%)"))
            Assert.That(Grid(main)(0).Value, [Is].EqualTo(85))
            main.英文ToolStripMenuItem.PerformClick()
            Open(main, &H101300)                                               ' governor page, offsets 30-32 and 34-36
            ' Offsets 30–32 and 34–36 make six labels. Offset 33 has no label on this page.
            Assert.That(names(), [Has].Count.EqualTo(6).And.Contains("Speed control mode"))
        Finally
            main.Dispose()
            Threading.Thread.CurrentThread.CurrentUICulture = ui               ' the switch sets the thread's cultures
            Threading.Thread.CurrentThread.CurrentCulture = fmt
        End Try
    End Sub

    <Test>
    Public Sub EvrilinsEnginePageReadsEachOptionBitOfWord72()
        Dim main = StartMain("EVRILINS")
        Try
            ' 4 sets bit 2 only, so exactly the third option box should come out checked.
            IndataConfig(72) = 4                            ' bit 2 alone: CheckBox8, as WriteValue stores it
            Open(main, &H101000)
            Dim page = DirectCast(main.fr, Frm_Engine_9000S)
            Assert.That({page.CheckBox6.Checked, page.CheckBox7.Checked, page.CheckBox8.Checked}, [Is].EqualTo({False, False, True}))
            page.ComboBox1.SelectedIndex = 0                ' first engine type, no flywheel teeth: speed can't end the crank
            page.CheckBox10.Checked = False
            page.CheckBox1.Checked = False
            page.CheckBox9.Checked = False
            ' Leaving the page stores it. With the type and boxes set above, the crank-end
            ' condition falls to oil pressure.
            Open(main, &H101100)
            Assert.That(IndataConfig(24), [Is].EqualTo(1))  ' oil pressure is stored as the condition
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
