''' <summary>
''' Lets the user view and drag-edit an eight-point sensor curve on a TeeChart plot and write it
''' back into IndataConfig. On load it computes the sensor's address block and builds three tables
''' of default curves. Depending on Curve_Type and the Curve_CommBox selection, it fills
''' ParaSet.DisCurve.Points either from a default table or from values already stored in that block,
''' and Refurbish_display then plots the points and sizes the axes. The mouse handlers share
''' CurrentPoint: mouse down picks a point, mouse move drags it, and mouse up releases it. Button3
''' changes the displayed Y unit, Button1 converts back to the stored unit, saves and closes, and
''' Button2 closes without saving.
''' </summary>
Public Class Frm_curveAIN82
    ''' <summary>
    ''' Initial_Caure sizes each of the three tables to (1, 15). Row 0 holds X strings and row 1
    ''' holds Y strings for 16 curve types, indexed by Curve_CommBox.SelectedIndex. Each string
    ''' packs eight numeric fields of five characters.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String
    ''' <summary>
    ''' Index of the series point being dragged, or -1 when none is held. Mouse down sets it, mouse
    ''' move reads it, and mouse up and Load reset it to -1.
    ''' </summary>
    Dim CurrentPoint As Short
    Private Sub Frm_curve_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, including Button1 and Button2, which both end in Me.Close, so
        ' FrmMain is enabled again however this form is left.
        FrmMain.Enabled = True
    End Sub

    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sensor_Addr is the first address of a 35-entry block per sensor. For Sensor_AIN8_2_Num =
        ' 2 it is 11017 + 70 = 11087, so that sensor's X values sit at 11106..11113 and its Y
        ' values at 11114..11121.
        Sensor_Addr1 = Sensor_AIN8_2_Num
        Sensor_Addr = 11017 + Sensor_AIN8_2_Num * 35
        ' Button1 is visible when Sensor_Frm_Num is above 220 or at most 4, and hidden for 5..220.
        ' In the hidden range the curve can only be viewed, not saved.
        If Sensor_Frm_Num > 220 Then
            Button1.Visible = True
        ElseIf Sensor_Frm_Num > 4 Then
            Button1.Visible = False
        Else
            Button1.Visible = True
        End If
        ' InitValue(1) picks the caption language: 0 gives the Chinese captions and 1 the English
        ' ones. Any other value leaves the designer captions unchanged.
        If InitValue(1) = 0 Then
            Button3.Text = "单位"
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf InitValue(1) = 1 Then
            Button3.Text = "Unit"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
        ' Order matters here. Initial_Caure must fill ParaSet.DisCurve.Points before
        ' Refurbish_display plots them, and CurrentPoint is reset so a stray mouse move cannot
        ' drag a point before a click.
        Initial_Caure()
        CurrentPoint = -1
        Refurbish_display()
    End Sub
    Private Sub Refurbish_display()
        Dim a, i As Byte, maxx As Short, minx As Short, maxy As Integer, miny As Short
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        Text = Curve_Caption
        AxTChart1.Header.Text(0) = Curve_CommBox.SelectedItem
        ' Plots the eight points while tracking the X and Y extremes. The min and max variables
        ' start at 0, not at the first point, so the computed range always includes 0 on both
        ' axes.
        For a = 0 To 7
            AxTChart1.Series(0).AddXY(ParaSet.DisCurve.Points(a).X, ParaSet.DisCurve.Points(a).Y, "", &HFF)
            If maxx < ParaSet.DisCurve.Points(a).X Then
                maxx = ParaSet.DisCurve.Points(a).X
            End If
            If minx > ParaSet.DisCurve.Points(a).X Then
                minx = ParaSet.DisCurve.Points(a).X
            End If
            If maxy < ParaSet.DisCurve.Points(a).Y Then
                maxy = ParaSet.DisCurve.Points(a).Y
            End If
            If miny > ParaSet.DisCurve.Points(a).Y Then
                miny = ParaSet.DisCurve.Points(a).Y
            End If
        Next
        ' Each axis gets a margin: 10% below the minimum less 5, and 10% (X) or 20% (Y) above the
        ' maximum. With X from 15 to 200 and Y from 0 to 1000, minx stays 0, giving a bottom axis
        ' of -5..220 and a left axis of -5..1200. Button3 relies on that trailing -5 when it
        ' rescales the left axis, and the mouse-move clamp stops drags at these limits.
        AxTChart1.Axis.Bottom.SetMinMax(minx * 0.9 - 5, maxx * 1.1)
        AxTChart1.Axis.Left.SetMinMax(miny * 0.9 - 5, maxy * 1.2)
        AxTChart1.Series(0).Cursor = &H7E4
    End Sub
    Private Sub AxTChart1_OnMouseDown(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked returns the index of the point under the cursor, or a negative value when no
        ' point is hit. Zooming is allowed only on a miss, so dragging a point does not also draw
        ' a zoom rectangle.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    Private Sub AxTChart1_OnMouseMove(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim P As TeeChart.ISeries
        P = AxTChart1.Series(0)

        If CurrentPoint > -1 Then
            ' The Y clamp is checked in this order: the left-axis maximum, then the axis minimum,
            ' then a floor. The floor is 0 unless the form caption (set from Curve_Caption) marks
            ' a temperature sensor, in which case it is -60. For example, with an axis minimum of
            ' -5, a drag to -3 on a pressure curve stores 0.
            If P.YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                P.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
            ElseIf P.YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum Then
                P.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
            ElseIf (P.YScreenToValue(e.y) < 0) And (Not Me.Text.Contains("温度传感器") And Not Me.Text.Contains("Temperature Sensor")) Then
                P.PointValue(CurrentPoint) = 0
            ElseIf (P.YScreenToValue(e.y) < -60) And (Me.Text.Contains("温度传感器") Or Me.Text.Contains("Temperature Sensor")) Then
                P.PointValue(CurrentPoint) = -60
            Else
                P.PointValue(CurrentPoint) = P.YScreenToValue(e.y)
            End If

            ' X is rounded to a whole number with Format "0" and clamped to the bottom axis and to
            ' 0. The comparisons rely on implicit string-to-number conversion of the formatted
            ' text.
            If Format(P.XScreenToValue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum Then
                P.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
            ElseIf Format(P.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum Then
                P.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            ElseIf Format(P.XScreenToValue(e.x), "0") < 0 Then
                P.ValueLists(0).Value(CurrentPoint) = 0
            Else
                P.ValueLists(0).Value(CurrentPoint) = Format(P.XScreenToValue(e.x), "0")
            End If

            ' Keeps X non-decreasing along the series: a dragged point cannot pass its neighbours.
            ' With neighbours at X = 30 and X = 50, dragging point 3 to X = 60 sets it to 50, and
            ' dragging it to X = 20 sets it to 30. Points 0 and 7 have only one neighbour to
            ' check.
            If CurrentPoint > 0 AndAlso P.ValueLists.Items(0).Value(CurrentPoint - 1) > Format(P.XScreenToValue(e.x), "0") Then
                P.ValueLists(0).Value(CurrentPoint) = P.ValueLists.Items(0).Value(CurrentPoint - 1)
            ElseIf CurrentPoint < 7 AndAlso P.ValueLists.Items(0).Value(CurrentPoint + 1) < Format(P.XScreenToValue(e.x), "0") Then
                P.ValueLists(0).Value(CurrentPoint) = P.ValueLists.Items(0).Value(CurrentPoint + 1)
            End If
            ' The point values were changed in place, so the chart is repainted here for the drag
            ' to show while the mouse moves.
            AxTChart1.Repaint()
        End If
        P = Nothing
    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        ' Ends the drag. Later mouse moves do nothing until another point is clicked.
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Builds the default tables, chooses whether to show a default or the stored curve, and fills
    ''' the eight points of ParaSet.DisCurve along with the unit labels. Load reads the result
    ''' through Refurbish_display.
    ''' </summary>
    Private Sub Initial_Caure()
        Dim Temp_Curve_Type As Byte, i As Byte

        '-----仪表温度探头曲线配置---------------------------------------------------------------------------
        ReDim Edit_TemIn_Curve(1, 15)
        ' Fields are read later with Mid(s, i * 5 + 1, 5) and Val. For i = 1 on this string, that
        ' takes characters 6..10, "  108", giving 108. Val skips blanks, so a field only needs its
        ' digits inside its own five characters.
        Edit_TemIn_Curve(0, 0) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 1) = "  100  104  127  131  146  150  161  172"
        Edit_TemIn_Curve(0, 2) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 11) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 12) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 13) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 14) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 15) = "  100  108  116  124  132  140  148  156"

        Edit_TemIn_Curve(1, 0) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 1) = "    0   10   70   80  120  130  160  190"
        Edit_TemIn_Curve(1, 2) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 12) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 13) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 14) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 15) = "    0   20   40   60   80  100  120  140"


        '-----仪表压力传感器曲线配置-----------------------------------------------------------------------------------------
        ReDim Edit_OilIn_Curve(1, 15)
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 5) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 10) = "   5   45   45   45   45   45   45   45"
        Edit_OilIn_Curve(0, 11) = "   5   45   45   45   45   45   45   45"
        Edit_OilIn_Curve(0, 12) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 5) = "    0  200  400  600  800 1000 1000    0"
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 11) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"


        '-----仪表燃油传感器曲线配置----------------------------------------------------------------------------------------
        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 12) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"

        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"

        ' The selected index picks the column of whichever table is used below. SelectedIndex is a
        ' valid index only while an item is selected, so the combo box must hold a selection
        ' before this form loads.
        Temp_Curve_Type = Curve_CommBox.SelectedIndex
        Dim Curve_ID As Boolean
        ' Curve_ID chooses where the points come from. When it is True, they are read from the
        ' sensor's stored block in IndataConfig, not from a default table. Above 220, indexes 2
        ' and 10 count as stored, and that range also replaces temperature column 10 with the same
        ' pair as column 1 of the pressure table. Otherwise only index 2 counts as stored.
        If (Sensor_Frm_Num > 220) Then
            Edit_TemIn_Curve(0, 10) = "    4    6    8   10   14   16   18   20"
            Edit_TemIn_Curve(1, 10) = "    0  125  250  375  625  750  875 1000"
            If Curve_CommBox.SelectedIndex = 2 Or Curve_CommBox.SelectedIndex = 10 Then
                Curve_ID = True
            Else
                Curve_ID = False
            End If
        Else
            If Curve_CommBox.SelectedIndex = 2 Then
                Curve_ID = True
            Else
                Curve_ID = False
            End If

        End If
        ' This branch runs after the override above and reassigns every temperature entry, so for
        ' the model string tested here column 10 goes back to its default values. It also rebuilds
        ' the pressure and fuel tables, which differ from the general defaults in columns 5 and
        ' 10..12.
        If InitValue(0) = "RPU560B" Then
            Edit_TemIn_Curve(0, 0) = "  100  108  116  124  132  140  148  156"
            Edit_TemIn_Curve(0, 1) = "  100  108  116  124  132  140  148  156"
            Edit_TemIn_Curve(0, 2) = "  100  108  116  124  132  140  148  156"
            Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
            Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
            Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
            Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
            Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
            Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
            Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
            Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
            Edit_TemIn_Curve(0, 11) = "   50   54   59   63   67   71   76   80"
            Edit_TemIn_Curve(0, 12) = "  100  108  116  124  132  140  148  156"
            Edit_TemIn_Curve(0, 13) = "  100  108  116  124  132  140  148  156"
            Edit_TemIn_Curve(0, 14) = "  100  108  116  124  132  140  148  156"
            Edit_TemIn_Curve(0, 15) = "  100  108  116  124  132  140  148  156"

            Edit_TemIn_Curve(1, 0) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 1) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 2) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35"
            Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35"
            Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40"
            Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
            Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
            Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
            Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
            Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 12) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 13) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 14) = "    0   20   40   60   80  100  120  140"
            Edit_TemIn_Curve(1, 15) = "    0   20   40   60   80  100  120  140"


            ReDim Edit_OilIn_Curve(1, 15)
            Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
            Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
            Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
            Edit_OilIn_Curve(0, 5) = "    5   10   15   20   25   30   35   45"
            Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
            Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
            Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
            Edit_OilIn_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
            Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

            Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
            Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
            Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
            Edit_OilIn_Curve(1, 5) = "    0  125  250  375  500  625  750 1000"
            Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
            Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
            Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
            Edit_OilIn_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
            Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

            ReDim Edit_FuelIn_Curve(1, 15)
            Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
            Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 12) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
            Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"

            Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
            Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
            Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"
        End If

        Label1.BackColor = Color.FromArgb(129, 255, 255)
        Label1.Width = 20
        Label1.Text = "Ω"
        ' Eight points, indexes 0..7, matching the eight fields per string and the eight stored X
        ' and Y slots. Point coordinates are Integer, so parsed Doubles are rounded on assignment.
        ParaSet.DisCurve.Points = New System.Drawing.Point(7) {}

        ' Curve_Type 1 uses the pressure tables and labels the Y axis kPa. Type 10 also reads the
        ' pressure tables but labels the axis °C, type 2 uses the temperature tables, and type 3
        ' uses the fuel tables and labels the axis %. Button3 is made visible for types 1, 10 and
        ' 2, and type 3 leaves it as it is.
        If Curve_Type = 1 Then
            Button3.Visible = True
            If Curve_ID = False Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Label1.Width = 30
                    Label1.Text = "mA"
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ' For index 1 the Y value is not taken from row 1 but derived from X as a
                        ' linear map scaled by TrackBar9 on Frm_AIN8_2. With TrackBar9 at 160 the
                        ' factor is 10, so X = 4 gives Y = 0 and X = 20 gives Y = 160. The same
                        ' formula appears in the type 10, type 2 and type 3 branches.
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5)) - 4) * (Frm_AIN8_2.TrackBar9.Value / 16)
                    Next
                ElseIf Curve_CommBox.SelectedIndex = 10 Or Curve_CommBox.SelectedIndex = 11 Then

                    Label1.Width = 20
                    Label1.Text = "V"
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, Temp_Curve_Type), i * 5 + 1, 5))
                    Next
                ElseIf Curve_CommBox.SelectedIndex = 5 Then
                    If InitValue(0) = "RPU560B" Then
                        Label1.Width = 35
                        Label1.Text = "0.1V"
                        For i = 0 To 7
                            ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                            ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, Temp_Curve_Type), i * 5 + 1, 5))
                        Next
                    Else


                        For i = 0 To 7
                            ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                            ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, Temp_Curve_Type), i * 5 + 1, 5))
                        Next
                    End If

                Else

                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, Temp_Curve_Type), i * 5 + 1, 5))
                    Next
                End If
            Else

                If Curve_CommBox.SelectedIndex = 10 Then
                    Label1.Width = 20
                    Label1.Text = "V"
                End If

                ' Reads the curve back from the sensor block at the same offsets Button1_Click
                ' writes, so reopening the form shows the last saved curve.
                For i = 0 To 7
                    ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                    ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                Next
            End If
            ' The annotation text is the unit state that Button3 cycles and Button1 reads, so it
            ' must be one of the strings those handlers compare against.
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
        ElseIf Curve_Type = 10 Then
            Button3.Visible = True
            If Curve_ID = False Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Label1.Width = 30
                    Label1.Text = "mA"
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5)) - 4) * (Frm_AIN8_2.TrackBar9.Value / 16)
                    Next
                Else
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, Temp_Curve_Type), i * 5 + 1, 5))
                    Next
                End If
            Else
                For i = 0 To 7
                    ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                    ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                Next
            End If
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
        ElseIf Curve_Type = 2 Then

            Button3.Visible = True
            If Curve_ID = False Then
                For i = 0 To 7
                    ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_TemIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                    ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_TemIn_Curve(1, Temp_Curve_Type), i * 5 + 1, 5))
                Next
            Else
                ' Above 220 with index 10, Curve_ID is True but the points are still derived from
                ' the defaults with the TrackBar9 formula, not read from storage. Other stored
                ' cases read the sensor block.
                If Curve_CommBox.SelectedIndex = 10 And Sensor_Frm_Num > 220 Then
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_TemIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid(Edit_TemIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5)) - 4) * (Frm_AIN8_2.TrackBar9.Value / 16)
                    Next
                Else
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                        ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                    Next
                End If
            End If
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
            ' Shows mA for that same case, replacing the Ω set above.
            If (Curve_CommBox.SelectedIndex = 10 And Sensor_Frm_Num > 220) Then
                Label1.Width = 30
                Label1.Text = "mA"
            End If
        ElseIf Curve_Type = 3 Then

            ' Type 3 follows the same pattern on the fuel tables: index 1 is derived through
            ' TrackBar9, other indexes use the table, and stored curves are read from the block.
            If Curve_ID = False Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Label1.Width = 30
                    Label1.Text = "mA"
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = (Val(Mid(Edit_FuelIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5)) - 4) * (Frm_AIN8_2.TrackBar9.Value / 16)
                    Next
                Else
                    For i = 0 To 7
                        ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, Temp_Curve_Type), i * 5 + 1, 5))
                        ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_FuelIn_Curve(1, Temp_Curve_Type), i * 5 + 1, 5))
                    Next
                End If
            Else
                For i = 0 To 7
                    ParaSet.DisCurve.Points(i).X = IndataConfig(Sensor_Addr + 19 + i)
                    ParaSet.DisCurve.Points(i).Y = IndataConfig(Sensor_Addr + 27 + i)
                Next
            End If
            ' This annotation is not one that Button3 or Button1 checks for conversion, so fuel
            ' values stay in their own unit and Button1 stores them directly.
            AxTChart1.Tools(1).asAnnotation.Text = "％"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without writing anything back. IndataConfig and the combo selection stay as they
        ' were.
        Me.Close()
    End Sub


    ''' <summary>
    ''' X is written back to offsets 19..26 and Y to offsets 27..34, at the same index the point has
    ''' in the series. Pressure is always stored in kPa whatever unit is on screen: 145 Psi * 100 /
    ''' 14.5 = 1000, and 2.5 Bar * 100 = 250. Temperature is stored in °C. Negative pressure and fuel
    ''' values are stored as 0.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A curve shown in °F is first switched back to °C through the same handler the unit
        ' button uses, so the temperature branches below always store °C.
        If AxTChart1.Tools(1).asAnnotation.Text = "°F" Then Button3_Click(Button3, EventArgs.Empty)
        Dim i As Byte
        Dim Curve_ID As Boolean
        If Curve_Type = 1 Then
            ' These three cases cover every unit Button3 can cycle a pressure curve through. X
            ' values are stored unchanged in every branch.
            If AxTChart1.Tools(1).asAnnotation.Text = "Psi" Then

                For i = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i) * 100 / 14.5
                    End If
                Next
            ElseIf AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
                For i = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i)
                    End If
                Next
            ElseIf AxTChart1.Tools(1).asAnnotation.Text = "Bar" Then
                For i = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i) * 100
                    End If
                Next
            End If
        ElseIf Curve_Type = 10 Then
            ' Temperature values keep their sign here. They are narrowed with CShort, which rounds
            ' and throws outside -32768..32767, then passed through Common.Cuint16 before storing,
            ' unlike the clamp to 0 used for pressure and fuel.
            For i = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                IndataConfig(Sensor_Addr + 27 + i) = Common.Cuint16(CShort(AxTChart1.Series(0).PointValue(i)))
            Next
        ElseIf Curve_Type = 2 Then

            For i = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                IndataConfig(Sensor_Addr + 27 + i) = Common.Cuint16(CShort(AxTChart1.Series(0).PointValue(i)))
            Next
        ElseIf Curve_Type = 3 Then

            For i = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    IndataConfig(Sensor_Addr + 27 + i) = 0
                Else
                    IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i)
                End If
            Next
        End If

        ' After saving, the combo selection is reset. Above 220 it becomes 10 if index 10 or 5 was
        ' selected, otherwise 2. For 4 or below it always becomes 2. In the 5..220 range Button1
        ' is hidden, so this handler is not reached there.
        If Sensor_Frm_Num > 220 Then
            If Curve_CommBox.SelectedIndex = 10 Or Curve_CommBox.SelectedIndex = 5 Then
                Curve_ID = True
            Else
                Curve_ID = False
            End If
            If Curve_ID = True Then
                Curve_CommBox.SelectedIndex = 10
            Else
                Curve_CommBox.SelectedIndex = 2
            End If
        ElseIf Sensor_Frm_Num <= 4 Then
            Curve_CommBox.SelectedIndex = 2
        End If

        Me.Close()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i, j, k, h, r As Integer
        ' Cycles pressure as Psi to kPa to Bar to Psi, and toggles temperature between °C and °F.
        ' Only Y values change, and each branch rescales the left axis with the same factor,
        ' undoing and reapplying the -5 margin from Refurbish_display.
        If AxTChart1.Tools(1).asAnnotation.Text = "Psi" Then
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
            For i = 0 To 7

                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 14.5 * 100
            Next
            ' The margin survives a full cycle. From kPa -5..1100, Bar gives (0) / 100 - 1 = -1
            ' and 11, Psi gives (0) * 14.5 - 5 = -5 and 159.5, and kPa again gives (0) / 14.5 *
            ' 100 - 5 = -5 and 1100.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
            AxTChart1.Tools(1).asAnnotation.Text = "Bar"
            For j = 0 To 7

                AxTChart1.Series(0).ValueLists(0).Value(j) = AxTChart1.Series(0).ValueLists(0).Value(j)
                AxTChart1.Series(0).PointValue(j) = AxTChart1.Series(0).PointValue(j) / 100
            Next
            ' In Bar the margin is -1 instead of -5, which is why the Bar-to-Psi branch adds 1
            ' before converting.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "Bar" Then
            AxTChart1.Tools(1).asAnnotation.Text = "Psi"
            For k = 0 To 7

                AxTChart1.Series(0).ValueLists(0).Value(k) = AxTChart1.Series(0).ValueLists(0).Value(k)
                AxTChart1.Series(0).PointValue(k) = AxTChart1.Series(0).PointValue(k) * 14.5
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "°C" Then
            AxTChart1.Tools(1).asAnnotation.Text = "°F"
            For h = 0 To 7

                AxTChart1.Series(0).ValueLists(0).Value(h) = AxTChart1.Series(0).ValueLists(0).Value(h)
                ' Uses F = C * 1.8 + 32, so 100 °C becomes 212 °F. The °F branch below applies the
                ' inverse, so 212 goes back to 100.
                AxTChart1.Series(0).PointValue(h) = AxTChart1.Series(0).PointValue(h) * 1.8 + 32
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "°F" Then
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
            For r = 0 To 7

                AxTChart1.Series(0).ValueLists(0).Value(r) = AxTChart1.Series(0).ValueLists(0).Value(r)
                AxTChart1.Series(0).PointValue(r) = (AxTChart1.Series(0).PointValue(r) - 32) / 1.8
            Next
            ' Mirrors the °C-to-°F axis formula. From °C -5..140, °F gives 27..284, and converting
            ' back gives -5..140 again.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
            AxTChart1.Series(0).ValueFormat = "##0.##"

        End If
    End Sub

End Class
