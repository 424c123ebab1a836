' Handles the calibration buttons of a voltage and current calibration form. Each click turns
' NumericUpDown readings into scaled calibration values and stages them in the shared
' Define.JZDataBuf, with the matching addresses in Define.JZAddrBuf. The target address goes into
' Define.ComCmd.WriteJZData, and while that is nonzero both handlers refuse to start, so it works
' as a busy marker. Every value is checked against a window that depends on its scale factor, and
' a rejected value resets the marker to 0. Define.WorkNum is set to 8 only after the checks pass;
' ButtonNum_Click stages one value and Button32_Click stages a whole set.
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form


#Region "校准"

    ''' <summary>
    ''' One handler serves every single-point button, and the sender's Name picks both the input
    ''' control and the target address, so adding a button means adding it to the Handles list and
    ''' to the Select Case.
    ''' </summary>
    Private Sub ButtonNum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button20.Click, Button21.Click, Button22.Click, Button23.Click, Button24.Click, Button25.Click, Button26.Click, Button27.Click, Button28.Click, Button29.Click, Button30.Click, Button31.Click, Button40.Click, Button41.Click, Button46.Click

        ' A nonzero WriteJZData means an earlier write is still staged, so a new click must not
        ' overwrite the shared buffers.
        If Define.ComCmd.WriteJZData <> 0 Then Exit Sub

        ' ReDim without Preserve leaves one default element in each buffer; single-point writes
        ' carry their address in WriteJZData, not in JZAddrBuf.
        ReDim Define.JZDataBuf(0)
        ReDim Define.JZAddrBuf(0)
        Dim objtemp As System.Windows.Forms.Button
        ' CType throws if the sender is not a Button, but only Buttons are wired to this handler.
        objtemp = CType(sender, System.Windows.Forms.Button)
        Try

            '''电压校准
            Select Case objtemp.Name
                Case "Button1"
                    ' Voltage points use a factor of 10. Example: a reading of 5 with
                    ' RXishu.Sensor(4) = 20 and RValue.Sensor(4) = 1 gives 5*10*20/1 = 1000, which
                    ' passes the later 800–1400 check.
                    Define.JZDataBuf(0) = (NumericUpDown1.Value * 10 * RXishu.Sensor(4)) / RValue.Sensor(4)
                    Define.ComCmd.WriteJZData = 6404
                Case "Button2"
                    Define.JZDataBuf(0) = (NumericUpDown2.Value * 10 * RXishu.Sensor(5)) / RValue.Sensor(5)
                    Define.ComCmd.WriteJZData = 6405
                Case "Button3"
                    Define.JZDataBuf(0) = (NumericUpDown3.Value * 10 * RXishu.Sensor(6)) / RValue.Sensor(6)
                    Define.ComCmd.WriteJZData = 6406
                Case "Button4"
                    Define.JZDataBuf(0) = (NumericUpDown4.Value * 10 * RXishu.Sensor(7)) / RValue.Sensor(7)
                    Define.ComCmd.WriteJZData = 6407

                Case "Button5"
                    ' These four points use a factor of 100, so a reading one tenth the size of
                    ' the factor-10 points lands in the same 800–1400 window.
                    Define.JZDataBuf(0) = (NumericUpDown5.Value * 100 * RXishu.Sensor(8)) / RValue.Sensor(8)
                    Define.ComCmd.WriteJZData = 6408
                Case "Button6"
                    Define.JZDataBuf(0) = (NumericUpDown6.Value * 100 * RXishu.Sensor(9)) / RValue.Sensor(9)
                    Define.ComCmd.WriteJZData = 6409
                Case "Button7"
                    Define.JZDataBuf(0) = (NumericUpDown7.Value * 100 * RXishu.Sensor(10)) / RValue.Sensor(10)
                    Define.ComCmd.WriteJZData = 6410
                Case "Button8"
                    Define.JZDataBuf(0) = (NumericUpDown8.Value * 100 * RXishu.Sensor(11)) / RValue.Sensor(11)
                    Define.ComCmd.WriteJZData = 6411

                Case "Button40"     '' 高压档输出正电压校准
                    ' The reading picks one of three bands, each with its own RXishu entry and
                    ' address. For example, 8 goes to 6427, 10 goes to 6428 and 23 goes to 6429.
                    If NumericUpDown32.Value <= 8 Then
                        Define.JZDataBuf(0) = (NumericUpDown32.Value * 1000 * RXishu.Sensor(15)) / RValue.Sensor(15)
                        Define.ComCmd.WriteJZData = 6427
                    ElseIf NumericUpDown32.Value <= 22.5 Then
                        Define.JZDataBuf(0) = (NumericUpDown32.Value * 1000 * RXishu.Sensor(16)) / RValue.Sensor(15)
                        Define.ComCmd.WriteJZData = 6428
                    Else
                        Define.JZDataBuf(0) = (NumericUpDown32.Value * 1000 * RXishu.Sensor(17)) / RValue.Sensor(15)
                        Define.ComCmd.WriteJZData = 6429
                    End If
                Case "Button41"     '' 高压档输出负电压校准
                    ' The negative side mirrors Button40, with the same band limits of 8 and 22.5
                    ' but addresses 6430–6432.
                    If NumericUpDown33.Value <= 8 Then
                        Define.JZDataBuf(0) = (NumericUpDown33.Value * 1000 * RXishu.Sensor(18)) / RValue.Sensor(16)
                        Define.ComCmd.WriteJZData = 6430
                    ElseIf NumericUpDown33.Value <= 22.5 Then
                        Define.JZDataBuf(0) = (NumericUpDown33.Value * 1000 * RXishu.Sensor(19)) / RValue.Sensor(16)
                        Define.ComCmd.WriteJZData = 6431
                    Else
                        Define.JZDataBuf(0) = (NumericUpDown33.Value * 1000 * RXishu.Sensor(20)) / RValue.Sensor(16)
                        Define.ComCmd.WriteJZData = 6432
                    End If

                Case "Button9"      '高压输出校准： 读取ad数据
                    Define.JZDataBuf(0) = (NumericUpDown9.Value * 10 * RXishu.Sensor(12)) / RValue.Sensor(12)
                    ' The value is computed the same way for every ControlType; only the address
                    ' differs, and types outside this list get 12334 instead of 6412.
                    If Define.ControlType = 9000 Or Define.ControlType = 9010 Or Define.ControlType = 9030 Or Define.ControlType = 9060 Then
                        Define.ComCmd.WriteJZData = 6412
                    Else
                        Define.ComCmd.WriteJZData = 12334
                    End If

                Case "Button10"     '高压偏置校准：读取ad数据

                    Define.JZDataBuf(0) = (NumericUpDown10.Value * 10 * RXishu.Sensor(13)) / RValue.Sensor(13)
                    ' The address depends on ControlType in the same way as Button9, with 12335
                    ' used for types outside the list.
                    If Define.ControlType = 9000 Or Define.ControlType = 9010 Or Define.ControlType = 9030 Or Define.ControlType = 9060 Then
                        Define.ComCmd.WriteJZData = 6413
                    Else
                        Define.ComCmd.WriteJZData = 12335
                    End If


                ''-------------------
                Case "Button11"
                    Define.JZDataBuf(0) = (NumericUpDown11.Value * 10 * RXishu.Sensor(14)) / RValue.Sensor(14)
                    Define.ComCmd.WriteJZData = 6414

                Case "Button12"
                    ' These four points are plain readings times 10, with no sensor ratio, and the
                    ' later check rejects anything above 200. For example, 20 gives 200 and is
                    ' accepted, while 20.1 gives 201 and is rejected.
                    Define.JZDataBuf(0) = NumericUpDown12.Value * 10
                    Define.ComCmd.WriteJZData = 6400
                Case "Button13"
                    Define.JZDataBuf(0) = NumericUpDown13.Value * 10
                    Define.ComCmd.WriteJZData = 6401
                Case "Button14"
                    Define.JZDataBuf(0) = NumericUpDown14.Value * 10
                    Define.ComCmd.WriteJZData = 6402
                Case "Button15"
                    Define.JZDataBuf(0) = NumericUpDown15.Value * 10
                    Define.ComCmd.WriteJZData = 6403
                Case "Button16"
                    ' The second argument is the point index 0–15. The final Else check below
                    ' still applies, to whatever JZDataBuf(0) holds after ButtonNum_adjust
                    ' returns.
                    ButtonNum_adjust(NumericUpDown16.Value, 0)
                Case "Button17"
                    ButtonNum_adjust(NumericUpDown17.Value, 1)
                Case "Button18"
                    ButtonNum_adjust(NumericUpDown18.Value, 2)
                Case "Button19"
                    ButtonNum_adjust(NumericUpDown19.Value, 3)
                Case "Button20"
                    ButtonNum_adjust(NumericUpDown20.Value, 4)
                Case "Button21"
                    ButtonNum_adjust(NumericUpDown21.Value, 5)
                Case "Button22"
                    ButtonNum_adjust(NumericUpDown22.Value, 6)
                Case "Button23"
                    ButtonNum_adjust(NumericUpDown23.Value, 7)
                Case "Button24"
                    ButtonNum_adjust(NumericUpDown24.Value, 8)
                Case "Button25"
                    ButtonNum_adjust(NumericUpDown25.Value, 9)
                Case "Button26"
                    ButtonNum_adjust(NumericUpDown26.Value, 10)
                Case "Button27"
                    ButtonNum_adjust(NumericUpDown27.Value, 11)
                Case "Button28"
                    ButtonNum_adjust(NumericUpDown28.Value, 12)
                Case "Button29"
                    ButtonNum_adjust(NumericUpDown29.Value, 13)
                Case "Button30"
                    ButtonNum_adjust(NumericUpDown30.Value, 14)
                Case "Button31"
                    ButtonNum_adjust(NumericUpDown31.Value, 15)
                Case "Button46"    ''' 工作软限点电压设置 
                    ' This point is staged without any range check; it only sets WorkNum
                    ' afterwards.
                    Define.JZDataBuf(0) = NumericUpDown36.Value * 10
                    Define.ComCmd.WriteJZData = 6426
            End Select

            ' The buttons are checked again here because each group needs a different acceptance
            ' window.
            If objtemp.Name = "Button12" Or objtemp.Name = "Button13" Or objtemp.Name = "Button14" Or objtemp.Name = "Button15" Then
                '' 正向精细人工，偏置校准，1mV以上调节步长不允许超过200mV
                If Define.JZDataBuf(0) > 200 Then
                    ' WriteJZData was set before the check, so it must be cleared on rejection;
                    ' otherwise the guard at the top would block every later click.
                    Define.ComCmd.WriteJZData = 0
                    MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ' WorkNum is set only after the value has passed its check.
                Define.WorkNum = 8
            ElseIf objtemp.Name = "Button40" Or objtemp.Name = "Button41" Then  '' 高压档正负电压校准，无论多少都只写一个校准点
                ' 修改 1000倍
                If Define.JZDataBuf(0) < 500 Or Define.JZDataBuf(0) > 2000 Then
                    ' Factor-1000 values must lie in 500–2000, a wider window than the 800–1400
                    ' used for the factor-10 and factor-100 points.
                    Define.ComCmd.WriteJZData = 0
                    MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                Define.WorkNum = 8
            ElseIf objtemp.Name = "Button46" Then     ' 工作软限点电压设置
                Define.WorkNum = 8
            Else
                ' This window covers the factor-10 and factor-100 voltage points, Button11, the
                ' high-voltage output and bias points, and Button16–31.
                If Define.JZDataBuf(0) < 800 Or Define.JZDataBuf(0) > 1400 Then
                    Define.ComCmd.WriteJZData = 0
                    MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                Define.WorkNum = 8
            End If

        Catch ex As Exception
            ' Any exception raised while computing or checking gives the same message. WriteJZData
            ' keeps whatever value the Select Case had already put in it.
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try
 
    End Sub

    ''' <summary>
    ''' Stages all voltage points in one go; the set and its addresses depend on ControlType.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Dim i As Byte
        Dim j As Byte
        Dim k As Byte
        If Define.ComCmd.WriteJZData <> 0 Then Exit Sub
        Try
            ' Only these two types also include the six high-voltage positive and negative points.
            If Define.ControlType = 9030 Or Define.ControlType = 9060 Then
                ReDim Define.JZDataBuf(13)
                ReDim Define.JZAddrBuf(13)
                Define.JZDataBuf(0) = (NumericUpDown1.Value * 10 * RXishu.Sensor(4)) / RValue.Sensor(4)
                Define.JZDataBuf(1) = (NumericUpDown2.Value * 10 * RXishu.Sensor(5)) / RValue.Sensor(5)
                Define.JZDataBuf(2) = (NumericUpDown3.Value * 10 * RXishu.Sensor(6)) / RValue.Sensor(6)
                Define.JZDataBuf(3) = (NumericUpDown4.Value * 10 * RXishu.Sensor(7)) / RValue.Sensor(7)
                Define.JZDataBuf(4) = (NumericUpDown5.Value * 100 * RXishu.Sensor(8)) / RValue.Sensor(8)
                Define.JZDataBuf(5) = (NumericUpDown6.Value * 100 * RXishu.Sensor(9)) / RValue.Sensor(9)
                Define.JZDataBuf(6) = (NumericUpDown7.Value * 100 * RXishu.Sensor(10)) / RValue.Sensor(10)
                Define.JZDataBuf(7) = (NumericUpDown8.Value * 100 * RXishu.Sensor(11)) / RValue.Sensor(11)
                ' Indices 8–13 fill all three bands for each polarity from the same reading,
                ' unlike the single-point handler, which fills only the band the reading falls in.
                Define.JZDataBuf(8) = (NumericUpDown32.Value * 1000 * RXishu.Sensor(15)) / RValue.Sensor(15)
                Define.JZDataBuf(9) = (NumericUpDown32.Value * 1000 * RXishu.Sensor(16)) / RValue.Sensor(15)
                Define.JZDataBuf(10) = (NumericUpDown32.Value * 1000 * RXishu.Sensor(17)) / RValue.Sensor(15)
                Define.JZDataBuf(11) = (NumericUpDown33.Value * 1000 * RXishu.Sensor(18)) / RValue.Sensor(16)
                Define.JZDataBuf(12) = (NumericUpDown33.Value * 1000 * RXishu.Sensor(19)) / RValue.Sensor(16)
                Define.JZDataBuf(13) = (NumericUpDown33.Value * 1000 * RXishu.Sensor(20)) / RValue.Sensor(16)

                ' JZAddrBuf(n) gives the address for JZDataBuf(n), so both buffers hold 14
                ' entries.
                Define.JZAddrBuf(0) = 6404
                Define.JZAddrBuf(1) = 6405
                Define.JZAddrBuf(2) = 6406
                Define.JZAddrBuf(3) = 6407
                Define.JZAddrBuf(4) = 6408
                Define.JZAddrBuf(5) = 6409
                Define.JZAddrBuf(6) = 6410
                Define.JZAddrBuf(7) = 6411
                Define.JZAddrBuf(8) = 6427
                Define.JZAddrBuf(9) = 6428
                Define.JZAddrBuf(10) = 6429
                Define.JZAddrBuf(11) = 6430
                Define.JZAddrBuf(12) = 6431
                Define.JZAddrBuf(13) = 6432

                ' The marker is set before validation, so every failing check below resets it to
                ' 0.
                Define.ComCmd.WriteJZData = 6404

                ' Indices 0–7 use factors 10 and 100 and share the 800–1400 window.
                For i = 0 To 7
                    If Define.JZDataBuf(i) < 800 Or Define.JZDataBuf(i) > 1400 Then
                        Define.ComCmd.WriteJZData = 0
                        MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                        Exit Sub
                    End If
                Next

                ' 修改 1000倍
                For j = 8 To 13
                    ' Indices 8–13 use factor 1000 and the 500–2000 window.
                    If Define.JZDataBuf(j) < 500 Or Define.JZDataBuf(j) > 2000 Then
                        Define.ComCmd.WriteJZData = 0
                        MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                        Exit Sub
                    End If
                Next

            Else
                ' Other types stage only the eight factor-10 and factor-100 points.
                ReDim Define.JZDataBuf(7)
                ' Only the first address, 6404, is given for this set.
                ReDim Define.JZAddrBuf(0)
                Define.JZDataBuf(0) = (NumericUpDown1.Value * 10 * RXishu.Sensor(4)) / RValue.Sensor(4)
                Define.JZDataBuf(1) = (NumericUpDown2.Value * 10 * RXishu.Sensor(5)) / RValue.Sensor(5)
                Define.JZDataBuf(2) = (NumericUpDown3.Value * 10 * RXishu.Sensor(6)) / RValue.Sensor(6)
                Define.JZDataBuf(3) = (NumericUpDown4.Value * 10 * RXishu.Sensor(7)) / RValue.Sensor(7)
                Define.JZDataBuf(4) = (NumericUpDown5.Value * 100 * RXishu.Sensor(8)) / RValue.Sensor(8)
                Define.JZDataBuf(5) = (NumericUpDown6.Value * 100 * RXishu.Sensor(9)) / RValue.Sensor(9)
                Define.JZDataBuf(6) = (NumericUpDown7.Value * 100 * RXishu.Sensor(10)) / RValue.Sensor(10)
                Define.JZDataBuf(7) = (NumericUpDown8.Value * 100 * RXishu.Sensor(11)) / RValue.Sensor(11)
                Define.JZAddrBuf(0) = 6404
                Define.ComCmd.WriteJZData = 6404

                For k = 0 To 7
                    If Define.JZDataBuf(k) < 800 Or Define.JZDataBuf(k) > 1400 Then
                        Define.ComCmd.WriteJZData = 0
                        MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                        Exit Sub
                    End If
                Next
            End If

            ' WorkNum is set only when every staged value has passed its range check.
            Define.WorkNum = 8
        Catch ex As Exception
            ' Any exception ends with the same message as an out-of-range value.
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub


#End Region

End Class
