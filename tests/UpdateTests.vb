Imports System.IO
Imports System.Net
Imports System.Net.Sockets

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class UpdateTests

    ''' <summary>Serves page once on a free loopback port; returns its address.</summary>
    Private Shared Function Serve(page As Byte()) As String
        ' Port 0 makes the system pick a free loopback port; the probe is stopped at once so
        ' HttpListener can bind that number.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim server As New HttpListener
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        ' The callback answers only the first request and then stops the listener, so each
        ' returned address serves a single fetch.
        server.BeginGetContext(Sub(ar)
                                   server.EndGetContext(ar).Response.Close(page, True)   ' with its length: Mono's chunked reply breaks when the listener stops
                                   server.Stop()
                               End Sub, Nothing)
        ' The listener matches any path under its prefix, so the file name only shapes the address
        ' GetPage receives.
        Return "http://127.0.0.1:" & port & "/ziliao.html"
    End Function

    Private Shared ReadOnly SamplePage As Byte() =
        File.ReadAllBytes(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "stubs", "update", "ziliao.html"))

    <Test>
    Public Sub GetPageReadsTheNewestVersionFromTheGb2312Page()
        Using main As New FrmMain
            Assert.That(main.GetPage(Serve(SamplePage)), [Is].EqualTo("V1450"))
        End Using
    End Sub

    <Test>
    Public Sub GetPageGivesNothingWhenThePageHasNoDownloadLink()
        ' Decoding as GB2312, dropping "soft/shuomingshu/" and encoding back gives the same page
        ' without that link path, for which GetPage is expected to return an empty result.
        Dim page = System.Text.Encoding.GetEncoding("GB2312").GetString(SamplePage).Replace("soft/shuomingshu/", "")
        Using main As New FrmMain
            Assert.That(main.GetPage(Serve(System.Text.Encoding.GetEncoding("GB2312").GetBytes(page))), [Is].Empty)
        End Using
    End Sub
End Class
