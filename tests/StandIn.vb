Imports System.IO

''' <summary>
''' Starts the controller stand-in (stubs/Controller) for a test, behind a pseudo-terminal pair made
''' by socat: the program's end is linked as a free /dev/ttyUSBn, so the program's port list shows
''' it. The program opens it through the ptyserial preload (LD_PRELOAD, see stubs/ptyserial).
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

    Public Sub New(model As String)
        If Not CStr(Environment.GetEnvironmentVariable("LD_PRELOAD") & "").Contains("ptyserial") Then Assert.Fail("the program opens the stand-in's line only with LD_PRELOAD naming stubs/ptyserial/libptyserial.so")
        Me.Model = model
        Dim n = 40
        Do While File.Exists("/dev/ttyUSB" & n)
            n += 1
        Loop
        Port = "/dev/ttyUSB" & n
        ControllerEnd = Path.Combine(Path.GetTempPath(), "controller-ttyUSB" & n)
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
