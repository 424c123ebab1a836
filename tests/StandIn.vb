Imports System.IO
Imports System.Reflection

''' <summary>
''' Starts the controller stand-in (stubs/Controller) for a test, behind a pseudo-terminal pair made
''' by socat: the program's end is linked as a free /dev/ttyUSBn, so the program's port list shows
''' it; the program opens it through the ptyserial preload (LD_PRELOAD, see stubs/ptyserial). For
''' the USB link the program's end is a free /dev/hidrawN instead, which the program reads and
''' writes as its HID device.
''' Dispose stops both processes and removes the links.
''' </summary>
Public Class StandIn
    Implements IDisposable

    ''' <summary>The port name the program picks.</summary>
    Public ReadOnly Port As String
    ''' <summary>The writes the stand-in took, one line each ("FC6 1201 1", "FC5 0003 FF00").</summary>
    Public ReadOnly Writes As New List(Of String)
    Private ReadOnly Model, ControllerEnd As String
    Private ReadOnly Socat As Process
    Private Controller As Process

    Public Sub New(model As String, Optional usb As Boolean = False)
        If Not CStr(Environment.GetEnvironmentVariable("LD_PRELOAD") & "").Contains("ptyserial") Then Assert.Fail("the program opens the stand-in's line only with LD_PRELOAD naming stubs/ptyserial/libptyserial.so")
        Me.Model = model
        Dim n = 40, name = If(usb, "hidraw", "ttyUSB")
        Do While File.Exists("/dev/" & name & n)
            n += 1
        Loop
        Port = "/dev/" & name & n
        ControllerEnd = Path.Combine(Path.GetTempPath(), "controller-" & name & n)
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & ControllerEnd) With {.UseShellExecute = False})
        Try
            Assert.That(WaitFor(Function() File.Exists(Port) And File.Exists(ControllerEnd), 5), "socat made no pseudo-terminals")
            Start()
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>Starts the stand-in (again) on its end of the line, with the register table of its data file.</summary>
    Public Sub Start()
        Dim ready = False
        Controller = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(TestContext.CurrentContext.TestDirectory, "Controller.exe") & """ " & Model & " " & ControllerEnd) With
                                   {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardInput = True})
        AddHandler Controller.OutputDataReceived, Sub(s, e)
                                                      If e.Data = "ready" Then ready = True
                                                      If e.Data IsNot Nothing AndAlso e.Data.StartsWith("FC") Then
                                                          SyncLock Writes
                                                              Writes.Add(e.Data)
                                                          End SyncLock
                                                      End If
                                                  End Sub
        Controller.BeginOutputReadLine()
        Assert.That(WaitFor(Function() ready, 10), "the stand-in did not start")
    End Sub

    ''' <summary>Whether the stand-in runs.</summary>
    Public ReadOnly Property Running As Boolean
        Get
            Return Not Controller.HasExited
        End Get
    End Property

    ''' <summary>Stops the stand-in; the line stays.</summary>
    Public Sub [Stop]()
        Controller.Kill()
        Controller.WaitForExit(5000)
    End Sub

    ''' <summary>Sets a register of the stand-in, as the controller's own measuring would.</summary>
    Public Sub SetRegister(register As Integer, value As Integer)
        Controller.StandardInput.WriteLine(register.ToString("X4") & " " & value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Controller IsNot Nothing AndAlso Running Then [Stop]()
        Socat.Kill()
        Socat.WaitForExit(5000)
        File.Delete(Port)
        File.Delete(ControllerEnd)
    End Sub
End Class

''' <summary>
''' What the link tests do in the program's window around the stand-in.
''' </summary>
Public Module LinkUi

    ''' <summary>Answers each message box the program shows (OK unless reply says otherwise) and notes its text in seen.</summary>
    Public Function Boxes(seen As List(Of String), Optional reply As Func(Of String, DialogResult) = Nothing) As Timer
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                        Dim text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                        seen.Add(text)
                        f.DialogResult = If(reply Is Nothing, DialogResult.OK, reply(text))
                        Exit For
                    End If
                Next
            End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>Leaves the controller as the user does (port "USB" closes the line), then disposes the window.</summary>
    Public Sub Leave(main As FrmMain)
        main.ToolStripSplitButton1.SelectedIndex = 0
        main.Dispose()
    End Sub

    Public Function Node(nodes As TreeNodeCollection, tag As Integer) As TreeNode
        For Each n As TreeNode In nodes
            If n.Tag IsNot Nothing AndAlso CInt(n.Tag) = tag Then Return n
            Dim found = Node(n.Nodes, tag)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Reads the configuration with the toolbar button, confirmed; returns when it is done.</summary>
    Public Sub ReadConfiguration(main As FrmMain, seen As List(Of String))
        seen.Clear()
        main.ToolStripButton9.PerformClick()
        Assert.That(WaitFor(Function() seen.Contains(Info(info_Text.读取配置完成)), 60), String.Join(" | ", seen))
    End Sub
End Module
