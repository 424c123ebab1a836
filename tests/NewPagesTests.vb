''' <summary>
''' The pages the tree names that the first commit lacked: a settings page keeps the page
''' contract with IndataConfig, a monitoring page shows the polled values or "- - -".
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class NewPagesTests

    Private Shared Function Boxes(page As Form) As List(Of NumericUpDown)
        Dim found As New List(Of NumericUpDown)
        For Each c As Control In page.Controls.Find("Panel1", True)(0).Controls
            If TypeOf c Is NumericUpDown Then found.Add(DirectCast(c, NumericUpDown))
        Next
        Return found
    End Function

    Private Shared Sub Select1(main As FrmMain, text As String)
        For Each n As TreeNode In main.TreeView1.Nodes(0).Nodes
            If n.Text = text Then main.TreeView1.SelectedNode = n
        Next
        Application.DoEvents()
    End Sub

    <Test>
    Public Sub TheTimersPageReadsOnRequestAndStoresWhenLeft()
        Dim main = StartMain("EVRILIN")
        Try
            Select1(main, "定时器设置")
            Dim page = main.fr
            Assert.That(Boxes(page).Count, [Is].EqualTo(15))
            IndataConfig(2) = 55                            ' the main loop's read request
            ReadWriteFlag = 1 : page.Enabled = False : page.Enabled = True
            Assert.That(Boxes(page)(2).Value, [Is].EqualTo(55))
            Boxes(page)(1).Value = 77
            Select1(main, "模块设置")
            Assert.That(IndataConfig(1), [Is].EqualTo(77))
        Finally
            main.Dispose()   ' Close would end the process (FrmMain_FormClosing calls End)
        End Try
    End Sub

    <Test>
    Public Sub TheDout16PageShowsThePolledWordsOrDashesWhenTheLinkIsDown()
        Dim main = StartMain("EVRILIN")
        Try
            main.TmrMain.Enabled = False                    ' no controller: the test plays the polled data
            Tag_treeview = &H113000
            main.TreeViewEvents("DOUT16数据显示")
            Dim grid = main.fr.Controls.Find("Panel1", True)(0)
            ComData_Err = True
            Assert.That(WaitFor(Function() grid.Controls.Count = 2 AndAlso grid.Controls(0).Text.EndsWith("- - -"), 3))
            RealTimeData(206) = 4660
            ComData_Err = False : Com_Err = False
            Assert.That(WaitFor(Function() grid.Controls(0).Text = "1024 : 4660", 3))
        Finally
            ComData_Err = True
            main.Dispose()
        End Try
    End Sub
End Class
