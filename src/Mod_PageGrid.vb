Option Explicit On

''' <summary>
''' 设置页与监控页共用的网格：设置页为每个 IndataConfig 字生成 名称标签 + NumericUpDown
''' （名称取自 GetName），监控页为每个实时数据字生成一个标签。
''' </summary>
Module Mod_PageGrid

    ''' <summary>
    ''' 在 Box 中为 IndataConfig(First..Last) 逐字追加一行（两列排布）。NumericUpDown.Tag 记下字地址，
    ''' 所以同一个 Box 可以多次调用拼出几段不连续的地址。
    ''' </summary>
    Public Sub AddConfigGrid(ByVal Box As Control, ByVal First As Integer, ByVal Last As Integer)
        ' Each earlier row added two controls, so n counts existing rows and a second call
        ' continues the layout; after a first call for words 0 to 14 the box holds 30 controls and
        ' n starts at 15.
        Dim n As Integer = Box.Controls.Count \ 2
        ' Runs only for an empty box, so later segments of the same page reuse the table built for
        ' the first.
        If n = 0 Then Initial_Value.Fun_Name_init()                         '页的第一段：名称表按当前型号与语言建立
        Box.SuspendLayout()
        For i As Integer = First To Last
            Dim Lbl As New Label
            Lbl.Text = If(GetName(i), CStr(i))                              '表中没有名称的字显示地址
            Lbl.TextAlign = ContentAlignment.MiddleLeft
            Lbl.Size = New Size(280, 21)
            ' Even n goes to the left column at x 8 and odd n to the right at x 408, with rows 26
            ' pixels apart; n 5 lands at (408, 60).
            Lbl.Location = New Point(8 + (n Mod 2) * 400, 8 + (n \ 2) * 26)
            Dim Num As New NumericUpDown
            ' Matches a 16-bit word; Minimum stays at its default of 0.
            Num.Maximum = 65535
            Num.Size = New Size(100, 21)
            Num.Location = New Point(Lbl.Right + 4, Lbl.Top)
            Num.Tag = i
            Box.Controls.Add(Lbl)
            Box.Controls.Add(Num)
            n += 1
        Next
        Box.ResumeLayout()
    End Sub

    ''' <summary>
    ''' 页的 Load 建好网格后调用：从 IndataConfig 读到画面，并接上页的读写约定。EnabledChanged 时
    ''' ReadWriteFlag 1 = 读，2 = 写，之后清零，以免下次 Enabled 变化重复读写；关闭时写回（FormClosing：
    ''' Mono 下到 FormClosed 时网格已不在）。
    ''' </summary>
    Public Sub ConnectConfigGrid(ByVal Page As Form, ByVal Box As Control)
        ReadConfigGrid(Box)
        AddHandler Page.EnabledChanged, Sub()
                                            If ReadWriteFlag = 1 Then
                                                ReadConfigGrid(Box)
                                            ElseIf ReadWriteFlag = 2 Then
                                                WriteConfigGrid(Box)
                                            End If
                                            ' Cleared after every change, whether it read, wrote
                                            ' or did neither, so only the change right after the
                                            ' flag is set acts on it.
                                            ReadWriteFlag = 0
                                        End Sub
        ' Closing writes back whatever the flag holds.
        AddHandler Page.FormClosing, Sub() WriteConfigGrid(Box)
    End Sub

    ''' <summary>
    ''' IndataConfig → 画面。
    ''' </summary>
    Public Sub ReadConfigGrid(ByVal Box As Control)
        For Each c As Control In Box.Controls
            ' Labels carry no Tag and are skipped; a stored value outside 0 to 65535 makes the
            ' Value assignment throw.
            If TypeOf c Is NumericUpDown Then CType(c, NumericUpDown).Value = IndataConfig(CInt(c.Tag))
        Next
    End Sub

    ''' <summary>
    ''' 画面 → IndataConfig。框中键入的数字先取入 Value（Mono 下键入的文字确认前 Value 仍是旧值）。
    ''' </summary>
    Public Sub WriteConfigGrid(ByVal Box As Control)
        For Each c As Control In Box.Controls
            If TypeOf c Is NumericUpDown Then
                Dim Num As NumericUpDown = c
                ' Clamps typed text into range, so 70000 becomes 65535; text that is not numeric
                ' leaves the last accepted Value.
                If IsNumeric(Num.Text) Then Num.Value = Math.Min(Math.Max(CDec(Num.Text), Num.Minimum), Num.Maximum)
                IndataConfig(CInt(Num.Tag)) = Num.Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' 显示 Data(First..First+Count-1)，每个值一个标签（四列排布），标签写 "寄存器地址 : 值"，Reg 为
    ''' Data(First) 的寄存器地址。标签个数与 Count 不符时重建。通讯出错时值显示 "- - -"。
    ''' </summary>
    Public Sub ShowValueGrid(ByVal Box As Control, ByVal Data() As UShort, ByVal First As Integer, ByVal Count As Integer, ByVal Reg As Integer)
        ' Controls(i) below assumes the box holds only these labels; when the count already
        ' matches, the labels are reused and only their text changes.
        If Box.Controls.Count <> Count Then
            Box.Controls.Clear()
            For i As Integer = 0 To Count - 1
                Dim Lbl As New Label
                Lbl.Size = New Size(180, 21)
                ' Four columns 190 pixels apart with rows 24 apart; i 5 sits at (198, 32).
                Lbl.Location = New Point(8 + (i Mod 4) * 190, 8 + (i \ 4) * 24)
                Box.Controls.Add(Lbl)
            Next
        End If
        For i As Integer = 0 To Count - 1
            ' With Reg 100 and First 20, label 0 shows 100 and then the value of Data(20).
            Box.Controls(i).Text = CStr(Reg + i) & " : " & If(ComData_Err Or Com_Err, "- - -", CStr(Data(First + i)))
        Next
    End Sub
End Module
