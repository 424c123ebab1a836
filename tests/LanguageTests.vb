Imports System.Reflection

''' <summary>
''' The language menu of the main window: it re-captions the window from its resources, and the
''' pages open with the captions of the chosen language.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LanguageTests

    ''' <summary>Types a character into the tree the way a key press reaches it (WM_CHAR).</summary>
    Private Shared Sub TypeChar(main As FrmMain, c As Char)
        Dim args As Object() = {Message.Create(main.TreeView1.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)}
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.TreeView1, args)
        Application.DoEvents()
    End Sub

    Private Shared Function Find(nodes As TreeNodeCollection, tag As Integer) As TreeNode
        For Each n As TreeNode In nodes
            If n.Tag IsNot Nothing AndAlso CInt(n.Tag) = tag Then Return n
            Dim c = Find(n.Nodes, tag)
            If c IsNot Nothing Then Return c
        Next
        Return Nothing
    End Function

    <Test>
    Public Sub TheEnglishMenuRecaptionsTheMainWindowAndThePages()
        Dim ui = Threading.Thread.CurrentThread.CurrentUICulture
        Dim fmt = Threading.Thread.CurrentThread.CurrentCulture
        Dim main = StartMain("EVRILIN")
        Try
            TypeChar(main, Chr(10))                         ' Ctrl+J Ctrl+Z open the data adjust page
            TypeChar(main, Chr(26))
            Assert.That(main.FileMenu.Text, [Is].EqualTo("文件(&F)"))
            Assert.That(DirectCast(main.fr, Frm_Calibrate_VoltCurrent).Label1.Text, [Is].EqualTo("传感器1"))
            main.英文ToolStripMenuItem.PerformClick()
            Assert.That(main.FileMenu.Text, [Is].EqualTo("&File"))
            Assert.That(main.ToolStripButton9.Text, [Is].EqualTo("Read Config"))
            main.TreeView1.SelectedNode = Find(main.TreeView1.Nodes, &H121000)
            Application.DoEvents()
            Dim page = DirectCast(main.fr, Frm_Calibrate_VoltCurrent)
            Assert.That(page.Visible And page.Label1.Text = "Sensor 1" And page.Button1.Text = "Adjust")
        Finally
            main.Dispose()   ' Close would end the process (FrmMain_FormClosing calls End)
            Threading.Thread.CurrentThread.CurrentUICulture = ui   ' the switch sets the thread's cultures
            Threading.Thread.CurrentThread.CurrentCulture = fmt
        End Try
    End Sub
End Class
