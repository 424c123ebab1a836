Imports System.IO
Imports System.Threading

''' <summary>
''' USB 通讯：控制器的 HID 接口，在 Linux 下经 hidraw 设备文件收发。第一次发送时打开第一个能打开的
''' /dev/hidraw*；帧按调用者给出的字节原样写入，收到的字节按顺序交给 ReadReport / ReadReport1。
''' </summary>
Module USB_HID

    ''' <summary>
    ''' Two streams on the same hidraw file, one per direction, let the receive thread block in Read
    ''' while WriteReport writes. DevWrite being set means a device is open.
    ''' </summary>
    Private DevWrite As FileStream
    Private DevRead As FileStream
    Private ReadOnly RxLock As New Object
    ''' <summary>
    ''' Received bytes not yet taken, in arrival order. The receive thread and the callers share
    ''' them, and every access is under RxLock.
    ''' </summary>
    Private RxData As New List(Of Byte)

    ''' <summary>
    ''' 发送一帧。返回写入的字节数，失败（无设备或写出错）返回 0。发送前丢弃上一帧未取走的应答字节。
    ''' </summary>
    Public Function WriteReport(ByVal data As Byte()) As Integer
        If Not OpenDevice() Then Return 0
        SyncLock RxLock
            ' Clearing before the write keeps bytes already received for an earlier frame from
            ' being read as this frame's reply.
            RxData.Clear()
        End SyncLock
        Try
            DevWrite.Write(data, 0, data.Length)
            DevWrite.Flush()
            Return data.Length
        Catch
            ' After a write error both streams are dropped, so the next WriteReport scans /dev
            ' again.
            CloseDevice()
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' 不等待：已收到的应答字节足够填满 buffer 时，取出填入 buffer 并返回 True；否则返回 False。
    ''' </summary>
    Public Function ReadReport(ByVal buffer As Byte()) As Boolean
        SyncLock RxLock
            ' A short queue removes nothing, so the caller can poll until the whole reply has
            ' arrived; with 5 bytes queued, an 8-byte buffer gives False and leaves all 5.
            If RxData.Count < buffer.Length Then Return False
            RxData.CopyTo(0, buffer, 0, buffer.Length)
            RxData.RemoveRange(0, buffer.Length)
        End SyncLock
        Return True
    End Function

    ''' <summary>
    ''' 功能4（输入寄存器）读取时用，与 ReadReport 相同。
    ''' </summary>
    Public Function ReadReport1(ByVal buffer As Byte()) As Boolean
        Return ReadReport(buffer)
    End Function

    Private Function OpenDevice() As Boolean
        If DevWrite IsNot Nothing Then Return True
        Dim names As String()
        Try
            names = Directory.GetFiles("/dev", "hidraw*")
        Catch
            Return False
        End Try
        ' Devices are tried in name order.
        Array.Sort(names)
        For Each name As String In names
            Try
                DevRead = New FileStream(name, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
                DevWrite = New FileStream(name, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Catch
                ' If only one direction opened, that stream is released before the next name is
                ' tried.
                CloseDevice()
                Continue For
            End Try
            Dim t As New Thread(AddressOf Receive)
            t.IsBackground = True
            t.Start(DevRead)
            Return True
        Next
        Return False
    End Function

    Private Sub CloseDevice()
        If DevRead IsNot Nothing Then DevRead.Dispose()
        If DevWrite IsNot Nothing Then DevWrite.Dispose()
        DevRead = Nothing
        DevWrite = Nothing
    End Sub

    ''' <summary>
    ''' 接收线程：每次读到的报告按顺序存入 RxData，设备出错或关闭时结束。
    ''' </summary>
    Private Sub Receive(ByVal dev As Object)
        Dim s As FileStream = dev
        Dim b(4095) As Byte
        Dim n As Integer
        Try
            Do
                n = s.Read(b, 0, b.Length)
                ' A read of 0 bytes means the device file has ended.
                If n <= 0 Then Exit Do
                SyncLock RxLock
                    For i = 0 To n - 1
                        RxData.Add(b(i))
                    Next
                End SyncLock
            Loop
        Catch
        End Try
    End Sub

End Module
