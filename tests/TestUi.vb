''' <summary>
''' Drives the program's own windows from a test: answers the modal dialogs the program opens
''' (a WinForms timer runs inside their message loop) and pumps messages while waiting.
''' </summary>
Public Module TestUi

    ''' <summary>Each time a form of type T is open, runs reply on it (on the UI thread).</summary>
    Public Function Answer(Of T As Form)(reply As Action(Of T)) As Timer
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is T AndAlso f.Visible Then reply(DirectCast(f, T)) : Exit For
                Next
            End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>Logs in as operator with the default password when the login dialog shows.</summary>
    Public Function LogIn() As Timer
        Return Answer(Of InPW)(Sub(d)
                                   d.RadioButton1.Checked = True
                                   d.TextBox1.Text = OperatorPwd
                                   d.Button1.PerformClick()
                               End Sub)
    End Function

    ''' <summary>Pumps messages until done() or the time is up.</summary>
    Public Function WaitFor(done As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim limit = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>Starts the main window the way the program does, for the model given, behind the login.</summary>
    Public Function StartMain(model As String) As FrmMain
        Global.EVRILIN.My.MySettings.Default.ModName = model
        Global.EVRILIN.My.MySettings.Default.Languange = "0"
        InitValue(1) = Nothing
        Dim answering = LogIn()
        Dim main = Global.EVRILIN.My.MyProject.Forms.FrmMain   ' the default instance the program starts (MyApplication.OnCreateMainForm)
        main.Show()
        answering.Stop()
        Application.DoEvents()
        Return main
    End Function
End Module
