''' <summary>
''' 扩展数据校准页（&amp;H122000、&amp;H123000、&amp;H124000）：RadioButton1..9 选择直接连接的扩展模块，
''' EVRILIN_Main（Tag &amp;H122000）按所选模块读取寄存器到 RealTimeData(0..)，本页定时显示。
''' 这些模块的校准写入地址在程序中没有出现，所以本页只显示。
''' </summary>
Public Class Frm_Calibrate_AIN16

    Private Sub Frm_Calibrate_AIN16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A nonzero InitValue(1) swaps in the English caption; with 0 the designer's caption
        ' stays.
        If InitValue(1) <> 0 Then
            GroupBox1.Text = "Module"
        End If
        ' The timer runs only while the page is open, because FormClosing switches it off again.
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_AIN16_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TmrDisplay.Enabled = False
    End Sub

    ''' <summary>
    ''' 所选模块读入 RealTimeData 的字数（src/EVRILINMainF.vb 的 Tag 1187840 分支）。
    ''' </summary>
    Private Function DataCount() As Integer
        ' Each count equals the words covered by RegAddr's address ranges for that module. If no
        ' radio button is checked, the count is 0 and the tick empties the list.
        If RadioButton1.Checked Or RadioButton2.Checked Then Return 48
        If RadioButton3.Checked Or RadioButton4.Checked Then Return 32
        If RadioButton5.Checked Or RadioButton6.Checked Then Return 80
        If RadioButton7.Checked Or RadioButton8.Checked Then Return 80 '1792×16 + 18176×32 + 1808×32
        If RadioButton9.Checked Then Return 72 '0×64 + 100×8
        Return 0
    End Function

    ''' <summary>
    ''' RealTimeData(i) 对应的模块寄存器地址。
    ''' </summary>
    Private Function RegAddr(ByVal i As Integer) As Integer
        ' For RadioButton9, i 0..63 maps straight through and i 64..71 maps to 100..107. For 7/8,
        ' i=20 gives 18176+4=18180 and i=50 gives 1808+2=1810. Every other module reads from 1792
        ' upward.
        If RadioButton9.Checked Then
            If i < 64 Then Return i
            Return 100 + i - 64
        ElseIf RadioButton7.Checked Or RadioButton8.Checked Then
            If i < 16 Then Return 1792 + i
            If i < 48 Then Return 18176 + i - 16
            Return 1808 + i - 48
        End If
        Return 1792 + i
    End Function

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        Dim i, n As Integer
        ' 连的是控制器（不是直接连的扩展模块）时 EVRILIN_Main 不读这些寄存器，RealTimeData 里是控制器的数据。
        If ComData_Err Or Com_Err Or ControlType = 9000 Or ControlType = 9010 Or ControlType = 9030 Or ControlType = 9060 Or ControlType = 560 Then Exit Sub
        n = DataCount()
        ' The list is rebuilt only when the module choice changes its length. On other ticks the
        ' rows are overwritten in place.
        If ListBox1.Items.Count <> n Then
            ListBox1.Items.Clear()
            For i = 0 To n - 1
                ListBox1.Items.Add("")
            Next i
        End If
        For i = 0 To n - 1
            ' Row i shows its register address and value in decimal and hex, for example "1792
            ' (0x0700) = …".
            ListBox1.Items(i) = String.Format("{0} (0x{0:X4}) = {1} (0x{1:X4})", RegAddr(i), RealTimeData(i))
        Next i
    End Sub
End Class
