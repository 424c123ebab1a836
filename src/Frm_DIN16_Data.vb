''' <summary>
''' Polls shared state on a timer and shows two groups of sixteen digital inputs, each as a label
''' plus an on/off picture. Load starts TmrDisplay and FormClosing stops it, so the tick handler
''' does all the work only while the form is open. Each tick either forces every icon off when
''' Define.ComData_Err or Define.Com_Err is set, or shows or hides each group from Define.ModConfig
''' and refreshes the visible ones. Label text comes from Common.Get_Input_String, and the icons
''' come from Common.DigitalDisplayN reading one bit of Define.RealTimeData(209) or (208). Nothing
''' is cached between ticks, so each refresh reflects the shared arrays as they stand at that
''' moment.
''' </summary>
Public Class Frm_DIN16_Data

    ''' <summary>
    ''' Runs on every timer tick and rebuilds the whole display from Define each time. Hidden groups
    ''' are skipped, so their labels and icons keep stale values until the group is shown again and
    ''' the next tick refills them.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' On either communication error the icons of both groups are forced to off, while group
        ' visibility and label text keep whatever the last good tick set.
        If Define.ComData_Err Or Define.Com_Err Then
            Dim Pc As PictureBox
            ' Pc is typed PictureBox, so Panel2 and Panel3 must hold only picture boxes; any other
            ' control added to either panel makes this loop throw an invalid cast.
            For Each Pc In Panel2.Controls
                ' The error path reaches icons through Panel2 and Panel3, while the normal path
                ' names PictureBox1 to PictureBox32 directly. A picture box outside those panels
                ' would therefore keep its last state during an error.
                Pc.Image = My.Resources.开关_断
            Next

            For Each Pc In Panel3.Controls
                ' Panel3 gets the same off image as Panel2. Neither loop changes the label text,
                ' so names stay visible next to the forced-off icons.
                Pc.Image = My.Resources.开关_断
            Next
        Else
            ' Despite the names, GroupBox17 holds inputs 1 to 16 (Label1 to Label16, word 208) and
            ' GroupBox1 holds inputs 17 to 32 (Lbl_Input17 to Lbl_Input32, word 209). Any nonzero
            ' config value shows the group.
            GroupBox17.Visible = CBool(Define.ModConfig(102))
            GroupBox1.Visible = CBool(Define.ModConfig(103))
            If GroupBox1.Visible = True Then    '放在重新布局模块类型(最下面那一个)之前，因为可能会改变显隐位置，先留一个好的位置
                ' Left is never set back here, so it stays 7 even after GroupBox1 is hidden again.
                GroupBox17.Left = 7
                '1
                Lbl_Input17.Text = Common.Get_Input_String(2129, 104, True)
                ' The third argument runs 0 to 15 in step with the input position, all read from
                ' RealTimeData(209).
                Common.DigitalDisplayN(PictureBox17, Define.RealTimeData(209), 0)
                '2
                Lbl_Input18.Text = Common.Get_Input_String(2135, 105, True)
                ' The first Get_Input_String argument steps by 6 and the second by 1 per input.
                ' Input n in this group takes 2129 + 6*(n-17) and 104 + (n-17), so input 17 uses
                ' 2129 and 104, input 20 uses 2147 and 107, and input 32 ends at 2219 and 119.
                Common.DigitalDisplayN(PictureBox18, Define.RealTimeData(209), 1)
                '3
                Lbl_Input19.Text = Common.Get_Input_String(2141, 106, True)
                Common.DigitalDisplayN(PictureBox19, Define.RealTimeData(209), 2)
                '4
                Lbl_Input20.Text = Common.Get_Input_String(2147, 107, True)
                Common.DigitalDisplayN(PictureBox20, Define.RealTimeData(209), 3)
                '5
                Lbl_Input21.Text = Common.Get_Input_String(2153, 108, True)
                Common.DigitalDisplayN(PictureBox21, Define.RealTimeData(209), 4)
                '6
                Lbl_Input22.Text = Common.Get_Input_String(2159, 109, True)
                Common.DigitalDisplayN(PictureBox22, Define.RealTimeData(209), 5)
                '7
                Lbl_Input23.Text = Common.Get_Input_String(2165, 110, True)
                Common.DigitalDisplayN(PictureBox23, Define.RealTimeData(209), 6)
                '8
                Lbl_Input24.Text = Common.Get_Input_String(2171, 111, True)
                Common.DigitalDisplayN(PictureBox24, Define.RealTimeData(209), 7)
                '9
                Lbl_Input25.Text = Common.Get_Input_String(2177, 112, True)
                Common.DigitalDisplayN(PictureBox25, Define.RealTimeData(209), 8)
                '10
                Lbl_Input26.Text = Common.Get_Input_String(2183, 113, True)
                Common.DigitalDisplayN(PictureBox26, Define.RealTimeData(209), 9)
                '11
                Lbl_Input27.Text = Common.Get_Input_String(2189, 114, True)
                Common.DigitalDisplayN(PictureBox27, Define.RealTimeData(209), 10)
                '12
                Lbl_Input28.Text = Common.Get_Input_String(2195, 115, True)
                Common.DigitalDisplayN(PictureBox28, Define.RealTimeData(209), 11)
                '13
                Lbl_Input29.Text = Common.Get_Input_String(2201, 116, True)
                Common.DigitalDisplayN(PictureBox29, Define.RealTimeData(209), 12)
                '14
                Lbl_Input30.Text = Common.Get_Input_String(2207, 117, True)
                Common.DigitalDisplayN(PictureBox30, Define.RealTimeData(209), 13)
                '15
                Lbl_Input31.Text = Common.Get_Input_String(2213, 118, True)
                Common.DigitalDisplayN(PictureBox31, Define.RealTimeData(209), 14)
                '16
                Lbl_Input32.Text = Common.Get_Input_String(2219, 119, True)
                ' Bit 15 is the last position used, so all sixteen bits of RealTimeData(209) map
                ' in order onto PictureBox17 to PictureBox32, with PictureBox n showing bit n-17.
                Common.DigitalDisplayN(PictureBox32, Define.RealTimeData(209), 15)
            End If

            ' This block is independent of the one above. When both groups are enabled, both are
            ' refreshed on the same tick from two different words, 209 and 208.
            If GroupBox17.Visible = True Then
                '1.
                Label1.Text = Common.Get_Input_String(1249, 40, True)
                ' The same stepping applies here from 1249 and 40: input n takes 1249 + 6*(n-1)
                ' and 40 + (n-1). Input 1 uses 1249 and 40, and input 16 ends at 1339 and 55.
                ' Adding or moving an input means keeping both sequences and the bit index
                ' aligned.
                Common.DigitalDisplayN(PictureBox1, Define.RealTimeData(208), 0)
                '2.
                Label2.Text = Common.Get_Input_String(1255, 41, True)
                Common.DigitalDisplayN(PictureBox2, Define.RealTimeData(208), 1)
                '3
                Label3.Text = Common.Get_Input_String(1261, 42, True)
                Common.DigitalDisplayN(PictureBox3, Define.RealTimeData(208), 2)
                '4
                Label4.Text = Common.Get_Input_String(1267, 43, True)
                Common.DigitalDisplayN(PictureBox4, Define.RealTimeData(208), 3)
                '5
                Label5.Text = Common.Get_Input_String(1273, 44, True)
                Common.DigitalDisplayN(PictureBox5, Define.RealTimeData(208), 4)
                '6
                Label6.Text = Common.Get_Input_String(1279, 45, True)
                Common.DigitalDisplayN(PictureBox6, Define.RealTimeData(208), 5)
                '7
                Label7.Text = Common.Get_Input_String(1285, 46, True)
                Common.DigitalDisplayN(PictureBox7, Define.RealTimeData(208), 6)
                '8
                Label8.Text = Common.Get_Input_String(1291, 47, True)
                Common.DigitalDisplayN(PictureBox8, Define.RealTimeData(208), 7)
                '9
                Label9.Text = Common.Get_Input_String(1297, 48, True)
                Common.DigitalDisplayN(PictureBox9, Define.RealTimeData(208), 8)
                '10
                Label10.Text = Common.Get_Input_String(1303, 49, True)
                Common.DigitalDisplayN(PictureBox10, Define.RealTimeData(208), 9)
                '11
                Label11.Text = Common.Get_Input_String(1309, 50, True)
                Common.DigitalDisplayN(PictureBox11, Define.RealTimeData(208), 10)
                '12
                Label12.Text = Common.Get_Input_String(1315, 51, True)
                Common.DigitalDisplayN(PictureBox12, Define.RealTimeData(208), 11)
                '13
                Label13.Text = Common.Get_Input_String(1321, 52, True)
                Common.DigitalDisplayN(PictureBox13, Define.RealTimeData(208), 12)
                '14
                Label14.Text = Common.Get_Input_String(1327, 53, True)
                Common.DigitalDisplayN(PictureBox14, Define.RealTimeData(208), 13)
                '15
                Label15.Text = Common.Get_Input_String(1333, 54, True)
                Common.DigitalDisplayN(PictureBox15, Define.RealTimeData(208), 14)
                '16
                Label16.Text = Common.Get_Input_String(1339, 55, True)
                ' PictureBox n shows bit n-1 of RealTimeData(208), so bit 15 is the last one this
                ' group displays.
                Common.DigitalDisplayN(PictureBox16, Define.RealTimeData(208), 15)
            End If
        End If
    End Sub

    Private Sub Frm_DIN16_Data_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops ticks so the handler does not touch controls while the form closes; Load turns the
        ' 500 ms timer back on each time the form is loaded.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_DIN16_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The timer is enabled here rather than at construction, so the first tick runs only once
        ' the form and its controls have loaded. Until then, labels and pictures show whatever the
        ' designer gave them.
        TmrDisplay.Enabled = True
    End Sub
End Class
