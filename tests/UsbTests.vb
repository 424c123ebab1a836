''' <summary>
''' The jobs on the USB link and the encrypted link, from the program's own window against the
''' controller stand-in on a /dev/hidrawN link (see StandIn).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class UsbTests

    ''' <summary>Starts the main window and picks "USB" as the user does; returns when the model is detected.</summary>
    Private Shared Function ConnectUsb() As FrmMain
        WorkNum = 0                                                             ' as at the program's start: an earlier window may have left the link up
        Dim main = StartMain("EVRILINE")
        main.ToolStripSplitButton1.SelectedIndex = 0                            ' J3.1
        If WaitFor(Function() InitValue(0) = "EVRILIN" And WorkNum = 2 And Not ComData_Err, 30) Then Return main
        Leave(main)
        Assert.Fail("no EVRILIN detected over USB")
        Return Nothing
    End Function

    ''' <summary>Reads the configuration, changes word 94 (register &H1201) on the module page and writes it, confirmed.</summary>
    Private Shared Sub ReadAndWrite(main As FrmMain, ctl As StandIn, seen As List(Of String))
        ReadConfiguration(main, seen)                                           ' J3.7
        Assert.That(IndataConfig(93), [Is].EqualTo(5))
        main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H106000)
        CType(main.fr, Frm_Module).ComboBox3.SelectedIndex = 1
        seen.Clear()
        main.ToolStripButton8.PerformClick()                                    ' J3.8
        Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.模块配置写入完成)) And WorkNum = 2, 30), String.Join(" | ", seen))
        Assert.That(ctl.Writes, [Is].EqualTo({"FC6 1201 1"}))
    End Sub

    <Test>
    Public Sub UsbLinkDetectsTheModelAndReadsAndWritesTheConfiguration()
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9000", True), answering = Boxes(seen),
              warning = Answer(Of FrmWarning)(Sub(d) d.Button1.PerformClick())
            Dim main = ConnectUsb()
            Try
                ReadAndWrite(main, ctl, seen)
            Finally
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub EncryptedLinkReadsAndWritesTheConfiguration()
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9000", True), answering = Boxes(seen),
              warning = Answer(Of FrmWarning)(Sub(d) d.Button1.PerformClick())
            Dim main = ConnectUsb()
            Try
                main.加密ToolStripMenuItem.PerformClick()                       ' J3.6
                ctl.SetRegister(&H1284, 1)                                      ' the controller now answers encrypted frames only
                ReadAndWrite(main, ctl, seen)
            Finally
                main.不加密ToolStripMenuItem.PerformClick()
                Leave(main)
            End Try
        End Using
    End Sub

    <Test>
    Public Sub PlcProgramIsReadChangedWrittenAndReadBack()
        Dim seen As New List(Of String)
        Using ctl As New StandIn("9000", True), answering = Boxes(seen),
              warning = Answer(Of FrmWarning)(Sub(d) d.Button1.PerformClick()),
              editing = Answer(Of Frm_PLC_Function)(Sub(d)
                                                        d.UC_PLC_Function1.ComboBox1.SelectedIndex = 5
                                                        d.Button1.PerformClick()
                                                    End Sub)
            Dim main = ConnectUsb()
            Try
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H108000)   ' J5.10
                Dim page = CType(main.fr, Frm_PLC)
                page.Button1.PerformClick()
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.读取配置完成)) And WorkNum = 2, 60), String.Join(" | ", seen))
                Assert.That(PLC_Count, [Is].EqualTo(1))
                Assert.That(PLC_Function_Data(0), [Is].EqualTo(3))
                Assert.That(page.ListBox2.Items(0), [Is].EqualTo("001: " & Str_Instrument_C(0) & " >1500r/min"))   ' the row through RestoreNode
                main.TreeView1.SelectedNode = Node(main.TreeView1.Nodes, &H108000)   ' the read shows the configuration's first page
                page = CType(main.fr, Frm_PLC)
                page.Button3.PerformClick()                                     ' function 1 becomes 5
                Assert.That(PLC_Function_Data(0), [Is].EqualTo(5))
                seen.Clear()
                page.Button2.PerformClick()
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.模块配置写入完成)) And WorkNum = 2, 60), String.Join(" | ", seen))
                PLC_Function_Data(0) = 0
                seen.Clear()
                page.Button1.PerformClick()
                Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.读取配置完成)) And WorkNum = 2, 60), String.Join(" | ", seen))
                Assert.That(PLC_Function_Data(0), [Is].EqualTo(5))              ' the controller holds the change
                Assert.That(PLC_Count, [Is].EqualTo(1))
            Finally
                Leave(main)
            End Try
        End Using
    End Sub
End Class
