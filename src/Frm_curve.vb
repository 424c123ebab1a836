' Edits an eight-point sensor curve, shown both as a TeeChart line series and as eight X and eight
' Y NumericUpDown boxes, and stores it in the IndataConfig block at Sensor_Addr. On load,
' Initial_Caure fills ParaSet.DisCurve.Points and Refurbish_display copies those points into the
' chart and the boxes. Initial_Caure takes the points either from built-in string tables, picked
' by Curve_Type and the Curve_CommBox index, or from the stored block. Once IsLoad is set,
' dragging a point, typing in a box or cycling units keeps the chart and the boxes in step,
' because each writes to the other. OK converts values back to stored units, writes the block,
' moves Curve_CommBox to its stored-curve index and closes, and every close re-enables FrmMain.
Option Strict Off
Option Explicit On
''' <summary>
''' Works on shared state owned elsewhere: Sensor_Frm_Num, Sensor_Addr, Curve_Type, Curve_Caption,
''' Curve_CommBox, InitValue, IndataConfig, ParaSet.DisCurve and Frm_Sensor1.TrackBar9 must all be
''' set before the form loads.
''' </summary>
Public Class Frm_curve
    ''' <summary>
    ''' The three default tables are each 2 by 16, filled in Initial_Caure. Row 0 holds X values,
    ''' row 1 holds Y values, and the column is the Curve_CommBox index. Each cell packs eight
    ''' numbers into 5-character fields.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String
    ''' <summary>
    ''' Filled in Load so that box i always mirrors chart point i. The handlers recover i from the
    ''' control name, so the boxes must keep the names NumericUpDown1 to NumericUpDown8.
    ''' </summary>
    Private XNums() As NumericUpDown '输出点的X坐标
    ''' <summary>
    ''' Named NumericUpDown17 to NumericUpDown24; the handlers subtract 17 from the name number to
    ''' get the point index 0 to 7.
    ''' </summary>
    Private YNums() As NumericUpDown '输出点的Y坐标
    ''' <summary>
    ''' Stays False until the first display is filled, so the box values assigned during Load do not
    ''' run the ValueChanged handlers against a half-built chart.
    ''' </summary>
    Private IsLoad As Boolean = False
    ''' <summary>
    ''' True only for sensors 5 to 8 on EVRILINA. It switches stored Y reads to Cint16, switches
    ''' writes to Cuint16 with a -100 floor, and widens the lower left-axis padding.
    ''' </summary>
    Private isFushu As Boolean = False
    ''' <summary>
    ''' Holds -1 whenever no point is being dragged. Mouse down sets it from the hit test and mouse
    ''' up clears it, so mouse move acts only between the two.
    ''' </summary>
    Private CurrentPoint As Short '当前选择的点的索引
    ''' <summary>
    ''' Shared limits for the boxes and for the drag clamps. Load sets X to 0..10000 and Y to
    ''' 0..10000, or to -100..10000 when isFushu is set.
    ''' </summary>
    Private MaxX_Value As Double
    Private MaxY_Value As Double
    Private MinX_Value As Double
    Private MinY_Value As Double

    ''' <summary>
    ''' Every close path goes through here, whether OK, Cancel or the title bar, so the main form
    ''' disabled in Load is always given back.
    ''' </summary>
    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets up buttons, box ranges and the point set, then draws the curve. Handlers are enabled
    ''' only at the very end.
    ''' </summary>
    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Blocks the main window while the editor is open, giving the form modal-like behaviour
        ' without ShowDialog.
        FrmMain.Enabled = False
        IsLoad = False

        ' Sensor_Addr is that of the page that opened this editor (Frm_Sensor1 Load), so OK
        ' writes the curve into that page's block.

        If Sensor_Frm_Num > 220 Then
            ' OK is shown for form numbers above 220, for 5 to 8 on EVRILINA and for 4 or below;
            ' any other number above 4 hides it. For example, form 6 on a model other than
            ' EVRILINA can only view the curve, because Cancel is the only way out.
            Button1.Visible = True

        ElseIf ((Sensor_Frm_Num > 4) And (Sensor_Frm_Num <= 8)) And (InitValue(0) = "EVRILINA") Then
            Button1.Visible = True
        ElseIf Sensor_Frm_Num > 4 Then
            Button1.Visible = False
        Else
            Button1.Visible = True
        End If

     
        ' InitValue(1) picks the button language: 0 gives Chinese text and 1 gives English. Any
        ' other value keeps the designer text.
        If InitValue(1) = 0 Then
            Button3.Text = "单位"
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf InitValue(1) = 1 Then
            Button3.Text = "Unit"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If

        ' Arrays are indexed by point number, so XNums(3) and YNums(3) are the two coordinates of
        ' chart point 3.
        XNums = {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = {NumericUpDown17, NumericUpDown18, NumericUpDown19, NumericUpDown20, NumericUpDown21, NumericUpDown22, NumericUpDown23, NumericUpDown24}
        '设置点的最值
        MinX_Value = 0
        ' These ranges must be in place before Refurbish_display assigns Value, because a
        ' NumericUpDown throws when given a Value outside Minimum..Maximum. Setting the Y minimum
        ' to -100 first is what lets negative stored points load.
        MaxX_Value = 10000
        MaxY_Value = 10000
        ' Only sensors 5 to 8 on EVRILINA allow Y down to -100. The same test decides Button1's
        ' visibility and the mA label.
        If ((InitValue(0) = "EVRILINA") And ((Sensor_Frm_Num > 4) And (Sensor_Frm_Num <= 8))) Then
            isFushu = True
            MinY_Value = -100
        Else
            isFushu = False
            MinY_Value = 0
        End If
        ' The same limits apply to every box, so a typed value is bounded exactly like a dragged
        ' one.
        For Each OneX As NumericUpDown In XNums
            OneX.Minimum = MinX_Value
            OneX.Maximum = MaxX_Value
        Next
        For Each OneY As NumericUpDown In YNums
            OneY.Minimum = MinY_Value
            OneY.Maximum = MaxY_Value
        Next

        ' Order matters. Initial_Caure fills ParaSet.DisCurve.Points, Refurbish_display reads them
        ' into the chart and boxes, and only then does IsLoad let box edits flow into the chart.
        Call Initial_Caure()
        ' No point is selected at start, so mouse moves before the first click change nothing.
        CurrentPoint = -1
        Call Refurbish_display()
        IsLoad = True
    End Sub

    '************************************************************************************
    '显示曲线
    '************************************************************************************
    Private Sub Refurbish_display()

        ' Fits both axes around the points. The four extremes start at 0, so each range always
        ' includes 0. X points 100 to 156 give MinX 0 and MaxX 156, so the bottom axis spans -5 to
        ' 171.6.
        Dim Li As Byte
        Dim MaxX, MinX As Short
        Dim MaxY, MinY As Integer

        AxTChart1.ClipPoints = True
        ' Clearing first lets the method run more than once without appending a second set of
        ' eight points.
        AxTChart1.Series(0).Clear()
        ' The caption comes from the caller, and the chart header shows the curve chosen in the
        ' combo box.
        Me.Text = Curve_Caption
        AxTChart1.Header.Text(0) = Curve_CommBox.SelectedItem

        ' Each of the eight points goes to the series, feeds the min/max scan and is copied into
        ' its pair of boxes.
        For Li = 0 To 7
            '显示点的坐标
            AxTChart1.Series(0).AddXY(ParaSet.DisCurve.Points(Li).X, ParaSet.DisCurve.Points(Li).Y, "", 255)
            '求X,Y的最大最小值以备设置坐标轴
            If MaxX < ParaSet.DisCurve.Points(Li).X Then
                MaxX = ParaSet.DisCurve.Points(Li).X
            End If
            If MinX > ParaSet.DisCurve.Points(Li).X Then
                MinX = ParaSet.DisCurve.Points(Li).X
            End If

            If MaxY < ParaSet.DisCurve.Points(Li).Y Then
                MaxY = ParaSet.DisCurve.Points(Li).Y
            End If
            If MinY > ParaSet.DisCurve.Points(Li).Y Then
                MinY = ParaSet.DisCurve.Points(Li).Y
            End If

            '显示输出点的坐标
            XNums(Li).Value = ParaSet.DisCurve.Points(Li).X
            ' IsLoad is still False here, so these assignments do not run the ValueChanged
            ' handlers.
            YNums(Li).Value = ParaSet.DisCurve.Points(Li).Y

        Next

        '重设坐标轴的极限
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.9 - 5, MaxX * 1.1)
        ' With isFushu the minimum can be negative. Multiplying by 1.1 pushes it further down,
        ' whereas 0.9 would pull it toward zero. For example, MinY -100 with MaxY 500 gives a left
        ' axis of -115 to 600.
        If isFushu Then
            AxTChart1.Axis.Left.SetMinMax(MinY * 1.1 - 5, MaxY * 1.2)       '为显示最下面的Text
        Else
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.9 - 5, MaxY * 1.2)       '为显示最下面的Text
        End If
        AxTChart1.Series(0).Cursor = 2020
    End Sub
    '移放曲线点
    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked returns the index of the point under the cursor, or a negative value when no
        ' point is hit. That result becomes the drag state read by mouse move.
        CurrentPoint = Me.AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            ' Zoom is allowed only on empty chart area, so grabbing a point drags it instead of
            ' drawing a zoom box.
            Me.AxTChart1.Zoom.Enable = True
        Else
            Me.AxTChart1.Zoom.Enable = False
        End If
        ' The chart's Tag remembers the last highlighted point. Its boxes are reset to regular
        ' weight before the newly hit point's boxes are bolded.
        XNums(Me.AxTChart1.Tag).Font = New Font("Arial", 10.5, FontStyle.Regular)
        Me.YNums(Me.AxTChart1.Tag).Font = New Font("Arial", 10.5, FontStyle.Regular)
        If CurrentPoint >= 0 Then
            Me.XNums(CurrentPoint).Font = New Font("Arial", 10.5, FontStyle.Bold)
            Me.YNums(CurrentPoint).Font = New Font("Arial", 10.5, FontStyle.Bold)
            ' Tag is updated only on a hit, so clicking empty space leaves the old point's boxes
            ' at regular weight and nothing bold.
            Me.AxTChart1.Tag = CurrentPoint
        End If

    End Sub

    ''' <summary>
    ''' Moves the grabbed point to the pointer, clamped to the Y range, the X range and its
    ''' neighbours' X. It then copies the result into the point's two boxes.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove

        With Me.AxTChart1.Series(0)
            If CurrentPoint > -1 Then
                ' Y is clamped in this order: above MaxY_Value it sticks to the maximum, and below
                ' the visible axis minimum but still positive it sticks to that minimum. Below
                ' MinY_Value it sticks to MinY_Value; otherwise it follows the pointer.
                If .YScreenToValue(e.y) > MaxY_Value Then
                    .PointValue(CurrentPoint) = MaxY_Value
                ElseIf (.YScreenToValue(e.y) < Me.AxTChart1.Axis.Left.Minimum) And (.YScreenToValue(e.y) > 0) Then
                    .PointValue(CurrentPoint) = Me.AxTChart1.Axis.Left.Minimum
                ElseIf .YScreenToValue(e.y) < MinY_Value Then
                    .PointValue(CurrentPoint) = MinY_Value
                Else
                    .PointValue(CurrentPoint) = .YScreenToValue(e.y)

                End If
                ' Format rounds the pointer X to a whole-number string, and with Option Strict Off
                ' the comparison converts it back to a number. The limits are therefore tested on
                ' the rounded value, while the final Else stores the unrounded one.
                If Format(.XScreenToValue(e.x), "0") > MaxX_Value Then
                    .ValueLists.Items(0).Value(CurrentPoint) = MaxX_Value
                ElseIf (Format(.XScreenToValue(e.x), "0") < Me.AxTChart1.Axis.Bottom.Minimum) And (Format(.XScreenToValue(e.x), "0") > 0) Then
                    .ValueLists.Items(0).Value(CurrentPoint) = Me.AxTChart1.Axis.Bottom.Minimum
                ElseIf Format(.XScreenToValue(e.x), "0") < MinX_Value Then
                    .ValueLists.Items(0).Value(CurrentPoint) = MinX_Value
                Else
                    .ValueLists.Items(0).Value(CurrentPoint) = .XScreenToValue(e.x)
                End If
                ' Keeps X non-decreasing along the curve. If point 3 sits between neighbours at
                ' 120 and 160 and is dragged to 170, it snaps to 160; dragged to 100, it snaps to
                ' 120. Points 0 and 7 are checked on one side only.
                If (CurrentPoint > 0 AndAlso .ValueLists.Items(0).Value(CurrentPoint - 1) > Format(.XScreenToValue(e.x), "0")) Then
                    .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint - 1)
                ElseIf (CurrentPoint < 7 AndAlso .ValueLists.Items(0).Value(CurrentPoint + 1) < Format(.XScreenToValue(e.x), "0")) Then
                    .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint + 1)
                End If

                Me.AxTChart1.Repaint()
                ' Writing the boxes raises their ValueChanged handlers. Those handlers repeat the
                ' neighbour check, store the value back into the series and refit the axes.
                XNums(CurrentPoint).Value = .ValueLists.Items(0).Value(CurrentPoint)
                YNums(CurrentPoint).Value = .PointValue(CurrentPoint)

            End If
        End With

    End Sub
    ''' <summary>
    ''' Ends the drag; later mouse moves are ignored until a point is clicked again.
    ''' </summary>
    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        CurrentPoint = -1
        Me.AxTChart1.Repaint()
    End Sub


    ''' <summary>
    ''' Builds the default tables and then fills ParaSet.DisCurve.Points, choosing the source by
    ''' Curve_Type, the combo index and TempU2. It also sets the unit label, the axis annotation and
    ''' Button3.
    ''' </summary>
    Private Sub Initial_Caure()
        ' When True, the points are read from the stored IndataConfig block instead of the
        ' built-in tables.
        Dim TempU2 As Boolean

        ' Each string holds eight right-aligned 5-character fields that are read with Mid$(s, i *
        ' 5 + 1, 5) and Val. For example, field 1 of "  100  108 ..." is characters 6 to 10, "
        ' 108", which gives 108.
        ReDim Me.Edit_TemIn_Curve(1, 15)
        Me.Edit_TemIn_Curve(0, 0) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(0, 1) = "  100  104  127  131  146  150  161  172"
        Me.Edit_TemIn_Curve(0, 2) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
        Me.Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
        Me.Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
        Me.Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Me.Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Me.Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Me.Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
        Me.Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(0, 11) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(0, 12) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(0, 13) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(0, 14) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(0, 15) = "  100  108  116  124  132  140  148  156"
        Me.Edit_TemIn_Curve(1, 0) = "    0   20   40   60   80  100  120  140"
        Me.Edit_TemIn_Curve(1, 1) = "    0   10   70   80  120  130  160  190"
        Me.Edit_TemIn_Curve(1, 2) = "    0   20   40   60   80  100  120  140"
        Me.Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35"
        Me.Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35"
        Me.Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40"
        Me.Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Me.Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
        Me.Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
        Me.Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
        Me.Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
        Me.Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140"
        Me.Edit_TemIn_Curve(1, 12) = "    0   20   40   60   80  100  120  140"
        Me.Edit_TemIn_Curve(1, 13) = "    0   20   40   60   80  100  120  140"
        Me.Edit_TemIn_Curve(1, 14) = "    0   20   40   60   80  100  120  140"
        Me.Edit_TemIn_Curve(1, 15) = "    0   20   40   60   80  100  120  140"
        '
        ReDim Me.Edit_OilIn_Curve(1, 15)
        ' Oil table, used for Curve_Type 1 and 10; laid out like the temperature table.
        Me.Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Me.Edit_OilIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Me.Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Me.Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
        Me.Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
        Me.Edit_OilIn_Curve(0, 5) = "   12   58   93  124  152  184  250  251"
        Me.Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Me.Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Me.Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Me.Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
        Me.Edit_OilIn_Curve(0, 10) = "   5   45   45   45   45   45   45   45"
        Me.Edit_OilIn_Curve(0, 11) = "   5   45   45   45   45   45   45   45"
        Me.Edit_OilIn_Curve(0, 12) = "  15   30   50   86  100  132  168  200"
        Me.Edit_OilIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Me.Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Me.Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"


        Me.Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Me.Edit_OilIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Me.Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Me.Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
        Me.Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Me.Edit_OilIn_Curve(1, 5) = "    0  200  400  600  800 1000 1000    0"
        Me.Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Me.Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Me.Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Me.Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Me.Edit_OilIn_Curve(1, 10) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Me.Edit_OilIn_Curve(1, 11) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Me.Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Me.Edit_OilIn_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
        Me.Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Me.Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

        ReDim Me.Edit_FuelIn_Curve(1, 15)
        ' Fuel table, used for Curve_Type 3 and 9; laid out like the others.
        Me.Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Me.Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 12) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
        Me.Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"

        Me.Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Me.Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
        Me.Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"


        Dim k As Byte
        ' k picks the table column and equals the combo index throughout this method.
        k = Curve_CommBox.SelectedIndex
        ' For form numbers above 220, column 10 of the temperature table is replaced with the 4 to
        ' 20 by 0 to 1000 pair. Index 10 also joins index 2 as a stored-curve index.
        If Sensor_Frm_Num > 220 Then
            Me.Edit_TemIn_Curve(0, 10) = "    4    6    8   10   14   16   18   20"
            Me.Edit_TemIn_Curve(1, 10) = "    0  125  250  375  625  750  875 1000"

            ' Index 2 always selects the stored curve. Index 10 does so only above 220, matching
            ' the index that OK assigns to Curve_CommBox before closing.
            If (Curve_CommBox.SelectedIndex = 2) Or (Curve_CommBox.SelectedIndex = 10) Then
                TempU2 = True
            Else
                TempU2 = False
            End If
        Else
            If (Curve_CommBox.SelectedIndex = 2) Then
                TempU2 = True
            Else
                TempU2 = False
            End If
        End If
        ' On RPU560B all three tables are reloaded with this model's values, which differ in a few
        ' columns. Any column-10 override made just above is replaced here.
        If InitValue(0) = "RPU560B" Then
            Me.Edit_TemIn_Curve(0, 0) = "  100  108  116  124  132  140  148  156"
            Me.Edit_TemIn_Curve(0, 1) = "  100  108  116  124  132  140  148  156"
            Me.Edit_TemIn_Curve(0, 2) = "  100  108  116  124  132  140  148  156"
            Me.Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
            Me.Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
            Me.Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
            Me.Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
            Me.Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
            Me.Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
            Me.Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
            Me.Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
            Me.Edit_TemIn_Curve(0, 11) = "   50   54   59   63   67   71   76   80"
            Me.Edit_TemIn_Curve(0, 12) = "  100  108  116  124  132  140  148  156"
            Me.Edit_TemIn_Curve(0, 13) = "  100  108  116  124  132  140  148  156"
            Me.Edit_TemIn_Curve(0, 14) = "  100  108  116  124  132  140  148  156"
            Me.Edit_TemIn_Curve(0, 15) = "  100  108  116  124  132  140  148  156"


            Me.Edit_TemIn_Curve(1, 0) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 1) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 2) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35"
            Me.Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35"
            Me.Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40"
            Me.Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
            Me.Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
            Me.Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
            Me.Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
            Me.Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 12) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 13) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 14) = "    0   20   40   60   80  100  120  140"
            Me.Edit_TemIn_Curve(1, 15) = "    0   20   40   60   80  100  120  140"

            ReDim Me.Edit_OilIn_Curve(1, 15)
            Me.Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
            Me.Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
            Me.Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
            Me.Edit_OilIn_Curve(0, 5) = "    5   10   15   20   25   30   35   45"
            Me.Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
            Me.Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
            Me.Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
            Me.Edit_OilIn_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
            Me.Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

            Me.Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
            Me.Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
            Me.Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
            Me.Edit_OilIn_Curve(1, 5) = "    0  125  250  375  500  625  750 1000"
            Me.Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
            Me.Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
            Me.Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
            Me.Edit_OilIn_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
            Me.Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

            ReDim Me.Edit_FuelIn_Curve(1, 15)
            Me.Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
            Me.Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 12) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
            Me.Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"

            Me.Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
            Me.Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
            Me.Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"

        End If

        ' Ω is the default input unit. The branches below switch it to mA, V or 0.1V where the
        ' source differs.
        Me.Label1.BackColor = Color.FromArgb(129, 255, 255)
        Me.Label1.Width = 20
        Me.Label1.Text = "Ω"
        ' Resizing to eight points discards whatever ParaSet.DisCurve held before, so every branch
        ' below must fill all eight.
        ReDim ParaSet.DisCurve.Points(7)
        ' Curve_Type 1 uses the oil table and starts in kPa, which Button3 can cycle through Bar
        ' and Psi.
        If Curve_Type = 1 Then
            Button3.Visible = True
            If Not TempU2 Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Me.Label1.Width = 30
                    Me.Label1.Text = "mA"
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5))
                        ' For index 1 the Y value is derived from the X field. With TrackBar9 at
                        ' 160 the factor is 10, so X 4 gives Y 0 and X 20 gives Y 160.
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5)) - 4) * (Frm_Sensor1.TrackBar9.Value / 16)
                    Next i

                Else
                    ' Indices 10 and 11 read both rows from the table, unchanged, and label the
                    ' input in volts.
                    If (Curve_CommBox.SelectedIndex = 10) Or (Curve_CommBox.SelectedIndex = 11) Then
                        Me.Label1.Width = 20
                        Me.Label1.Text = "V"
                        For i As Byte = 0 To 7
                            ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5))
                            ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_OilIn_Curve(1, k), i * 5 + 1, 5))
                        Next i

                    Else
                        If Curve_CommBox.SelectedIndex = 5 Then
                            ' Both branches load the points the same way; RPU560B only changes the
                            ' unit label to 0.1V.
                            If InitValue(0) = "RPU560B" Then
                                Me.Label1.Width = 35
                                Me.Label1.Text = "0.1V"
                                For i As Byte = 0 To 7
                                    ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5))
                                    ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_OilIn_Curve(1, k), i * 5 + 1, 5))
                                Next i
                            Else
                                For i As Byte = 0 To 7
                                    ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5))
                                    ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_OilIn_Curve(1, k), i * 5 + 1, 5))
                                Next i
                            End If
                        Else
                            For i As Byte = 0 To 7
                                ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5))
                                ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_OilIn_Curve(1, k), i * 5 + 1, 5))
                            Next i
                        End If
                    End If
                End If

            Else
                ' On the stored path only the label depends on the index; the points always come
                ' from the block.
                If Curve_CommBox.SelectedIndex = 10 Then
                    Me.Label1.Width = 20
                    Me.Label1.Text = "V"
                End If
                If (Curve_CommBox.SelectedIndex = 2) And ((Sensor_Frm_Num > 4) And (Sensor_Frm_Num <= 8) And (InitValue(0) = "EVRILINA")) Then
                    Me.Label1.Width = 30
                    Me.Label1.Text = "mA"
                End If

                For i As Byte = 0 To 7
                    ' The stored block keeps the eight X values at offsets 19 to 26 and the eight
                    ' Y values at offsets 27 to 34 from Sensor_Addr, the same offsets Button1
                    ' writes.
                    ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                    If isFushu Then
                        ' In isFushu mode Y goes through Cint16, the read-side partner of the
                        ' Cuint16 used on write.
                        ParaSet.DisCurve.Points(i).Y = Cint16(IndataConfig(Sensor_Addr + 27 + i))
                    Else
                        ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                    End If

                Next i

            End If
            ' The annotation text is also the unit state that Button3 cycles and Button1 reads to
            ' choose its conversion.
            Me.AxTChart1.Tools(1).asAnnotation.Text = "kPa"

        ElseIf Curve_Type = 10 Then
            ' Curve_Type 10 also uses the oil table but is shown in °C, so Button3 toggles °C and
            ' °F.
            Button3.Visible = True
            If Not TempU2 Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Me.Label1.Width = 30
                    Me.Label1.Text = "mA"
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5)) - 4) * (Frm_Sensor1.TrackBar9.Value / 16)
                    Next i

                Else
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_OilIn_Curve(0, k), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_OilIn_Curve(1, k), i * 5 + 1, 5))
                    Next i

                End If

            Else
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                    If isFushu Then
                        ParaSet.DisCurve.Points(i).Y = Cint16(IndataConfig(Sensor_Addr + 27 + i))
                    Else
                        ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                    End If
                Next i

            End If
            ' The °C annotation ties this type to the °C/°F branches of Button3.
            Me.AxTChart1.Tools(1).asAnnotation.Text = "°C"

        ElseIf Curve_Type = 2 Then
            ' Curve_Type 2 reads the temperature table and is also shown in °C.
            Button3.Visible = True
            If Not TempU2 Then
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_TemIn_Curve(0, k), i * 5 + 1, 5))
                    ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_TemIn_Curve(1, k), i * 5 + 1, 5))

                Next i

            Else
                ' Column 10 above 220 holds the replacement 4 to 20 pair. Its Y is computed from X
                ' with the mA formula, much like index 1 of the other types, instead of coming
                ' from the stored block.
                If (Curve_CommBox.SelectedIndex = 10) And (Sensor_Frm_Num > 220) Then
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_TemIn_Curve(0, k), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid$(Edit_TemIn_Curve(0, k), i * 5 + 1, 5)) - 4) * (Frm_Sensor1.TrackBar9.Value / 16)
                    Next i

                Else
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                        If isFushu Then
                            ParaSet.DisCurve.Points(i).Y = Cint16(IndataConfig(Sensor_Addr + 27 + i))
                        Else
                            ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                        End If
                    Next i
                End If

            End If

            ' The label is fixed here, after the points are loaded, so it also covers the table
            ' path.
            Me.AxTChart1.Tools(1).asAnnotation.Text = "°C"
            If (Curve_CommBox.SelectedIndex = 10) And (Sensor_Frm_Num > 220) Then
                Me.Label1.Width = 30
                Me.Label1.Text = "mA"
            ElseIf (Curve_CommBox.SelectedIndex = 2) And ((Sensor_Frm_Num > 4) And (Sensor_Frm_Num <= 8) And (InitValue(0) = "EVRILINA")) Then
                Me.Label1.Width = 30
                Me.Label1.Text = "mA"
            End If
        ElseIf Curve_Type = 3 Then
            ' Curve_Type 3 uses the fuel table and does not touch Button3, which keeps its
            ' designer visibility; the ％ annotation matches no Button3 branch.
            If Not TempU2 Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Me.Label1.Width = 30
                    Me.Label1.Text = "mA"
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_FuelIn_Curve(0, k), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid$(Edit_FuelIn_Curve(0, k), i * 5 + 1, 5)) - 4) * (Frm_Sensor1.TrackBar9.Value / 16)
                    Next i

                Else
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_FuelIn_Curve(0, k), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_FuelIn_Curve(1, k), i * 5 + 1, 5))
                    Next i
                End If
            Else
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                    If isFushu Then
                        ParaSet.DisCurve.Points(i).Y = Cint16(IndataConfig(Sensor_Addr + 27 + i))
                    Else
                        ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                    End If

                Next i

            End If
            If (Curve_CommBox.SelectedIndex = 2) And ((Sensor_Frm_Num > 4) And (Sensor_Frm_Num <= 8) And (InitValue(0) = "EVRILINA")) Then
                Me.Label1.Width = 30
                Me.Label1.Text = "mA"
            End If
            AxTChart1.Tools(1).asAnnotation.Text = "％"
        ElseIf Curve_Type = 9 Then
            ' Curve_Type 9 also uses the fuel table, and its annotation comes from Unit_5_8.
            If Not TempU2 Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Me.Label1.Width = 30
                    Me.Label1.Text = "mA"
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_FuelIn_Curve(0, k), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid$(Edit_FuelIn_Curve(0, k), i * 5 + 1, 5)) - 4) * (Frm_Sensor1.TrackBar9.Value / 16)
                    Next i

                Else
                    For i As Byte = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid$(Edit_FuelIn_Curve(0, k), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = Val(Mid$(Edit_FuelIn_Curve(1, k), i * 5 + 1, 5))
                    Next i
                End If
            Else
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                    If isFushu Then
                        ParaSet.DisCurve.Points(i).Y = Cint16(IndataConfig(Sensor_Addr + 27 + i))
                    Else
                        ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                    End If

                Next i
                ' Only this type always labels a stored curve as mA.
                Me.Label1.Width = 30
                Me.Label1.Text = "mA"
            End If
            AxTChart1.Tools(1).asAnnotation.Text = Unit_5_8
        End If


    End Sub

    ''' <summary>
    ''' Closes without writing, so edits made in the chart and the boxes are dropped; FormClosing
    ''' still re-enables FrmMain.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the chart's points back to IndataConfig, converting displayed pressure back to kPa
    ''' and °F back to °C. It then sets the combo index and closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A °F display is first cycled back to °C through Button3, so every temperature type
        ' always stores °C.
        If Me.AxTChart1.Tools(1).asAnnotation.Text = "°F" Then Button3_Click(Button3, EventArgs.Empty)

        ' Each branch writes X directly and Y after unit conversion and floors. Negative Y stops
        ' at -100 in isFushu mode and at 0 otherwise, except in types 10 and 2.
        If Curve_Type = 1 Then
            ' Psi is scaled to kPa by 100 / 14.5, so 14.5 Psi is stored as 100.
            If Me.AxTChart1.Tools(1).asAnnotation.Text = "Psi" Then
                For i As Byte = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If isFushu Then
                        If AxTChart1.Series(0).PointValue(i) < -100 Then
                            IndataConfig(Sensor_Addr + 27 + i) = Cuint16(-100)
                        Else
                            IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i) * 100 / 14.5)
                        End If
                    Else
                        If AxTChart1.Series(0).PointValue(i) < 0 Then
                            IndataConfig(Sensor_Addr + 27 + i) = 0
                        Else
                            IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i) * 100 / 14.5
                        End If
                    End If
                Next i
            ElseIf Me.AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
                ' kPa is the stored unit, so Y is written unscaled.
                For i As Byte = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If isFushu Then
                        If AxTChart1.Series(0).PointValue(i) < -100 Then
                            IndataConfig(Sensor_Addr + 27 + i) = Cuint16(-100)
                        Else
                            IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                        End If
                    Else
                        If AxTChart1.Series(0).PointValue(i) < 0 Then
                            IndataConfig(Sensor_Addr + 27 + i) = 0
                        Else
                            IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i)
                        End If
                    End If
                Next i

            ElseIf Me.AxTChart1.Tools(1).asAnnotation.Text = "Bar" Then

                ' Bar is scaled by 100, so 2.5 Bar is stored as 250. Any other annotation text
                ' leaves the block unchanged for this type.
                For i As Byte = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If isFushu Then
                        If AxTChart1.Series(0).PointValue(i) < -100 Then
                            IndataConfig(Sensor_Addr + 27 + i) = Cuint16(-100)
                        Else
                            IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i) * 100)
                        End If
                    Else
                        If AxTChart1.Series(0).PointValue(i) < 0 Then
                            IndataConfig(Sensor_Addr + 27 + i) = 0
                        Else
                            IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i) * 100
                        End If
                    End If

                Next i
            End If

        ElseIf Curve_Type = 10 Then
            ' Types 10 and 2 pass every Y through Cuint16 and apply no zero floor outside isFushu
            ' mode.
            For i As Byte = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If isFushu Then
                    If AxTChart1.Series(0).PointValue(i) < -100 Then
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(-100)
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                    End If
                Else
                    IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                End If
            Next i
        ElseIf Curve_Type = 2 Then
            For i As Byte = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If isFushu Then
                    If AxTChart1.Series(0).PointValue(i) < -100 Then
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(-100)
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                    End If
                Else
                    IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                End If


            Next i
        ElseIf Curve_Type = 3 Then

            ' Types 3 and 9 store the displayed Y unscaled, with the same floors as the pressure
            ' branches.
            For i As Byte = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If isFushu Then
                    If AxTChart1.Series(0).PointValue(i) < -100 Then
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(-100)
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                    End If
                Else
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i)
                    End If
                End If


            Next i
        ElseIf Curve_Type = 9 Then
            For i As Byte = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If isFushu Then
                    If AxTChart1.Series(0).PointValue(i) < -100 Then
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(-100)
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                    End If
                Else
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i)

                    End If
                End If
            Next i
        End If
        ' After saving, the combo moves to the index that Initial_Caure reads from the stored
        ' block. Above 220, indices 10 and 5 go to 10 and the rest go to 2. At 8 or below
        ' everything goes to 2, and 9 to 220 leave the index alone.
        If Sensor_Frm_Num > 220 Then
            If (Curve_CommBox.SelectedIndex = 10) Or (Curve_CommBox.SelectedIndex = 5) Then
                Curve_CommBox.SelectedIndex = 10
            Else
                Curve_CommBox.SelectedIndex = 2
            End If
        ElseIf Sensor_Frm_Num <= 8 Then
            Curve_CommBox.SelectedIndex = 2
        End If

        ' Closing runs FormClosing, which hands control back to FrmMain.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cycles the unit shown in the annotation, Psi to kPa to Bar to Psi or °C to °F to °C,
    ''' rescaling Y and the left axis. X is never rescaled.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i1, i2, i3, i4 As Integer

        If Me.AxTChart1.Tools(1).asAnnotation.Text = "Psi" Then
            Me.AxTChart1.Tools(1).asAnnotation.Text = "kPa"
            For i As Integer = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 14.5 * 100
            Next i
            ' The axis minimum carries the -5 padding set in Refurbish_display, so it is removed
            ' before converting and added again. For example, -5 Psi gives (0) / 14.5 * 100 - 5 =
            ' -5 kPa.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
            AxTChart1.Series(0).ValueFormat = "0"

        ElseIf Me.AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
            Me.AxTChart1.Tools(1).asAnnotation.Text = "Bar"
            For i1 = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i1) = AxTChart1.Series(0).ValueLists(0).Value(i1)
                ' 250 kPa becomes 2.5 Bar, so the value format switches to two decimals.
                AxTChart1.Series(0).PointValue(i1) = AxTChart1.Series(0).PointValue(i1) / 100
            Next i1
            ' The padding is 1 on the Bar scale, so an axis minimum of -5 kPa becomes -1 Bar.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
            AxTChart1.Series(0).ValueFormat = "##0.##"

        ElseIf Me.AxTChart1.Tools(1).asAnnotation.Text = "Bar" Then
            Me.AxTChart1.Tools(1).asAnnotation.Text = "Psi"
            For i2 = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i2) = AxTChart1.Series(0).ValueLists(0).Value(i2)
                ' 1 Bar becomes 14.5 Psi, completing the cycle back to the Psi branch above.
                AxTChart1.Series(0).PointValue(i2) = AxTChart1.Series(0).PointValue(i2) * 14.5
            Next i2
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
            AxTChart1.Series(0).ValueFormat = "0"

        ElseIf Me.AxTChart1.Tools(1).asAnnotation.Text = "°C" Then
            Me.AxTChart1.Tools(1).asAnnotation.Text = "°F"
            For i3 = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i3) = AxTChart1.Series(0).ValueLists(0).Value(i3)
                ' 100 °C becomes 100 * 1.8 + 32 = 212 °F, and the °F branch reverses it exactly:
                ' (212 - 32) / 1.8 = 100.
                AxTChart1.Series(0).PointValue(i3) = AxTChart1.Series(0).PointValue(i3) * 1.8 + 32
            Next i3
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
            AxTChart1.Series(0).ValueFormat = "##0.##"

        ElseIf Me.AxTChart1.Tools(1).asAnnotation.Text = "°F" Then
            Me.AxTChart1.Tools(1).asAnnotation.Text = "°C"
            For i4 = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i4) = AxTChart1.Series(0).ValueLists(0).Value(i4)
                AxTChart1.Series(0).PointValue(i4) = (AxTChart1.Series(0).PointValue(i4) - 32) / 1.8
            Next i4
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        End If

        ' Refreshing the boxes runs their ValueChanged handlers wherever a value changed, and the
        ' Y handler then refits the left axis from the box values.
        For i As Integer = 0 To 7
            XNums(i).Value = AxTChart1.Series(0).ValueLists(0).Value(i)
            YNums(i).Value = AxTChart1.Series(0).PointValue(i)
        Next i
    End Sub

    ''' <summary>
    ''' Shared by all eight X boxes. It keeps the typed value between its neighbours, pushes it into
    ''' the series and refits the bottom axis.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        ' Skips the values assigned during Load, before the chart holds its points.
        If Not IsLoad Then Return

        Dim Li As Byte
        Dim MaxX, MinX As Short

        ' "NumericUpDown" is 13 characters, so the number starts at character 14. "NumericUpDown3"
        ' yields 3 - 1 = 2.
        Li = CByte(Mid$(DirectCast(sender, NumericUpDown).Name, 14, Len(DirectCast(sender, NumericUpDown).Name) - 13) - 1)

        ' Middle points are kept between both neighbours. With neighbours at 120 and 160, a typed
        ' 170 becomes 160.
        If Li > 0 And Li < 7 Then
            If XNums(Li).Value < XNums(Li - 1).Value Then
                ' Assigning Value here raises this handler again for the same box. The nested run
                ' finds the value already in range and only updates the chart.
                XNums(Li).Value = XNums(Li - 1).Value
            End If
            If XNums(Li).Value > XNums(Li + 1).Value Then
                XNums(Li).Value = XNums(Li + 1).Value
            End If
        End If

        ' The end points have only one neighbour, so each is checked on its inner side only.
        If Li = 0 Then
            If XNums(Li).Value > XNums(Li + 1).Value Then
                XNums(Li).Value = XNums(Li + 1).Value
            End If
        ElseIf Li = 7 Then
            If XNums(Li).Value < XNums(Li - 1).Value Then
                XNums(Li).Value = XNums(Li - 1).Value
            End If
        End If


        With AxTChart1.Series(0)
            .ValueLists(0).Value(Li) = XNums(Li).Value
        End With
        ' The extremes start at 0, so the refitted range always includes 0, as in
        ' Refurbish_display.
        For i As Byte = 0 To 7
            If MaxX < XNums(i).Value Then
                MaxX = XNums(i).Value
            End If
            If MinX > XNums(i).Value Then
                MinX = XNums(i).Value
            End If
        Next i
        ' When every X is 0 the axis is left as it is.
        If MaxX <> 0 Or MinX <> 0 Then
            AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.9 - 5, MaxX * 1.1)
        End If
        AxTChart1.Repaint()

    End Sub

    ''' <summary>
    ''' Shared by all eight Y boxes. It pushes the typed value into the series and refits the left
    ''' axis. Unlike X, Y has no ordering rule between neighbours.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown17.ValueChanged, NumericUpDown18.ValueChanged, NumericUpDown19.ValueChanged, NumericUpDown20.ValueChanged, NumericUpDown21.ValueChanged, NumericUpDown22.ValueChanged, NumericUpDown23.ValueChanged, NumericUpDown24.ValueChanged
        If Not IsLoad Then Return
        Dim Li As Byte
        Dim MaxY, MinY As Short

        ' This local hides the CurrentPoint field, so typing in a Y box never changes the drag
        ' state.
        Dim CurrentPoint As NumericUpDown = sender
        ' "NumericUpDown20" yields 20 - 17 = 3, the fourth point.
        Li = CByte(Mid$(CurrentPoint.Name, 14, Len(CurrentPoint.Name) - 13) - 17)


        AxTChart1.Series(0).PointValue(Li) = YNums(Li).Value
        For i As Byte = 0 To 7
            If MaxY < YNums(i).Value Then
                MaxY = YNums(i).Value
            End If
            If MinY > YNums(i).Value Then
                MinY = YNums(i).Value
            End If
        Next i
        ' The padding matches Refurbish_display, including the 1.1 factor that keeps a negative
        ' minimum visible in isFushu mode. When every Y is 0 the axis is left alone.
        If MaxY <> 0 Or MinY <> 0 Then
            If isFushu Then
                AxTChart1.Axis.Left.SetMinMax(MinY * 1.1 - 5, MaxY * 1.2)
            Else
                AxTChart1.Axis.Left.SetMinMax(MinY * 0.9 - 5, MaxY * 1.2)
            End If

        End If
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Enter in an X box moves the focus to the Y box of the same point and selects its text, so
    ''' typing replaces the old value.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim Li As Byte
            Li = CByte(Mid$(DirectCast(sender, NumericUpDown).Name, 14, Len(DirectCast(sender, NumericUpDown).Name) - 13) - 1)
            YNums(Li).Focus()
            YNums(Li).Select(0, Len(YNums(Li).Value))
        End If
    End Sub


    ''' <summary>
    ''' Enter in a Y box moves on to the next point's X box, so Enter alone walks the boxes X0, Y0,
    ''' X1, Y1 and so on.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown17.KeyUp, NumericUpDown18.KeyUp, NumericUpDown19.KeyUp, NumericUpDown20.KeyUp, NumericUpDown21.KeyUp, NumericUpDown22.KeyUp, NumericUpDown23.KeyUp, NumericUpDown24.KeyUp

        If e.KeyCode = Keys.Enter Then

            Dim Li As Byte
            Dim CurrentPoint As NumericUpDown = sender
            Li = CByte(Mid$(CurrentPoint.Name, 14, Len(CurrentPoint.Name) - 13) - 17)
            ' Point 7 has no next X box, so Enter in its Y box keeps the focus where it is.
            If Li < 7 Then
                XNums(Li + 1).Focus()
                XNums(Li + 1).Select(0, Len(XNums(Li + 1).Value))
            End If
        End If

    End Sub
End Class
