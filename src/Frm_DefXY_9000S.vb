''' <summary>
''' Lets the user assign one entry from a selectable list to each of 500 custom protocol addresses,
''' stored as raw codes in IndataConfig from Start_Add onward. ReadValue maps each stored code
''' through Indexs to a list position and shows that entry's text. A ComboBox laid over the clicked
''' Content cell changes the position, and WriteValue turns each position back into a code by
''' parsing the leading text of its entry. Linguister must fill Def_XY_Str before ReadValue runs,
''' because both directions index it. Reads and writes are also requested through
''' Define.ReadWriteFlag when Enabled changes, and a write follows on close if a read completed.
''' </summary>
Public Class Frm_DefXY_9000S
    ''' <summary>
    ''' The list position chosen for each of the 500 rows; the same index picks the ComboBox item
    ''' and the Def_XY_Str text.
    ''' </summary>
    Dim Def_XY_Indexs(499) As UInt16
    ''' <summary>
    ''' 557 entries, matching the highest position, 556, that Indexs can return.
    ''' </summary>
    Dim Def_XY_Str(556) As String
    Private CurID As Integer = -1
    ''' <summary>
    ''' Row i maps to IndataConfig(4731 + i), so rows 0..499 cover 4731..5230.
    ''' </summary>
    Private Start_Add As Integer = 4731
    Private Value_Loaded As Boolean = False                      '画面值已读取


    Private Sub Frm_DefXY_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Flag 1 reads and flag 2 writes; it is cleared afterwards so each request acts only once.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()

        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_DefXY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, DataGridView1.Click, Panel1.Click
        ComboBox1.Visible = False

    End Sub

    Private Sub Frm_DefXY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        DataGridView1.RowCount = 500
        ' Hosting the ComboBox inside the grid lets the cell display rectangles position it
        ' directly.
        DataGridView1.Controls.Add(ComboBox1)
        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    ''' Packs eleven sparse code ranges into consecutive list positions: 0..107 unchanged, 256..351
    ''' to 108..203, 512..575 to 204..267, and so on up to 2176..2193 to 539..556. For example, 520
    ''' gives 520-512+204 = 212. Any code outside the ranges maps to 0.
    ''' </summary>
    Function Indexs(ByVal num As UInt16) As UInt16

        If num >= 2176 And num < 2194 Then
            Return CType(num - 2176 + &H6C + &H60 + &H40 + 10 + &H1E + 2 + 2 + &H53 + 72 + 72, UInt16)
        ElseIf num >= 2048 And num < 2120 Then
            Return CType(num - 2048 + &H6C + &H60 + &H40 + 10 + &H1E + 2 + 2 + &H53 + 72, UInt16)
        ElseIf num >= 1792 And num < 1864 Then
            Return CType(num - 1792 + &H6C + &H60 + &H40 + 10 + &H1E + 2 + 2 + &H53, UInt16)
        ElseIf num >= 1312 And num < 1395 Then
            Return CType(num - 1312 + &H6C + &H60 + &H40 + 10 + &H1E + 2 + 2, UInt16)
        ElseIf num >= 1280 And num < 1282 Then
            Return CType(num - 1280 + &H6C + &H60 + &H40 + 10 + &H1E + 2, UInt16)
        ElseIf num >= 1024 And num < 1026 Then
            Return CType(num - 1024 + &H6C + &H60 + &H40 + 10 + &H1E, UInt16)
        ElseIf num >= 768 And num < 798 Then
            Return CType(num - 768 + &H6C + &H60 + &H40 + 10, UInt16)
        ElseIf num >= 640 And num < 650 Then
            Return CType(num - 640 + &H6C + &H60 + &H40, UInt16)
        ElseIf num >= 512 And num < 576 Then
            Return CType(num - 512 + &H6C + &H60, UInt16)
        ElseIf num >= 256 And num < 352 Then
            Return CType(num - 256 + &H6C, UInt16)
        ElseIf num >= 0 And num < &H6C Then
            Return num
        Else
            Return 0
        End If

    End Function

    Private Sub ReadValue()
        Dim i As Integer
        Try
            For i = 0 To 499
                Def_XY_Indexs(i) = Indexs(IndataConfig(Start_Add + i))
                DataGridView1.Item(2, i).Value = Def_XY_Str(Def_XY_Indexs(i))
            Next
            ' Set only after all 500 rows load, so closing never writes back values from a failed
            ' read.
            Value_Loaded = True
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub WriteValue()
        Dim i As Integer
        Dim str As String
        Dim strtemp As String

        Try
            For i = 0 To 499
                str = Def_XY_Str(Def_XY_Indexs(i))
                ' The stored code comes from the first five characters of the entry text. Text
                ' that does not convert throws, which stops the loop at that row and shows the
                ' message.
                strtemp = Strings.Left(str, 5)
                IndataConfig(Start_Add + i) = CType(strtemp, UShort)
            Next
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()

        If InitValue(1) = 0 Then

            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(Def_XY_Str_9000SC)
            ' Def_XY_Str receives the list for the chosen language, so positions used by ReadValue
            ' and WriteValue match the ComboBox items.
            Array.Copy(Def_XY_Str_9000SC, Def_XY_Str, Def_XY_Str.Length)

            With DataGridView1
                .Columns(0).HeaderText = "地址"
                .Columns(1).HeaderText = "名称"
                .Columns(2).HeaderText = "内容"
            End With
            For i As Integer = 0 To DataGridView1.RowCount - 1
                ' The displayed address is the row number plus 3500.
                DataGridView1.Item(0, i).Value = i + 3500
                DataGridView1.Item(1, i).Value = "自定义通信协议地址" + CStr(i)

            Next
        Else

            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(Def_XY_Str_9000SE)
            Array.Copy(Def_XY_Str_9000SE, Def_XY_Str, Def_XY_Str.Length)

            With DataGridView1
                .Columns(0).HeaderText = "Addr"
                .Columns(1).HeaderText = "Name"
                .Columns(2).HeaderText = "Content"
            End With
            For i As Integer = 0 To DataGridView1.RowCount - 1
                DataGridView1.Item(0, i).Value = i + 3500
                DataGridView1.Item(1, i).Value = "Custom Protocol Address " + CStr(i)

            Next
        End If

    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex > -1 And e.ColumnIndex = 2 Then
            ' Preselects the row's current entry so the dropdown opens on it.
            ComboBox1.SelectedIndex = Def_XY_Indexs(e.RowIndex)
            ComboBox1.Left = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Left
            ComboBox1.Top = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Top + 1
            ComboBox1.Width = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Width
            CurID = e.RowIndex

            ComboBox1.Visible = True
        End If
    End Sub

    Private Sub Frm_DefXY_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Value_Loaded Then
            WriteValue()
        End If
    End Sub

    Private Sub DataGridView1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        ComboBox1.Visible = False

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' SelectedIndex becomes -1 when VisibleChanged clears the box; this guard keeps that
        ' change from overwriting a row.
        If CurID <> -1 And ComboBox1.SelectedIndex <> -1 Then
            Def_XY_Indexs(CurID) = ComboBox1.SelectedIndex
            DataGridView1.Item(2, CurID).Value = Def_XY_Str(Def_XY_Indexs(CurID))
        End If
    End Sub

    Private Sub ComboBox1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.VisibleChanged
        If ComboBox1.Visible = False Then
            ' Hiding detaches the box from its row.
            CurID = -1
            ComboBox1.SelectedIndex = -1
        End If
    End Sub

End Class
