Imports System.Linq
Imports System.Reflection

''' <summary>
''' The file jobs (New, Open, Save, Save As, Print), driven through the main window's own menu
''' items and toolbar buttons. The dialogs they open are Mono's, answered by Reply.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FileTests

    Private Dir As String
    ''' <summary>The path Reply types into a file dialog.</summary>
    Private FilePath As String
    ''' <summary>The texts of the message boxes Reply answered, in order.</summary>
    Private Shown As New List(Of String)
    ''' <summary>The pages and the document name of the last print preview Reply closed.</summary>
    Private Pages As Array
    Private DocumentName As String

    <SetUp>
    Public Sub MakeFolder()
        Dir = IO.Path.Combine(IO.Path.GetTempPath(), "filetests-" & Guid.NewGuid().ToString("n"))
        IO.Directory.CreateDirectory(Dir)
        Shown.Clear()
    End Sub

    <TearDown>
    Public Sub RemoveFolder()
        IO.Directory.Delete(Dir, True)
    End Sub

    ''' <summary>
    ''' New from the File menu, a changed value and label (and PLC table for the EVRILIN family),
    ''' Save As, New from the toolbar, Open: the changed entries come back.
    ''' </summary>
    <Test>
    Public Sub EachModelSavedAsOpensAgainWithItsValues()
        For Each model In {"EVRILIN", "EVRILINE", "EVRILINA", "EVRILINS", "RPU560A", "RPU560B"}
            Dim main = StartMain(model)
            Dim answering = Reply(DialogResult.OK)
            Dim v, l As Integer
            Dim hasPlc = model.StartsWith("EVRILIN")
            Try
                Item(main.NewToolStripMenuItem, model).PerformClick()
                Dim labels = LastLines(model, v, l)
                labels(l) = "Changed"
                IndataConfig(v) = 4321
                PLC_Count = 1 : PLC_Logic_Data(0, 15) = 200
                FilePath = IO.Path.Combine(Dir, model.ToLower() & ".hgm")
                main.另存为ToolStripMenuItem.PerformClick()
                Item(main.ToolStripSplitButton2, model).PerformClick()
                Assert.That(IndataConfig(v), [Is].Not.EqualTo(4321), model)
                main.OpenToolStripMenuItem.PerformClick()

                Assert.That(Shown, [Is].EqualTo({Info(info_Text.新建), Info(info_Text.文件保存成功), Info(info_Text.新建)}), model)
                Assert.That(InitValue(0), [Is].EqualTo(model), model)
                Assert.That(main.ToolStripTextBox4.Text, [Is].EqualTo(FilePath), model)
                Assert.That(IndataConfig(v), [Is].EqualTo(4321), model)
                Assert.That(LastLines(model, v, l)(l), [Is].EqualTo("Changed"), model)
                Assert.That(PLC_Count = 1 And PLC_Logic_Data(0, 15) = 200, [Is].EqualTo(hasPlc), model)
            Finally
                answering.Stop()
                main.Dispose()
                Shown.Clear()
            End Try
        Next
    End Sub

    <Test>
    Public Sub CancelAtNewKeepsTheConfiguration()
        Dim main = StartMain("EVRILINA")
        Dim answering = Reply(DialogResult.Cancel)
        Try
            IndataConfig(100) = 4321
            main.EVRILINMenuItem1.PerformClick()
            Assert.That(Shown, [Is].EqualTo({Info(info_Text.新建)}))
            Assert.That(InitValue(0), [Is].EqualTo("EVRILINA"))
            Assert.That(IndataConfig(100), [Is].EqualTo(4321))
        Finally
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub SaveRewritesTheOpenFile()
        Dim main = StartMain("RPU560B")
        Dim answering = Reply(DialogResult.OK)
        Try
            main.RPU560BToolStripMenuItem1.PerformClick()
            FilePath = IO.Path.Combine(Dir, "saved.hgm")
            main.另存为ToolStripMenuItem.PerformClick()
            IndataConfig(2500) = 4321
            main.SaveToolStripButton.PerformClick()
            ' Save writes without a dialog or a message of its own.
            Assert.That(Shown, [Is].EqualTo({Info(info_Text.新建), Info(info_Text.文件保存成功)}))
            Assert.That(IO.File.ReadAllLines(FilePath), Has.Member(GetName(2500) & " = 4321"))
        Finally
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub FileOfANewerVersionIsRefused()
        Dim main = StartMain("EVRILIN")
        Dim answering = Reply(DialogResult.OK)
        Try
            FilePath = IO.Path.Combine(Dir, "newer.hgm")
            main.另存为ToolStripMenuItem.PerformClick()
            Dim lines = IO.File.ReadAllLines(FilePath)
            lines(0) = lines(0).Replace("Ver" & SoftwareNumber, "Ver9.9.9.9")
            IO.File.WriteAllLines(FilePath, lines)
            IndataConfig(100) = 4321
            Shown.Clear()
            main.OpenToolStripButton.PerformClick()
            Assert.That(Shown, [Is].EqualTo({Info(info_Text.提示更新软件)}))
            Assert.That(IndataConfig(100), [Is].EqualTo(4321))
            Assert.That(main.ToolStripTextBox4.Text, [Is].Empty)
        Finally
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A file whose header cannot be read and one cut short in its PLC section each give the open
    ''' error, once.
    ''' </summary>
    <Test>
    Public Sub UnreadableFileGivesTheOpenError()
        Dim main = StartMain("EVRILIN")
        Dim answering = Reply(DialogResult.OK)
        Try
            FilePath = IO.Path.Combine(Dir, "saved.hgm")
            main.另存为ToolStripMenuItem.PerformClick()
            Dim lines = IO.File.ReadAllLines(FilePath)
            Dim plc = Array.IndexOf(lines, "PLC=[PLC]")
            FilePath = IO.Path.Combine(Dir, "header.hgm")
            IO.File.WriteAllLines(FilePath, {""}.Concat(lines))
            Shown.Clear()
            main.OpenToolStripButton.PerformClick()
            Assert.That(Shown, [Is].EqualTo({Info(info_Text.打开文件时出错)}), "header")
            FilePath = IO.Path.Combine(Dir, "cut.hgm")
            IO.File.WriteAllLines(FilePath, lines.Take(plc + 1))
            Shown.Clear()
            main.OpenToolStripButton.PerformClick()
            Assert.That(Shown, [Is].EqualTo({Info(info_Text.打开文件时出错)}), "cut")
        Finally
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Needs a printer: under Mono the page settings refuse to work without one. The listing is
    ''' the file the preview pages are drawn from.
    ''' </summary>
    <Test>
    Public Sub PrintPreviewListsTheConfigurationInTheChosenLanguage()
        Dim listingPath = IO.Path.Combine(Application.StartupPath, "PrintConfigTemp.hgm")
        Dim main = StartMain("EVRILINA")
        Dim answering = Reply(DialogResult.OK)
        Try
            main.英文ToolStripMenuItem.PerformClick()
            Config_string_define(278) = "Last label"
            main.打印PToolStripMenuItem.PerformClick()
            Dim listing = IO.File.ReadAllLines(listingPath)
            Assert.That(Shown, [Is].Empty)
            Assert.That(DocumentName, [Is].EqualTo("EVRILIN Configuration"))
            Assert.That(listing(0), [Is].EqualTo("Controller Type=EVRILINA"))
            Assert.That(listing, Has.Member(GetName(5715) & "=Last label"))
            Assert.That(listing, Has.Some.StartsWith("AIN8 sensor 1 type="))
            Assert.That(Pages.Length, [Is].GreaterThan(1))
        Finally
            answering.Stop()
            main.Dispose()
            IO.File.Delete(listingPath)
        End Try
    End Sub

    <Test>
    Public Sub AnEvrilinsListingHoldsItsTimerAndEngineValues()
        Dim listingPath = IO.Path.Combine(Application.StartupPath, "PrintConfigTemp.hgm")
        Dim main = StartMain("EVRILINS")
        Dim answering = Reply(DialogResult.OK)
        Try
            IndataConfig(20) = 1500                                            ' rated speed, engine block
            main.打印PToolStripMenuItem.PerformClick()
            Dim listing = IO.File.ReadAllLines(listingPath)
            Assert.That(listing, Has.Member(GetName(0) & "=" & IndataConfig(0)))
            Assert.That(listing, Has.Member(GetName(20) & "=1500"))
        Finally
            answering.Stop()
            main.Dispose()
            IO.File.Delete(listingPath)
        End Try
    End Sub

    ''' <summary>
    ''' The last value and the last label line of a model's file before its PLC section: a line
    ''' read into the wrong place before them moves them. v gets the value's index, l the label's.
    ''' </summary>
    Private Shared Function LastLines(model As String, ByRef v As Integer, ByRef l As Integer) As String()
        Select Case model
            Case "EVRILIN" : v = 4450 : l = 268 : Return Config_string_define
            Case "EVRILINE" : v = 688 : l = 39 : Return Config_string_define
            Case "EVRILINA" : v = 11296 : l = 7 : Return Config_string_defineAIN82_US
            Case "EVRILINS" : v = 5436 : l = 278 : Return Config_string_define_US
            Case "RPU560A" : v = 2582 : l = 172 : Return Config_string_define
            Case Else : v = 2582 : l = 174 : Return Config_string_define
        End Select
    End Function

    Private Shared Function Item(menu As ToolStripDropDownItem, text As String) As ToolStripItem
        Return menu.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = text)
    End Function

    ''' <summary>
    ''' While its timer runs, answers the dialogs Mono shows, each once: a message box gets answer
    ''' (its text goes to Shown), a file dialog gets FilePath typed in and its Open/Save button
    ''' pressed, the page setup its OK, and a print preview is closed once it has drawn its pages.
    ''' Buttons are pressed after the tick, so that a dialog they open is answered too.
    ''' </summary>
    Private Function Reply(answer As DialogResult) As Timer
        Dim done As New List(Of Form)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible And Not done.Contains(x)).ToList()
                    Dim dlg = Field(f, "owner")
                    If f.GetType().Name = "MessageBoxForm" Then
                        Shown.Add(CStr(Field(f, "msgbox_text")))
                        f.DialogResult = answer
                    ElseIf TypeOf dlg Is FileDialog Then
                        DirectCast(Field(dlg, "fileNameComboBox"), ComboBox).Text = FilePath
                        f.BeginInvoke(New MethodInvoker(AddressOf DirectCast(Field(dlg, "openSaveButton"), Button).PerformClick))
                    ElseIf TypeOf dlg Is PageSetupDialog Then
                        f.BeginInvoke(New MethodInvoker(AddressOf DirectCast(Field(dlg, "button_ok"), Button).PerformClick))
                    ElseIf TypeOf f Is PrintPreviewDialog Then
                        Pages = Field(DirectCast(f, PrintPreviewDialog).PrintPreviewControl, "page_infos")
                        If Pages Is Nothing Then Continue For
                        DocumentName = DirectCast(f, PrintPreviewDialog).Document.DocumentName
                        f.Close()
                    Else
                        Continue For
                    End If
                    done.Add(f)
                Next
            End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>A private field of Mono's dialog classes, or Nothing.</summary>
    Private Shared Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do Until t Is Nothing
            Dim f = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If f IsNot Nothing Then Return f.GetValue(o)
            t = t.BaseType
        Loop
        Return Nothing
    End Function
End Class
