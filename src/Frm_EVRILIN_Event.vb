''' <summary>
''' 历史记录页（&amp;H110200）：读取按钮置 ComCmd.ReadEventLog（EVRILIN_Main case 7 读记录后调用 ReadLog），
''' 清除按钮置 ComCmd.ClrEventLog（case 8 清零记录个数并清空表格）。
''' </summary>
Public Class Frm_EVRILIN_Event

    ''' <summary>
    ''' English captions are set only when InitValue(1) is not 0; otherwise the captions are left as
    ''' they are.
    ''' </summary>
    Private Sub Frm_EVRILIN_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InitValue(1) <> 0 Then
            Button1.Text = "Read Log"
            Button2.Text = "Clear Log"
            Column1.HeaderText = "No."
            Column2.HeaderText = "Type"
            Column3.HeaderText = "Event"
            Column4.HeaderText = "Date"
            Column5.HeaderText = "Time"
        End If
        ' The grid is filled on load from whatever EventRecord already holds, without waiting for
        ' a new read.
        ReadLog()
    End Sub

    ''' <summary>
    ''' 把 EventRecord（ReadEventlog 已按新到旧排好）填入表格。SPN/FMI 只有 EVRILINA 91 版及以上才读取。
    ''' </summary>
    Public Sub ReadLog()
        Dim i As Integer
        DataGridView1.Rows.Clear()
        ' The SPN and FMI columns also need ControlType 9030; Column7 simply follows Column6.
        Column6.Visible = (ControlType = 9030 And RealTimeData(39) >= 91)
        Column7.Visible = Column6.Visible
        ' Rows are cleared and the columns set before this exit, so a null EventRecord leaves an
        ' empty grid.
        If EventRecord Is Nothing Then Exit Sub
        For i = 0 To EventRecord.Length - 1
            With EventRecord(i)
                ' The first column is the 1-based position, so record 0 shows as 1.
                DataGridView1.Rows.Add(i + 1, .EventType, .EventItem, .EventDate, .EventTime, .SPN, .FMI)
            End With
        Next i
        DataGridView1.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComCmd.ReadEventLog = True
        WorkNum = 6
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' case 8 既不检查权限也不再确认，所以在这里确认一次。
        If MsgBox(IIf(InitValue(1) = 0, "确定要清除历史记录吗？", "Clear the event log?"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
            WorkNum = 7
        End If
    End Sub
End Class
