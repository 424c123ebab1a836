Imports System.Reflection

''' <summary>
''' The navigation tree of the main window: selecting a node opens its page, the open page stores
''' its values when another one opens, and Ctrl+J Ctrl+Z shows or hides the calibration nodes.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class TreeTests

    Private Shared Function Find(nodes As TreeNodeCollection, match As Func(Of TreeNode, Boolean)) As TreeNode
        For Each n As TreeNode In nodes
            If match(n) Then Return n
            Dim c = Find(n.Nodes, match)
            If c IsNot Nothing Then Return c
        Next
        Return Nothing
    End Function

    Private Shared Sub SelectTag(main As FrmMain, tag As Integer)
        main.TreeView1.SelectedNode = Find(main.TreeView1.Nodes, Function(n) n.Tag IsNot Nothing AndAlso CInt(n.Tag) = tag)
        Application.DoEvents()
    End Sub

    ''' <summary>Types a character into the tree the way a key press reaches it (WM_CHAR).</summary>
    Private Shared Sub TypeChar(main As FrmMain, c As Char)
        Dim args As Object() = {Message.Create(main.TreeView1.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)}
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.TreeView1, args)
        Application.DoEvents()
    End Sub

    <Test>
    Public Sub SelectingANodeOpensItsPageInTheMainWindow()
        Dim main = StartMain("EVRILIN")
        Try
            main.TreeView1.SelectedNode = Find(main.TreeView1.Nodes, Function(n) n.Text = "定时器设置")
            Application.DoEvents()
            ' The state page opened at login was closed, so the timers page is the only child.
            Assert.That(main.MdiChildren, [Is].EquivalentTo({main.fr}))
            Assert.That(main.fr, [Is].InstanceOf(Of Frm_StateDelay))
            Assert.That(main.fr.Visible And main.Label1.Text = "定时器设置")
        Finally
            main.Dispose()   ' Close would end the process (FrmMain_FormClosing calls End)
        End Try
    End Sub

    <Test>
    Public Sub APageKeepsItsValuesInIndataConfigWhenAnotherPageOpens()
        Dim main = StartMain("EVRILINA")
        Try
            SelectTag(main, &H107912)                       ' AIN8-2 sensor 3: record 11017 + 2 * 35
            DirectCast(main.fr, Frm_AIN8_2).TrackBar7.Value = 50
            SelectTag(main, &H100000)
            Assert.That(IndataConfig(11017 + 70 + 6), [Is].EqualTo(50))
            SelectTag(main, &H107912)
            Assert.That(DirectCast(main.fr, Frm_AIN8_2).TrackBar7.Value, [Is].EqualTo(50))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub TheInputPageOfDin16ModuleTwoReadsItsOwnRecords()
        Dim main = StartMain("EVRILIN")
        Try
            IndataConfig(2129 + 8 * 6 + 4) = 37             ' delay of DIN16-2 input 9 (page 49, first channel)
            SelectTag(main, &H107111)
            Assert.That(DirectCast(main.fr, Frm_Input).TrackBar1.Value, [Is].EqualTo(37))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub CtrlJThenCtrlZShowsAndHidesTheCalibrationNodes()
        Dim main = StartMain("EVRILIN")
        Try
            TypeChar(main, Chr(10))                         ' Ctrl+J
            TypeChar(main, Chr(26))                         ' Ctrl+Z
            Assert.That(main.TreeView1.Nodes(2).Nodes.Count, [Is].EqualTo(3))
            Assert.That(main.fr, [Is].InstanceOf(Of Frm_Calibrate_VoltCurrent))
            TypeChar(main, Chr(10))
            TypeChar(main, Chr(26))
            Assert.That(main.TreeView1.Nodes(2).Nodes.Count, [Is].EqualTo(1))
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
