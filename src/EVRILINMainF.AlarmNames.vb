Partial Module EVRILINMainF

    ''' <summary>
    ''' 记录中功能/类型字的偏移（第0字）：输入/输出为 1 时用自定义字符串，传感器类型 > 0 时有名称。
    ''' </summary>
    Private Const code_id As Integer = 0

    ''' <summary>
    ''' 报警信息初始化：ActionType 由 HGM_Action_Init 给出报警类别（0 停机，1 跳闸停机，2 分闸，3 警告，4 指示），
    ''' GetActionName(0-1727) 按当前语言给出“报警 字.位”名称。PLC 报警项由 InitPLCAlarmStr 填写，这里保留。
    ''' </summary>
    Sub AlarmName()
        HGM_Action_Init()
        ReDim Preserve GetActionName(1727)
        For i = 0 To 1727
            If (i >= 1536 And i < 1552) Or i >= 1600 Then Continue For
            GetActionName(i) = If(InitValue(1) = 0, "报警 ", "Alarm ") & (i \ 16) & "." & (i Mod 16)
        Next
    End Sub

    ''' <summary>
    ''' 初始化PLC报警字中文、英文：事件类型11的第 n 项（n 从0起）为 PLC 报警 n+1，
    ''' n &lt; 16 在 GetActionName(1536 + n)，其余在 GetActionName(1584 + n)。
    ''' </summary>
    Sub InitPLCAlarmStr()
        ReDim Preserve GetActionName(1727)
        For n = 0 To 143
            GetActionName(If(n < 16, 1536, 1584) + n) = If(InitValue(1) = 0, "PLC报警", "PLC Alarm ") & (n + 1)
        Next
    End Sub

End Module
