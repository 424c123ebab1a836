Imports AxTeeChart.Interop
Imports TeeChart
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This writes the controller settings held in IndataConfig as "name=value" lines to
    ''' PrintConfigTemp.hgm in the application folder, then offers page setup and print preview.
    ''' InitValue(1) = 0 selects Chinese labels and any other value selects English. InitValue(0)
    ''' holds the model name, which selects the register layout.
    ''' </summary>
    Private Sub printButton_Click()
        ' FileNum is declared outside the Try so that the Catch can reach it. FileOpen, every
        ' Print call and both FileClose calls all use this one handle, so the Catch closes the
        ' same file number that the Try opened.
        Dim FileNum As Integer
        ' i is the register address that each of the three While loops walks. The GoTo jumps also
        ' move it forward, and the final write loop reuses it as the slot index.
        Dim i As Integer
        ' j is the Tempdata slot for the current address. Both EVRILIN-style loops assign it on
        ' every kept address before they use it, so the starting 0 matters only in the last
        ' branch, where j counts stored entries. Because j is a local, each click starts that
        ' count at 0 again.
        Dim j As Integer = 0
        ' temp holds one "name=value" line. Each address that reaches the mapping gets a fresh
        ' default in the first If. Text from the previous address therefore never ends up in the
        ' next slot.
        Dim temp As String
        Dim temp2 As String = ""
        ' One slot per printed line, indexed 0 to 4904 (slot of EVRILINA's last label, 5715).
        ' Each register address i is mapped to a slot j so that the unused gaps between register
        ' blocks leave no blank lines in the listing. Slots that are never written stay Nothing
        ' and are skipped when the file is written.
        Dim Tempdata(4904) As String
        ' This first Try covers opening the file, building the lines and writing them. The second
        ' Try below handles only the dialogs, so a failure here ends the method before any dialog
        ' appears.
        Try
            ' FreeFile returns a file number that is not in use at the moment. This listing
            ' therefore does not clash with other files opened through the same Visual Basic file
            ' functions.
            FileNum = FreeFile()
            ' OpenMode.Output creates the file or truncates an existing one, so each click
            ' replaces the previous listing.
            FileOpen(FileNum, Application.StartupPath & "\PrintConfigTemp.hgm", OpenMode.Output)
            ReadWriteFlag = 2
            fr.Enabled = False
            fr.Enabled = True
            ' The model line is written first. The register lines follow in slot order, not
            ' address order.
            If (InitValue(1) = 0) Then
                ' The model line goes straight to the file, while every register line is only
                ' collected in Tempdata until the end. If any lookup further down throws, the
                ' Catch closes a file that holds just this line.
                Print(FileNum, "控制器型号=" & InitValue(0) & vbNewLine)
            Else
                Print(FileNum, "Controller Type=" & InitValue(0) & vbNewLine)
            End If
            ' There are three register layouts. EVRILIN and EVRILINE share the first, EVRILINA and
            ' EVRILINS the second, and every other model name goes to the last branch.
            If (InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE") Then
                ' Only the branch for the chosen model runs. Tempdata is therefore filled by
                ' exactly one of the three loops on each click, and the unused slots keep their
                ' initial Nothing.
                i = 0
                ' This covers addresses 0 to 5705. The mapping below decides which of them are
                ' printed.
                While i <= 5705
                    ' Raw values above 32768 pass through Cint16 before printing. Values of 32768
                    ' and below are printed as read. This default stands unless a case below
                    ' replaces it.
                    If (IndataConfig(i) > 32768) Then
                        ' CInt makes the Cint16 result an Integer before it is joined to the name,
                        ' so the text shows a whole number with no decimal part.
                        temp = GetName(i) & "=" & CInt(Cint16(IndataConfig(i)))
                    Else
                        ' Values up to and including 32768 are joined as stored. The default is
                        ' built for every address from 0 to 5705, including the gap addresses that
                        ' the mapping drops next. IndataConfig and GetName must therefore accept
                        ' every address in that range.
                        temp = GetName(i) & "=" & IndataConfig(i)
                    End If
                    ' This maps register address i to slot j. From 168 on, the registers come in
                    ' blocks of 35 addresses, and only the first 19 of each block are printed, so
                    ' each later block subtracts 16 more. For example, 151 goes to slot 151, 168
                    ' to 152, 186 to 170 and 203 to 171. Addresses in the 16-address gaps (152 to
                    ' 167, 187 to 202, and so on) fall through to the final Else and are not
                    ' printed.
                    If (i < 152) Then
                        ' Addresses 0 to 151 keep their own number as the slot. The first
                        ' 35-address block starts inside this range at 133, as the sensor-type
                        ' cases show. So 133 to 151 are that block's 19 printed registers, and 152
                        ' to 167 is its first gap.
                        j = i
                    ElseIf (i >= 168 And i <= 186) Then
                        ' 168 to 186 fill slots 152 to 170, right after 151, so the listing has no
                        ' hole where the gap was. In general, block k for k from 1 to 7 starts at
                        ' 133 + 35k and maps to 133 + 19k.
                        j = i - 16
                    ElseIf (i >= 203 And i <= 221) Then
                        ' This is block 2 of that formula. 203 maps to 171 and 221 to 189, and 238
                        ' continues at slot 190.
                        j = i - 32
                    ElseIf (i >= 238 And i <= 256) Then
                        j = i - 48
                    ElseIf (i >= 273 And i <= 291) Then
                        j = i - 64
                    ElseIf (i >= 308 And i <= 326) Then
                        j = i - 80
                    ElseIf (i >= 343 And i <= 361) Then
                        j = i - 96
                    ElseIf (i >= 378 And i <= 396) Then
                        ' Block 7 is the last one before the jump: 378 maps to 266 and 396 to 284.
                        ' The gap 397 to 412 then falls through to the final Else, one address at
                        ' a time, until i reaches 413.
                        j = i - 112
                    ElseIf (i >= 413 And i < 483) Then
                        ' Only 413 ever enters this branch, because the loop reaches it straight
                        ' from the 397 to 412 gap. Setting i to 482 lets the increment at nextaddr
                        ' land on 483, so 413 to 482, which is 70 addresses, are skipped in one
                        ' step. Those 70 are the "- 70" that every later offset carries, and it
                        ' keeps 396 in slot 284 and 483 in slot 285.
                        i = 482
                        GoTo nextaddr
                    ElseIf (i >= 483 And i <= 707) Then
                        ' 483 to 707 is one unbroken run of 225 addresses, so the offset stays at
                        ' 198 throughout. The 35-address pattern resumes at 724: 707 goes to slot
                        ' 509 and 724 to 510.
                        j = i - 128 - 70
                    ElseIf (i >= 724 And i <= 742) Then
                        ' The 35-address rhythm starts again here with the 70 still subtracted.
                        ' Each later block adds 16 to the offset, so 742 goes to slot 528 and 759
                        ' to 529.
                        j = i - 144 - 70
                    ElseIf (i >= 759 And i <= 777) Then
                        ' 759 to 777 fill slots 529 to 547. The next block starts at 794 in slot
                        ' 548, 16 addresses later than the gap alone would suggest.
                        j = i - 160 - 70
                    ElseIf (i >= 794 And i <= 812) Then
                        j = i - 176 - 70
                    ElseIf (i >= 829 And i <= 847) Then
                        j = i - 192 - 70
                    ElseIf (i >= 864 And i <= 882) Then
                        j = i - 208 - 70
                    ElseIf (i >= 899 And i <= 917) Then
                        j = i - 224 - 70
                    ElseIf (i >= 934 And i <= 952) Then
                        j = i - 240 - 70
                    ElseIf (i >= 969 And i <= 987) Then
                        j = i - 256 - 70
                    ElseIf (i >= 1004 And i <= 1022) Then
                        j = i - 272 - 70
                    ElseIf (i >= 1039 And i <= 1057) Then
                        j = i - 288 - 70
                    ElseIf (i >= 1074 And i <= 1092) Then
                        j = i - 304 - 70
                    ElseIf (i >= 1109 And i <= 1127) Then
                        j = i - 320 - 70
                    ElseIf (i >= 1144 And i <= 1162) Then
                        j = i - 336 - 70
                    ElseIf (i >= 1179 And i <= 1197) Then
                        j = i - 352 - 70
                    ElseIf (i >= 1214 And i <= 1232) Then
                        ' 1214 to 1232 fill slots 776 to 794. This is the last 19-register block
                        ' before the long run that starts at 1249.
                        j = i - 368 - 70
                    ElseIf (i >= 1249 And i <= 1587) Then
                        ' This is another unbroken run: 1232 goes to slot 794, 1249 to 795, 1587
                        ' to 1133 and 1604 to 1134.
                        j = i - 384 - 70
                    ElseIf (i >= 1604 And i <= 1622) Then
                        ' After the run from 1249 the 35-address blocks start again, each one
                        ' adding 16 to the offset. 1622 goes to slot 1152 and 1639 to 1153.
                        j = i - 400 - 70
                    ElseIf (i >= 1639 And i <= 1657) Then
                        j = i - 416 - 70
                    ElseIf (i >= 1674 And i <= 1692) Then
                        j = i - 432 - 70
                    ElseIf (i >= 1709 And i <= 1727) Then
                        j = i - 448 - 70
                    ElseIf (i >= 1744 And i <= 1762) Then
                        j = i - 464 - 70
                    ElseIf (i >= 1779 And i <= 1797) Then
                        j = i - 480 - 70
                    ElseIf (i >= 1814 And i <= 1832) Then
                        j = i - 496 - 70
                    ElseIf (i >= 1849 And i <= 1867) Then
                        j = i - 512 - 70
                    ElseIf (i >= 1884 And i <= 1902) Then
                        j = i - 528 - 70
                    ElseIf (i >= 1919 And i <= 1937) Then '地址1919-1972
                        ' The trailing note names 1919 to 1972, which spans two branches. This one
                        ' maps 1919 to 1937 onto slots 1305 to 1323, and the next maps 1954 to
                        ' 1972 onto 1324 to 1342.
                        j = i - 544 - 70
                    ElseIf (i >= 1954 And i <= 1972) Then
                        j = i - 560 - 70
                    ElseIf (i >= 1989 And i <= 2007) Then '地址1989-2042
                        j = i - 576 - 70
                    ElseIf (i >= 2024 And i <= 2042) Then
                        j = i - 592 - 70
                    ElseIf (i >= 2059 And i <= 2077) Then '地址2059-2077
                        ' 2059 to 2077 map to slots 1381 to 1399. The next block, 2094 to 2112,
                        ' ends at slot 1418, just before the run that starts at 2129.
                        j = i - 608 - 70
                    ElseIf (i >= 2094 And i <= 2112) Then
                        j = i - 624 - 70
                    ElseIf (i >= 2129 And i < 2449) Then
                        ' 2112 goes to slot 1418, 2129 to 1419 and 2448 to 1738.
                        j = i - 640 - 70
                    ElseIf (i >= 2449 And i < 2583) Then
                        ' Only 2449 enters here, coming straight from 2448 in the branch above.
                        ' Setting i to 2582 lets the increment land on 2583, so the 134 addresses
                        ' from 2449 to 2582 are never stored, which is the "- 134" in the later
                        ' offsets. These are the addresses that the last branch of the model test
                        ' prints.
                        i = i + 133
                        GoTo nextaddr
                    ElseIf (i >= 2583 And i < 5437) Then
                        ' 2583 goes to slot 1739, right after 2448 in slot 1738. This single
                        ' offset holds across the whole packed region up to 5436 in slot 4592.
                        ' Registers here sit in 19-register blocks with no gaps, as the case lists
                        ' starting at 2583, 2602 and 2621 show.
                        j = i - 640 - 70 - 134
                    ElseIf (i >= 5437 And i < 5605) Then
                        ' 5437 lands in slot 4593, right after 5436 in 4592, so the change to
                        ' string values brings no break in the slot sequence.
                        j = i - 640 - 70 - 134
                        ' From 5437 on, the text comes from Config_string_define starting at entry
                        ' 0 and replaces the numeric text. No case below goes this high, so this
                        ' text is what gets stored.
                        temp = GetName(i) & "=" & Config_string_define(i - 5437)
                    ElseIf (i >= 5605 And i < 5610) Then
                        ' Only 5605 enters here. Setting i to 5609 lets the increment land on
                        ' 5610, so five addresses are dropped, which is the extra "- 5" in the
                        ' next branch.
                        i = i + 4
                        GoTo nextaddr
                    ElseIf (i >= 5610 And i < 5716) Then
                        ' 5604 sits in slot 4760 and 5610 in slot 4761. The loop stops at 5705,
                        ' slot 4856, so in this branch slots 4857 to 4904 are never written and
                        ' the final write loop skips them.
                        j = i - 640 - 70 - 134 - 5
                        ' The Config_string_define index still counts from 5437, so 5610 reads
                        ' entry 173. Entries 168 to 172, for 5605 to 5609, are printed only by the
                        ' last branch.
                        temp = GetName(i) & "=" & Config_string_define(i - 5437)
                    Else
                        ' Gap addresses, and anything above 5715, are not stored.
                        GoTo nextaddr
                    End If
                    ' Cases replace the default "name=value" text with a label or a scaled number.
                    ' The two-state cases assign only for 0 and 1, so any other value keeps the
                    ' numeric text set above. Registers with no case also keep that text.
                    Select Case i
                        ' These are enable flags. In the 35-address blocks they sit at offsets 5,
                        ' 8, 11 and 15 (138, 141, 144, 148 and 694, 697, 700, 704). In the packed
                        ' 19-register blocks from 2583 they sit at the same offsets (2588, 2591,
                        ' 2594, 2598).
                        Case 16, 58, 99, 100, 101, 102, 103, 104, 105, 106, 107, 109, 110, 111, 112, 113, 114, _
                            138, 141, 144, 148, 173, 176, 179, 183, 208, 211, 214, 218, 243, 246, 249, 253, _
                            278, 281, 284, 288, 313, 316, 319, 323, 348, 351, 354, 358, 383, 386, 389, 393, _
                            694, 697, 700, 704, 729, 732, 735, 739, 764, 767, 770, 774, 799, 802, 805, 809, _
                            834, 837, 840, 844, 869, 872, 875, 879, 904, 907, 910, 914, 939, 942, 945, 949, _
                            974, 977, 980, 984, 1009, 1012, 1015, 1019, 1044, 1047, 1050, 1054, 1079, 1082, 1085, 1089, _
                            1114, 1117, 1120, 1124, 1149, 1152, 1155, 1159, 1184, 1187, 1190, 1194, 1219, 1222, 1225, 1229, _
                            1574, 1577, 1580, 1584, 1609, 1612, 1615, 1619, 1644, 1647, 1650, 1654, 1679, 1682, 1685, 1689, _
                            1714, 1717, 1720, 1724, 1749, 1752, 1755, 1759, 1784, 1787, 1790, 1794, 1819, 1822, 1825, 1829, _
                            1854, 1857, 1860, 1864, 1889, 1892, 1895, 1899, 1924, 1927, 1930, 1934, 1959, 1962, 1965, 1969, _
                            1994, 1997, 2000, 2004, 2029, 2032, 2035, 2039, 2064, 2067, 2070, 2074, 2099, 2102, 2105, 2109, _
                            2588, 2591, 2594, 2598, 2607, 2610, 2613, 2617, 2626, 2629, 2632, 2636, 2645, 2648, 2651, 2655, _
                            2664, 2667, 2670, 2674, 2683, 2686, 2689, 2693, 2702, 2705, 2708, 2712, 2721, 2724, 2727, 2731, _
                            2740, 2743, 2746, 2750, 2759, 2762, 2765, 2769, 2778, 2781, 2784, 2788, 2797, 2800, 2803, 2807, _
                            2816, 2819, 2822, 2826, 2835, 2838, 2841, 2845, 2854, 2857, 2860, 2864, 2873, 2876, 2879, 2883, _
                            2887, 2889, 2891, _
                            2898, 2901, 2904, 2908, 2917, 2920, 2923, 2927, 2936, 2939, 2942, 2946, 2955, 2958, 2961, 2965, _
                            2974, 2977, 2980, 2984, 2993, 2996, 2999, 3003, 3012, 3015, 3018, 3022, 3031, 3034, 3037, 3041, _
                            3050, 3053, 3056, 3060, 3069, 3072, 3075, 3079, 3088, 3091, 3094, 3098, 3107, 3110, 3113, 3117, _
                            3126, 3129, 3132, 3136, 3145, 3148, 3151, 3155, 3164, 3167, 3170, 3174, 3183, 3186, 3189, 3193, _
                            3202, 3205, 3208, 3212, 3221, 3224, 3227, 3231, 3240, 3243, 3246, 3250, 3259, 3262, 3265, 3269, _
                            3278, 3281, 3284, 3288, 3297, 3300, 3303, 3307, 3316, 3319, 3322, 3326, 3335, 3338, 3341, 3345, _
                            3354, 3357, 3360, 3364, 3373, 3376, 3379, 3383, 3392, 3395, 3398, 3402, 3411, 3414, 3417, 3421, _
                            3430, 3433, 3436, 3440, 3449, 3452, 3455, 3459, 3468, 3471, 3474, 3478, 3487, 3490, 3493, 3497, _
                            3501, 3503, 3505, _
                            3512, 3515, 3518, 3522, 3531, 3534, 3537, 3541, 3550, 3553, 3556, 3560, 3569, 3572, 3575, 3579, _
                            3588, 3591, 3594, 3598, 3607, 3610, 3613, 3617, 3626, 3629, 3632, 3636, 3645, 3648, 3651, 3655, _
                            3664, 3667, 3670, 3674, 3683, 3686, 3689, 3693, 3702, 3705, 3708, 3712, 3721, 3724, 3727, 3731, _
                            3740, 3743, 3746, 3750, 3759, 3762, 3765, 3769, 3778, 3781, 3784, 3788, 3797, 3800, 3803, 3807 'Generator_Config.Generator_Config_Eable;
                            ' Select Case takes only the first Case that matches, so an address
                            ' listed here can't be reformatted by a later list. The run 99 to 114
                            ' leaves out 108, which has a case of its own. 2887, 2889 and 2891,
                            ' like 3501, 3503 and 3505, sit in the six addresses between two
                            ' 19-register blocks (2868 + 19 = 2887, next block at 2893) and not at
                            ' the usual block offsets.
                            If (InitValue(1) = 0) Then
                                ' The Chinese pair gives the same 0 and 1 meanings as the English
                                ' pair below.
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "不使能"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "使能"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "UnEnable"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Enable"
                                End If
                            End If
                        ' Register 17 uses its raw value as a zero-based index into EngineType_C
                        ' or EngineType_E, with no range test here. If the lookup throws, the
                        ' outer Catch shows the print error and the file keeps only the model
                        ' line.
                        Case 17
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & EngineType_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & EngineType_E(IndataConfig(i))
                            End If
                        Case 24
                            If (InitValue(1) = 0) Then
                                ' Val gives a Double, which the cases compare as a number with 0,
                                ' 1 and 2. Any other stored value keeps the numeric default text.
                                Select Case Val(IndataConfig(i)) 'enGovCtrMode = 转速、机油、转速+机油
                                    Case 0
                                        temp = GetName(i) & "=" & "转速"
                                    Case 1
                                        temp = GetName(i) & "=" & "机油压力"
                                    Case 2
                                        temp = GetName(i) & "=" & "转速+机油压力"
                                End Select
                            Else
                                Select Case Val(IndataConfig(i))
                                    Case 0
                                        temp = GetName(i) & "=" & "Speed"
                                    Case 1
                                        temp = GetName(i) & "=" & "Oil Pressure"
                                    Case 2
                                        temp = GetName(i) & "=" & "Speed + Oil Pressure"
                                End Select
                            End If
                        Case 27
                            If (InitValue(1) = 0) Then
                                ' The stored value is one-based here: a stored 1 selects index 0.
                                temp = GetName(i) & "=" & OPS_C(IndataConfig(i) - 1)
                            Else
                                temp = GetName(i) & "=" & OPS_E(IndataConfig(i) - 1)
                            End If
                        Case 55
                            If (InitValue(1) = 0) Then
                                ' This is one-based like register 27: a stored 1 selects index 0.
                                temp = GetName(i) & "=" & WTS_C(IndataConfig(i) - 1)
                            Else
                                temp = GetName(i) & "=" & WTS_E(IndataConfig(i) - 1)
                            End If
                        ' Register 46 has two states. 0 and 1 select one of the two output modes
                        ' in either language, and any other value keeps the number.
                        Case 46

                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "GOV调速"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "继电器调速"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "GOV Output"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Relay Output"
                                End If
                            End If
                        Case 94
                            If (InitValue(1) = 0) Then
                                ' Register 94 uses its stored value as a zero-based index. The
                                ' list is chosen by InitValue(1), the same flag that chooses all
                                ' the other label languages.
                                temp = GetName(i) & "=" & Language_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Language_E(IndataConfig(i))
                            End If
                        Case 96
                            If (InitValue(1) = 0) Then
                                ' Register 96 follows the same pattern: the stored value is the
                                ' zero-based index, and the language flag picks the list.
                                temp = GetName(i) & "=" & ShangDianModule_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & ShangDianModule_E(IndataConfig(i))
                            End If
                        Case 97
                            temp = GetName(i) & "=" & Remote_Can_Com_C(IndataConfig(i))
                        Case 98
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Com_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Com_C(IndataConfig(i))
                            End If
                        Case 108
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Can_Com_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Can_Com_C(IndataConfig(i))
                            End If
                        ' These four addresses are offset 0 of the first four 35-address blocks
                        ' (133 plus multiples of 35), and their raw values index SensorType1_4
                        ' directly. The same offset in blocks five to eight, 273 to 378, uses the
                        ' SensorType5_8 lists in the next case.
                        Case 133, 168, 203, 238
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & SensorType1_4_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & SensorType1_4_E(IndataConfig(i))
                            End If
                        Case 273, 308, 343, 378
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & SensorType5_8_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & SensorType5_8_E(IndataConfig(i))
                            End If
                        ' This is offset 0 of each 19-register block, in the 35-address layout
                        ' (689, 724, ...) and in the packed layout (2583, 2602, ...). The raw
                        ' value indexes the AIN16SensorType list directly.
                        Case 689, 724, 759, 794, 829, 864, 899, 934, 969, 1004, 1039, 1074, 1109, 1144, 1179, 1214, _
                            1569, 1604, 1639, 1674, 1709, 1744, 1779, 1814, 1849, 1884, 1919, 1954, 1989, 2024, 2059, 2094, _
                            2583, 2602, 2621, 2640, 2659, 2678, 2697, 2716, 2735, 2754, 2773, 2792, 2811, 2830, 2849, 2868, _
                            2893, 2912, 2931, 2950, 2969, 2988, 3007, 3026, 3045, 3064, 3083, 3102, 3121, 3140, 3159, 3178, _
                            3197, 3216, 3235, 3254, 3273, 3292, 3311, 3330, 3349, 3368, 3387, 3406, 3425, 3444, 3463, 3482, _
                            3507, 3526, 3545, 3564, 3583, 3602, 3621, 3640, 3659, 3678, 3697, 3716, 3735, 3754, 3773, 3792
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & AIN16SensorType_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & AIN16SensorType_E(IndataConfig(i))
                            End If
                        ' The list used depends on the following register, IndataConfig(i + 1),
                        ' minus one: 0 selects pressure, 1 temperature and 2 percentage. Any other
                        ' value prints entry 0 of a fallback list. The read comes from
                        ' IndataConfig, not Tempdata, so it does not matter that i + 1 has not
                        ' been handled yet.
                        Case 134, 169, 204, 239
                            ' For 134, register i + 1 is 135, offset 2 of the same block. For
                            ' example, a stored 2 there gives 1 and selects the temperature list.
                            ' This register's own value then picks the entry, so a stored 4 here
                            ' prints Temperature entry 4.
                            If (InitValue(1) = 0) Then
                                Select Case IndataConfig(i + 1) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_C(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_C(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & Percentage_C(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_C(0)
                                End Select
                            Else
                                Select Case IndataConfig(i + 1) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_E(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_E(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & Percentage_E(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Pressure_E(0)
                                End Select
                            End If
                        ' Unlike the 134 group, this chooses the list from the register's own
                        ' value minus one: 1 selects pressure and 2 percentage, and anything else
                        ' prints entry 0 of the fallback. The same value then indexes the chosen
                        ' list, so a stored 1 prints pressure entry 1.
                        Case 274, 309, 344, 379
                            If (InitValue(1) = 0) Then
                                ' For example, a stored 2 gives 1 and prints Percentage entry 2,
                                ' and a stored 1 prints Pressure entry 1. A stored 0 gives -1 and
                                ' goes to the fallback line.
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_C(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Percentage_C(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_C(0)
                                End Select
                            Else
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_E(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Percentage_E(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Pressure_E(0)
                                End Select
                            End If
                        ' This is offset 1 of each block. The list is chosen from the register's
                        ' own value: 1 selects pressure, 2 temperature and 3 K-type, and other
                        ' values print entry 0 of the temperature list.
                        Case 690, 725, 760, 795, 830, 865, 900, 935, 970, 1005, 1040, 1075, 1110, 1145, 1180, 1215, _
                            1570, 1605, 1640, 1675, 1710, 1745, 1780, 1815, 1850, 1885, 1920, 1955, 1990, 2025, 2060, 2095, _
                            2584, 2603, 2622, 2641, 2660, 2679, 2698, 2717, 2736, 2755, 2774, 2793, 2812, 2831, 2850, 2869, _
                            2894, 2913, 2932, 2951, 2970, 2989, 3008, 3027, 3046, 3065, 3084, 3103, 3122, 3141, 3160, 3179, _
                            3198, 3217, 3236, 3255, 3274, 3293, 3312, 3331, 3350, 3369, 3388, 3407, 3426, 3445, 3464, 3483, _
                            3508, 3527, 3546, 3565, 3584, 3603, 3622, 3641, 3660, 3679, 3698, 3717, 3736, 3755, 3774, 3793
                            ' For example, a stored 3 gives 2 and prints K_type entry 3, and a
                            ' stored 2 prints Temperature entry 2. Both 0 and 4 go to the fallback
                            ' line.
                            If (InitValue(1) = 0) Then
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_C(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_C(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & K_type_C(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_C(0)
                                End Select
                            Else
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_E(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_E(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & K_type_E(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_E(0)
                                End Select
                            End If
                        ' This is offset 4 of each block (137, 172, 693, 2587, 2606, ...). 0
                        ' prints no action and 1 prints warning. Other values keep the number.
                        Case 137, 172, 207, 242, 277, 312, 347, 382, 693, 728, 763, 798, _
                                833, 868, 903, 938, 973, 1008, 1043, 1078, 1113, 1148, _
                                1183, 1218, 1573, 1608, 1643, 1678, 1713, 1748, 1783, 1818, _
                                1853, 1888, 1923, 1958, 1993, 2028, 2063, 2098, 2587, _
                                2606, 2625, 2644, 2663, 2682, 2701, 2720, 2739, 2758, 2777, _
                                2796, 2815, 2834, 2853, 2872, 2897, 2916, 2935, 2954, 2973, _
                                2992, 3011, 3030, 3049, 3068, 3087, 3106, 3125, 3144, 3163, _
                                3182, 3201, 3220, 3239, 3258, 3277, 3296, 3315, 3334, 3353, _
                                3372, 3391, 3410, 3429, 3448, 3467, 3486, 3511, 3530, _
                                3549, 3568, 3587, 3606, 3625, 3644, 3663, 3682, 3701, 3720, 3739, _
                                3758, 3777, 3796
                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "无动作"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "警告"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "None"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Warn"
                                End If
                            End If
                        ' Input records are 6 registers long. Offset 0 indexes an Input list, 1
                        ' InputAv, 2 InputRanage, 3 Action, 4 is shown in tenths and 5 is a detect
                        ' flag. There are 18 records from 483, 16 from 1249 and 16 from 2129.
                        Case 483, 489, 495, 501, 507, 513, 519, 525, 531, 537, 543, 549, 555, 561, 567, 573, 579, 585, _
                                1249, 1255, 1261, 1267, 1273, 1279, 1285, 1291, 1297, 1303, 1309, 1315, 1321, 1327, 1333, 1339, _
                                2129, 2135, 2141, 2147, 2153, 2159, 2165, 2171, 2177, 2183, 2189, 2195, 2201, 2207, 2213, 2219
                            ' The Input list is chosen first by model name and then by language,
                            ' which picks the _C or _E form. The raw value is a zero-based index
                            ' into whichever list is chosen.
                            If (InitValue(0) = "EVRILINA") Then
                                If (InitValue(1) = 0) Then
                                    temp = GetName(i) & "=" & Input_EVRILINA_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Input_EVRILINA_E(IndataConfig(i))
                                End If
                            ElseIf (InitValue(0) = "EVRILINS") Then
                                If (InitValue(1) = 0) Then
                                    temp = GetName(i) & "=" & Input_EVRILINS_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Input_EVRILINS_E(IndataConfig(i))
                                End If
                            Else
                                If (InitValue(1) = 0) Then
                                    temp = GetName(i) & "=" & Input_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Input_E(IndataConfig(i))
                                End If
                            End If
                        ' This is offset 1 of each 6-register input record, starting at 484 and
                        ' stepping by 6. The raw value indexes InputAv directly.
                        Case 484, 490, 496, 502, 508, 514, 520, 526, 532, 538, 544, 550, 556, 562, 568, 574, 580, 586, _
                            1250, 1256, 1262, 1268, 1274, 1280, 1286, 1292, 1298, 1304, 1310, 1316, 1322, 1328, 1334, 1340, _
                            2130, 2136, 2142, 2148, 2154, 2160, 2166, 2172, 2178, 2184, 2190, 2196, 2202, 2208, 2214, 2220
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & InputAv_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & InputAv_E(IndataConfig(i))
                            End If
                        ' This is offset 2 of each input record, starting at 485 and stepping by
                        ' 6.
                        Case 485, 491, 497, 503, 509, 515, 521, 527, 533, 539, 545, 551, 557, 563, 569, 575, 581, 587, _
                            1251, 1257, 1263, 1269, 1275, 1281, 1287, 1293, 1299, 1305, 1311, 1317, 1323, 1329, 1335, 1341, _
                            2131, 2137, 2143, 2149, 2155, 2161, 2167, 2173, 2179, 2185, 2191, 2197, 2203, 2209, 2215, 2221
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & InputRanage_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & InputRanage_E(IndataConfig(i))
                            End If
                        ' This is offset 3 of each input record, starting at 486 and stepping by
                        ' 6, whose value indexes the Action list.
                        Case 486, 492, 498, 504, 510, 516, 522, 528, 534, 540, 546, 552, 558, 564, 570, 576, 582, 588, _
                            1252, 1258, 1264, 1270, 1276, 1282, 1288, 1294, 1300, 1306, 1312, 1318, 1324, 1330, 1336, 1342, _
                            2132, 2138, 2144, 2150, 2156, 2162, 2168, 2174, 2180, 2186, 2192, 2198, 2204, 2210, 2216, 2222
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Action_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Action_E(IndataConfig(i))
                            End If
                        ' Detect flags sit at offset 5 of every input record and at offset 6 of
                        ' the output records from 591 and of the first 16 records in the 1345 and
                        ' 2225 groups.
                        Case 488, 494, 500, 506, 512, 518, 524, 530, 536, 542, 548, 554, 560, 566, 572, 578, 584, _
                            590, 597, 604, 611, 618, 625, 632, 639, 646, 653, 660, 667, 674, 681, 688, _
                            1254, 1260, 1266, 1272, 1278, 1284, 1290, 1296, 1302, 1308, 1314, 1320, 1326, 1332, 1338, _
                            1344, 1351, 1358, 1365, 1372, 1379, 1386, 1393, 1400, 1407, 1414, 1421, 1428, 1435, 1442, 1449, 1456, _
                            2134, 2140, 2146, 2152, 2158, 2164, 2170, 2176, 2182, 2188, 2194, 2200, 2206, 2212, 2218, _
                            2224, 2231, 2238, 2245, 2252, 2259, 2266, 2273, 2280, 2287, 2294, 2301, 2308, 2315, 2322, 2329, 2336
                            ' 590 is offset 5 of the last input record from 483, since 18 records
                            ' of 6 end at 590. 597 to 688 are offset 6 of the 14 output records
                            ' from 591. In English a detect flag prints the same Enable and
                            ' UnEnable words as an enable flag, while the Chinese words differ.
                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "不检测"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "检测"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "UnEnable"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Enable"
                                End If
                            End If
                        ' Output records are 7 registers long. Offset 0 indexes an Output list,
                        ' chosen by model, 1 OutputAv, 2 Key_Output, 3 EngState, 4 is shown in
                        ' tenths, 5 has no case, and 6 holds a detect flag or an LED. There are 14
                        ' records from 591, 32 from 1345 and 32 from 2225.
                        Case 591, 598, 605, 612, 619, 626, 633, 640, 647, 654, 661, 668, 675, 682, _
                            1345, 1352, 1359, 1366, 1373, 1380, 1387, 1394, 1401, 1408, 1415, 1422, 1429, 1436, 1443, 1450, _
                            1457, 1464, 1471, 1478, 1485, 1492, 1499, 1506, 1513, 1520, 1527, 1534, 1541, 1548, 1555, 1562, _
                            2225, 2232, 2239, 2246, 2253, 2260, 2267, 2274, 2281, 2288, 2295, 2302, 2309, 2316, 2323, 2330, _
                            2337, 2344, 2351, 2358, 2365, 2372, 2379, 2386, 2393, 2400, 2407, 2414, 2421, 2428, 2435, 2442
                            ' EVRILINA and EVRILINS share one output list, and every other model
                            ' name uses Output_C or Output_E. The raw value is the zero-based
                            ' index.
                            If (InitValue(1) = 0) Then
                                If (InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS") Then
                                    temp = GetName(i) & "=" & Output_EVRILINA_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Output_C(IndataConfig(i))
                                End If
                            Else
                                If (InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS") Then
                                    temp = GetName(i) & "=" & Output_EVRILINA_E(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Output_E(IndataConfig(i))
                                End If
                            End If
                        ' This is offset 1 of each 7-register output record, starting at 592 and
                        ' stepping by 7.
                        Case 592, 599, 606, 613, 620, 627, 634, 641, 648, 655, 662, 669, 676, 683, _
                            1346, 1353, 1360, 1367, 1374, 1381, 1388, 1395, 1402, 1409, 1416, 1423, 1430, 1437, 1444, 1451, _
                            1458, 1465, 1472, 1479, 1486, 1493, 1500, 1507, 1514, 1521, 1528, 1535, 1542, 1549, 1556, 1563, _
                            2226, 2233, 2240, 2247, 2254, 2261, 2268, 2275, 2282, 2289, 2296, 2303, 2310, 2317, 2324, 2331, _
                            2338, 2345, 2352, 2359, 2366, 2373, 2380, 2387, 2394, 2401, 2408, 2415, 2422, 2429, 2436, 2443
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & OutputAv_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & OutputAv_E(IndataConfig(i))
                            End If
                        ' This is offset 2 of each output record, starting at 593 and stepping by
                        ' 7, whose value indexes Key_Output.
                        Case 593, 600, 607, 614, 621, 628, 635, 642, 649, 656, 663, 670, 677, 684, _
                            1347, 1354, 1361, 1368, 1375, 1382, 1389, 1396, 1403, 1410, 1417, 1424, 1431, 1438, 1445, 1452, _
                            1459, 1466, 1473, 1480, 1487, 1494, 1501, 1508, 1515, 1522, 1529, 1536, 1543, 1550, 1557, 1564, _
                            2227, 2234, 2241, 2248, 2255, 2262, 2269, 2276, 2283, 2290, 2297, 2304, 2311, 2318, 2325, 2332, _
                            2339, 2346, 2353, 2360, 2367, 2374, 2381, 2388, 2395, 2402, 2409, 2416, 2423, 2430, 2437, 2444
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Key_Output_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Key_Output_E(IndataConfig(i))
                            End If
                        ' This is offset 3 of each output record, starting at 594 and stepping by
                        ' 7, whose value indexes EngState.
                        Case 594, 601, 608, 615, 622, 629, 636, 643, 650, 657, 664, 671, 678, 685, _
                            1348, 1355, 1362, 1369, 1376, 1383, 1390, 1397, 1404, 1411, 1418, 1425, 1432, 1439, 1446, 1453, _
                            1460, 1467, 1474, 1481, 1488, 1495, 1502, 1509, 1516, 1523, 1530, 1537, 1544, 1551, 1558, 1565, _
                            2228, 2235, 2242, 2249, 2256, 2263, 2270, 2277, 2284, 2291, 2298, 2305, 2312, 2319, 2326, 2333, _
                            2340, 2347, 2354, 2361, 2368, 2375, 2382, 2389, 2396, 2403, 2410, 2417, 2424, 2431, 2438, 2445
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & EngState_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & EngState_E(IndataConfig(i))
                            End If
                        ' This is offset 6 of the last 16 output records in the 1345 and 2225
                        ' groups, where the earlier records hold a detect flag instead.
                        Case 1463, 1470, 1477, 1484, 1491, 1498, 1505, 1512, 1519, 1526, 1533, 1540, 1547, 1554, 1561, 1568, _
                            2343, 2350, 2357, 2364, 2371, 2378, 2385, 2392, 2399, 2406, 2413, 2420, 2427, 2434, 2441, 2448

                            ' Here the raw value indexes the LED list directly, in the chosen
                            ' language.
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & LED_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & LED_E(IndataConfig(i))
                            End If
                        ' The value is shown in tenths with one decimal: a stored 125 prints
                        ' "12.5". This covers 38, 49, 50 and offset 4 of every input and output
                        ' record.
                        Case 38, 49, 50, 487, 493, 499, 505, 511, 517, 523, 529, 535, 541, 547, 553, 559, 565, 571, 577, 583, _
                            589, 595, 602, 609, 616, 623, 630, 637, 644, 651, 658, 665, 672, 679, 686, _
                            1253, 1259, 1265, 1271, 1277, 1283, 1289, 1295, 1301, 1307, 1313, 1319, 1325, 1331, 1337, 1343, _
                            1349, 1356, 1363, 1370, 1377, 1384, 1391, 1398, 1405, 1412, 1419, 1426, 1433, 1440, 1447, 1454, _
                            1461, 1468, 1475, 1482, 1489, 1496, 1503, 1510, 1517, 1524, 1531, 1538, 1545, 1552, 1559, 1566, _
                            2133, 2139, 2145, 2151, 2157, 2163, 2169, 2175, 2181, 2187, 2193, 2199, 2205, 2211, 2217, 2223, _
                            2229, 2236, 2243, 2250, 2257, 2264, 2271, 2278, 2285, 2292, 2299, 2306, 2313, 2320, 2327, 2334, _
                            2341, 2348, 2355, 2362, 2369, 2376, 2383, 2390, 2397, 2404, 2411, 2418, 2425, 2432, 2439, 2446
                            ' Dividing by 10 gives a Double, and Format rounds it to one decimal.
                            ' A whole-number register always has at most one decimal after the
                            ' division, so the text is exact: a stored 7 prints "0.7" and a stored
                            ' 0 prints "0.0".
                            temp = GetName(i) & "=" & Format(IndataConfig(i) / 10, "0.0")
                        ' Addresses with no case keep the text already in temp. That is the
                        ' numeric default, or the Config_string_define text for 5437 and above.
                        Case Else

                    End Select
                    ' This is reached only for printed addresses. Every GoTo path bypasses it, and
                    ' the Else above stores nothing.
                    Tempdata(j) = temp
' Skipped addresses jump here so that only the increment runs. Jumps that first set i rely on this
' increment to land on the next printed address.
nextaddr:
                    ' After a plain skip this moves on to the next address. After the jumps at
                    ' 413, 2449 and 5605 it lands on 483, 2583 and 5610. The loop ends once i
                    ' passes 5705.
                    i = i + 1
                End While
            ElseIf InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then   'EVRILINA，相对于EVRILIN，增加了占位符，预留ModBus / CAN第二路
                i = 0
                ' This runs to 5715, ten addresses further than the EVRILIN loop.
                While i <= 5715
                    ' As in the EVRILIN loop, this default is built for every address from 0 to
                    ' 5715, gap addresses included. IndataConfig and GetName must therefore accept
                    ' that whole range.
                    If (IndataConfig(i) > 32768) Then
                        temp = GetName(i) & "=" & CInt(Cint16(IndataConfig(i)))
                    Else
                        temp = GetName(i) & "=" & IndataConfig(i)
                    End If
                    ' This uses the same mapping as the EVRILIN branch, except that 413 to 431 and
                    ' 448 to 466 are kept as two more 19-register blocks. The offsets therefore
                    ' keep growing by 16 with no jump of 70: 466 goes to slot 322 and 483 to 323.
                    If (i < 152) Then
                        j = i
                    ElseIf (i >= 168 And i <= 186) Then
                        j = i - 16
                    ElseIf (i >= 203 And i <= 221) Then
                        j = i - 32
                    ElseIf (i >= 238 And i <= 256) Then
                        j = i - 48
                    ElseIf (i >= 273 And i <= 291) Then
                        j = i - 64
                    ElseIf (i >= 308 And i <= 326) Then
                        j = i - 80
                    ElseIf (i >= 343 And i <= 361) Then
                        j = i - 96
                    ElseIf (i >= 378 And i <= 396) Then
                        j = i - 112
                    ElseIf (i >= 413 And i <= 431) Then
                        ' 413 to 431 fill slots 285 to 303, right after 396 in slot 284, so the
                        ' first extra block follows block 7 with no hole.
                        j = i - 128
                    ElseIf (i >= 448 And i <= 466) Then
                        ' 448 to 466 fill slots 304 to 322. The gap 432 to 447 falls through to
                        ' the final Else, as every other 16-address gap does.
                        j = i - 144
                    ElseIf (i >= 483 And i <= 707) Then
                        ' 483 to 707 take slots 323 to 547, and 724 follows in slot 548. From 413
                        ' on, each address sits 38 slots (two blocks of 19) later than it does in
                        ' the EVRILIN loop: 483 is slot 285 there and 323 here.
                        j = i - 160
                    ElseIf (i >= 724 And i <= 742) Then
                        j = i - 176
                    ElseIf (i >= 759 And i <= 777) Then
                        j = i - 192
                    ElseIf (i >= 794 And i <= 812) Then
                        j = i - 208
                    ElseIf (i >= 829 And i <= 847) Then
                        j = i - 224
                    ElseIf (i >= 864 And i <= 882) Then
                        j = i - 240
                    ElseIf (i >= 899 And i <= 917) Then
                        j = i - 256
                    ElseIf (i >= 934 And i <= 952) Then
                        j = i - 272
                    ElseIf (i >= 969 And i <= 987) Then
                        j = i - 288
                    ElseIf (i >= 1004 And i <= 1022) Then
                        j = i - 304
                    ElseIf (i >= 1039 And i <= 1057) Then
                        j = i - 320
                    ElseIf (i >= 1074 And i <= 1092) Then
                        j = i - 336
                    ElseIf (i >= 1109 And i <= 1127) Then
                        j = i - 352
                    ElseIf (i >= 1144 And i <= 1162) Then
                        j = i - 368
                    ElseIf (i >= 1179 And i <= 1197) Then
                        j = i - 384
                    ElseIf (i >= 1214 And i <= 1232) Then
                        j = i - 400
                    ElseIf (i >= 1249 And i <= 1587) Then
                        ' 1232 sits in slot 832 and 1249 in 833. The run ends at 1587 in slot
                        ' 1171, and 1604 follows in 1172.
                        j = i - 416
                    ElseIf (i >= 1604 And i <= 1622) Then
                        j = i - 432
                    ElseIf (i >= 1639 And i <= 1657) Then
                        j = i - 448
                    ElseIf (i >= 1674 And i <= 1692) Then
                        j = i - 464
                    ElseIf (i >= 1709 And i <= 1727) Then
                        j = i - 480
                    ElseIf (i >= 1744 And i <= 1762) Then
                        j = i - 496
                    ElseIf (i >= 1779 And i <= 1797) Then
                        j = i - 512
                    ElseIf (i >= 1814 And i <= 1832) Then
                        j = i - 528
                    ElseIf (i >= 1849 And i <= 1867) Then
                        j = i - 544
                    ElseIf (i >= 1884 And i <= 1902) Then
                        j = i - 560
                    ElseIf (i >= 1919 And i <= 1937) Then '地址1919-1972
                        ' 1919 to 1937 map to slots 1343 to 1361 here, which is 38 later than in
                        ' the EVRILIN loop because of the two extra blocks.
                        j = i - 576
                    ElseIf (i >= 1954 And i <= 1972) Then
                        j = i - 592
                    ElseIf (i >= 1989 And i <= 2007) Then '地址1989-2042
                        j = i - 608
                    ElseIf (i >= 2024 And i <= 2042) Then
                        j = i - 624
                    ElseIf (i >= 2059 And i <= 2077) Then '地址2059-2077
                        j = i - 640
                    ElseIf (i >= 2094 And i <= 2112) Then
                        j = i - 656
                    ElseIf (i >= 2129 And i < 2449) Then
                        ' 2112 goes to slot 1456 and 2129 to 1457.
                        j = i - 672
                    ElseIf (i >= 2449 And i < 2583) Then
                        ' This skips 2449 to 2582 as in the EVRILIN branch: 2448 goes to slot 1776
                        ' and 2583 to 2583 - 806 = 1777.
                        i = i + 133
                        GoTo nextaddr1
                    ElseIf (i >= 2583 And i < 5437) Then
                        j = i - 672 - 134
                    ElseIf (i >= 5437 And i < 5605) Then
                        ' 5437 lands in slot 4631, right after 5436 in 4630, and reads
                        ' Config_string_define entry 0.
                        j = i - 672 - 134
                        temp = GetName(i) & "=" & Config_string_define(i - 5437)
                    ElseIf (i >= 5605 And i < 5610) Then
                        ' 5604 goes to slot 4798 and 5610 to 4799.
                        i = i + 4
                        GoTo nextaddr1
                    ElseIf (i >= 5610 And i < 5716) Then
                        ' 5715, the last address of this loop, lands in slot 4904, the array's
                        ' upper bound. Every joint in this mapping is contiguous, so this loop
                        ' writes each slot from 0 to 4904 once.
                        j = i - 672 - 134 - 5
                        temp = GetName(i) & "=" & Config_string_define(i - 5437)
                    Else
                        GoTo nextaddr1
                    End If
                    ' The case lists and labels here repeat those of the EVRILIN loop except for
                    ' the enable list. A change to any label or list must therefore be made in
                    ' both loops to keep the two listings alike.
                    Select Case i
                        ' Compared with the EVRILIN list, this adds 418, 421, 424, 428 and 453,
                        ' 456, 459, 463, the enable flags at offsets 5, 8, 11 and 15 of the two
                        ' extra blocks.
                        Case 16, 58, 99, 100, 101, 102, 103, 104, 105, 106, 107, 109, 110, 111, 112, 113, 114, _
                            138, 141, 144, 148, 173, 176, 179, 183, 208, 211, 214, 218, 243, 246, 249, 253, _
                            278, 281, 284, 288, 313, 316, 319, 323, 348, 351, 354, 358, 383, 386, 389, 393, _
                            418, 421, 424, 428, 453, 456, 459, 463, _
                            694, 697, 700, 704, 729, 732, 735, 739, 764, 767, 770, 774, 799, 802, 805, 809, _
                            834, 837, 840, 844, 869, 872, 875, 879, 904, 907, 910, 914, 939, 942, 945, 949, _
                            974, 977, 980, 984, 1009, 1012, 1015, 1019, 1044, 1047, 1050, 1054, 1079, 1082, 1085, 1089, _
                            1114, 1117, 1120, 1124, 1149, 1152, 1155, 1159, 1184, 1187, 1190, 1194, 1219, 1222, 1225, 1229, _
                            1574, 1577, 1580, 1584, 1609, 1612, 1615, 1619, 1644, 1647, 1650, 1654, 1679, 1682, 1685, 1689, _
                            1714, 1717, 1720, 1724, 1749, 1752, 1755, 1759, 1784, 1787, 1790, 1794, 1819, 1822, 1825, 1829, _
                            1854, 1857, 1860, 1864, 1889, 1892, 1895, 1899, 1924, 1927, 1930, 1934, 1959, 1962, 1965, 1969, _
                            1994, 1997, 2000, 2004, 2029, 2032, 2035, 2039, 2064, 2067, 2070, 2074, 2099, 2102, 2105, 2109, _
                            2588, 2591, 2594, 2598, 2607, 2610, 2613, 2617, 2626, 2629, 2632, 2636, 2645, 2648, 2651, 2655, _
                            2664, 2667, 2670, 2674, 2683, 2686, 2689, 2693, 2702, 2705, 2708, 2712, 2721, 2724, 2727, 2731, _
                            2740, 2743, 2746, 2750, 2759, 2762, 2765, 2769, 2778, 2781, 2784, 2788, 2797, 2800, 2803, 2807, _
                            2816, 2819, 2822, 2826, 2835, 2838, 2841, 2845, 2854, 2857, 2860, 2864, 2873, 2876, 2879, 2883, _
                            2887, 2889, 2891, _
                            2898, 2901, 2904, 2908, 2917, 2920, 2923, 2927, 2936, 2939, 2942, 2946, 2955, 2958, 2961, 2965, _
                            2974, 2977, 2980, 2984, 2993, 2996, 2999, 3003, 3012, 3015, 3018, 3022, 3031, 3034, 3037, 3041, _
                            3050, 3053, 3056, 3060, 3069, 3072, 3075, 3079, 3088, 3091, 3094, 3098, 3107, 3110, 3113, 3117, _
                            3126, 3129, 3132, 3136, 3145, 3148, 3151, 3155, 3164, 3167, 3170, 3174, 3183, 3186, 3189, 3193, _
                            3202, 3205, 3208, 3212, 3221, 3224, 3227, 3231, 3240, 3243, 3246, 3250, 3259, 3262, 3265, 3269, _
                            3278, 3281, 3284, 3288, 3297, 3300, 3303, 3307, 3316, 3319, 3322, 3326, 3335, 3338, 3341, 3345, _
                            3354, 3357, 3360, 3364, 3373, 3376, 3379, 3383, 3392, 3395, 3398, 3402, 3411, 3414, 3417, 3421, _
                            3430, 3433, 3436, 3440, 3449, 3452, 3455, 3459, 3468, 3471, 3474, 3478, 3487, 3490, 3493, 3497, _
                            3501, 3503, 3505, _
                            3512, 3515, 3518, 3522, 3531, 3534, 3537, 3541, 3550, 3553, 3556, 3560, 3569, 3572, 3575, 3579, _
                            3588, 3591, 3594, 3598, 3607, 3610, 3613, 3617, 3626, 3629, 3632, 3636, 3645, 3648, 3651, 3655, _
                            3664, 3667, 3670, 3674, 3683, 3686, 3689, 3693, 3702, 3705, 3708, 3712, 3721, 3724, 3727, 3731, _
                            3740, 3743, 3746, 3750, 3759, 3762, 3765, 3769, 3778, 3781, 3784, 3788, 3797, 3800, 3803, 3807 'Generator_Config.Generator_Config_Eable;
                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "不使能"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "使能"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "UnEnable"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Enable"
                                End If
                            End If
                        Case 17
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & EngineType_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & EngineType_E(IndataConfig(i))
                            End If
                        Case 24
                            If (InitValue(1) = 0) Then
                                Select Case Val(IndataConfig(i)) 'enGovCtrMode = 转速、机油、转速+机油
                                    Case 0
                                        temp = GetName(i) & "=" & "转速"
                                    Case 1
                                        temp = GetName(i) & "=" & "机油压力"
                                    Case 2
                                        temp = GetName(i) & "=" & "转速+机油压力"
                                End Select
                            Else
                                Select Case Val(IndataConfig(i))
                                    Case 0
                                        temp = GetName(i) & "=" & "Speed"
                                    Case 1
                                        temp = GetName(i) & "=" & "Oil Pressure"
                                    Case 2
                                        temp = GetName(i) & "=" & "Speed + Oil Pressure"
                                End Select
                            End If
                        Case 27
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & OPS_C(IndataConfig(i) - 1)
                            Else
                                temp = GetName(i) & "=" & OPS_E(IndataConfig(i) - 1)
                            End If
                        Case 55
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & WTS_C(IndataConfig(i) - 1)
                            Else
                                temp = GetName(i) & "=" & WTS_E(IndataConfig(i) - 1)
                            End If
                        Case 46
                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "GOV调速"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "继电器调速"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "GOV Output"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Relay Output"
                                End If
                            End If
                        Case 94
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Language_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Language_E(IndataConfig(i))
                            End If
                        Case 96
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & ShangDianModule_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & ShangDianModule_E(IndataConfig(i))
                            End If
                        Case 97
                            temp = GetName(i) & "=" & Remote_Can_Com_C(IndataConfig(i))
                        Case 98
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Com_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Com_C(IndataConfig(i))
                            End If
                        Case 108
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Can_Com_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Can_Com_C(IndataConfig(i))
                            End If
                        Case 133, 168, 203, 238
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & SensorType1_4_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & SensorType1_4_E(IndataConfig(i))
                            End If
                        ' As in the EVRILIN loop, these are offset 0 of blocks five to eight. The
                        ' two extra blocks at 413 and 448 have no sensor-type case, so their
                        ' offset 0 keeps the numeric text.
                        Case 273, 308, 343, 378
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & SensorType5_8_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & SensorType5_8_E(IndataConfig(i))
                            End If
                        Case 689, 724, 759, 794, 829, 864, 899, 934, 969, 1004, 1039, 1074, 1109, 1144, 1179, 1214, _
                            1569, 1604, 1639, 1674, 1709, 1744, 1779, 1814, 1849, 1884, 1919, 1954, 1989, 2024, 2059, 2094, _
                            2583, 2602, 2621, 2640, 2659, 2678, 2697, 2716, 2735, 2754, 2773, 2792, 2811, 2830, 2849, 2868, _
                            2893, 2912, 2931, 2950, 2969, 2988, 3007, 3026, 3045, 3064, 3083, 3102, 3121, 3140, 3159, 3178, _
                            3197, 3216, 3235, 3254, 3273, 3292, 3311, 3330, 3349, 3368, 3387, 3406, 3425, 3444, 3463, 3482, _
                            3507, 3526, 3545, 3564, 3583, 3602, 3621, 3640, 3659, 3678, 3697, 3716, 3735, 3754, 3773, 3792
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & AIN16SensorType_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & AIN16SensorType_E(IndataConfig(i))
                            End If
                        ' As in the EVRILIN loop, the list depends on register i + 1, read raw
                        ' from IndataConfig.
                        Case 134, 169, 204, 239
                            If (InitValue(1) = 0) Then
                                Select Case IndataConfig(i + 1) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_C(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_C(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & Percentage_C(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_C(0)
                                End Select
                            Else
                                Select Case IndataConfig(i + 1) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_E(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_E(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & Percentage_E(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Pressure_E(0)
                                End Select
                            End If
                        Case 274, 309, 344, 379
                            If (InitValue(1) = 0) Then
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_C(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Percentage_C(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_C(0)
                                End Select
                            Else
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_E(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Percentage_E(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Pressure_E(0)
                                End Select
                            End If
                        Case 690, 725, 760, 795, 830, 865, 900, 935, 970, 1005, 1040, 1075, 1110, 1145, 1180, 1215, _
                            1570, 1605, 1640, 1675, 1710, 1745, 1780, 1815, 1850, 1885, 1920, 1955, 1990, 2025, 2060, 2095, _
                            2584, 2603, 2622, 2641, 2660, 2679, 2698, 2717, 2736, 2755, 2774, 2793, 2812, 2831, 2850, 2869, _
                            2894, 2913, 2932, 2951, 2970, 2989, 3008, 3027, 3046, 3065, 3084, 3103, 3122, 3141, 3160, 3179, _
                            3198, 3217, 3236, 3255, 3274, 3293, 3312, 3331, 3350, 3369, 3388, 3407, 3426, 3445, 3464, 3483, _
                            3508, 3527, 3546, 3565, 3584, 3603, 3622, 3641, 3660, 3679, 3698, 3717, 3736, 3755, 3774, 3793
                            If (InitValue(1) = 0) Then
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_C(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_C(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & K_type_C(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_C(0)
                                End Select
                            Else
                                Select Case IndataConfig(i) - 1
                                    Case 0
                                        temp = GetName(i) & "=" & Pressure_E(IndataConfig(i))
                                    Case 1
                                        temp = GetName(i) & "=" & Temperature_E(IndataConfig(i))
                                    Case 2
                                        temp = GetName(i) & "=" & K_type_E(IndataConfig(i))
                                    Case Else
                                        temp = GetName(i) & "=" & Temperature_E(0)
                                End Select
                            End If
                        Case 137, 172, 207, 242, 277, 312, 347, 382, 693, 728, 763, 798, _
                                833, 868, 903, 938, 973, 1008, 1043, 1078, 1113, 1148, _
                                1183, 1218, 1573, 1608, 1643, 1678, 1713, 1748, 1783, 1818, _
                                1853, 1888, 1923, 1958, 1993, 2028, 2063, 2098, 2587, _
                                2606, 2625, 2644, 2663, 2682, 2701, 2720, 2739, 2758, 2777, _
                                2796, 2815, 2834, 2853, 2872, 2897, 2916, 2935, 2954, 2973, _
                                2992, 3011, 3030, 3049, 3068, 3087, 3106, 3125, 3144, 3163, _
                                3182, 3201, 3220, 3239, 3258, 3277, 3296, 3315, 3334, 3353, _
                                3372, 3391, 3410, 3429, 3448, 3467, 3486, 3511, 3530, _
                                3549, 3568, 3587, 3606, 3625, 3644, 3663, 3682, 3701, 3720, 3739, _
                                3758, 3777, 3796
                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "无动作"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "警告"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "None"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Warn"
                                End If
                            End If
                        Case 483, 489, 495, 501, 507, 513, 519, 525, 531, 537, 543, 549, 555, 561, 567, 573, 579, 585, _
                            1249, 1255, 1261, 1267, 1273, 1279, 1285, 1291, 1297, 1303, 1309, 1315, 1321, 1327, 1333, 1339, _
                            2129, 2135, 2141, 2147, 2153, 2159, 2165, 2171, 2177, 2183, 2189, 2195, 2201, 2207, 2213, 2219
                            ' In this loop the model name is EVRILINA or EVRILINS, so one of the
                            ' first two tests picks the Input list.
                            If (InitValue(0) = "EVRILINA") Then
                                If (InitValue(1) = 0) Then
                                    temp = GetName(i) & "=" & Input_EVRILINA_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Input_EVRILINA_E(IndataConfig(i))
                                End If
                            ElseIf (InitValue(0) = "EVRILINS") Then
                                If (InitValue(1) = 0) Then
                                    temp = GetName(i) & "=" & Input_EVRILINS_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Input_EVRILINS_E(IndataConfig(i))
                                End If
                            Else
                                If (InitValue(1) = 0) Then
                                    temp = GetName(i) & "=" & Input_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Input_E(IndataConfig(i))
                                End If
                            End If
                        Case 484, 490, 496, 502, 508, 514, 520, 526, 532, 538, 544, 550, 556, 562, 568, 574, 580, 586, _
                            1250, 1256, 1262, 1268, 1274, 1280, 1286, 1292, 1298, 1304, 1310, 1316, 1322, 1328, 1334, 1340, _
                            2130, 2136, 2142, 2148, 2154, 2160, 2166, 2172, 2178, 2184, 2190, 2196, 2202, 2208, 2214, 2220
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & InputAv_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & InputAv_E(IndataConfig(i))
                            End If
                        Case 485, 491, 497, 503, 509, 515, 521, 527, 533, 539, 545, 551, 557, 563, 569, 575, 581, 587, _
                            1251, 1257, 1263, 1269, 1275, 1281, 1287, 1293, 1299, 1305, 1311, 1317, 1323, 1329, 1335, 1341, _
                            2131, 2137, 2143, 2149, 2155, 2161, 2167, 2173, 2179, 2185, 2191, 2197, 2203, 2209, 2215, 2221
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & InputRanage_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & InputRanage_E(IndataConfig(i))
                            End If
                        Case 486, 492, 498, 504, 510, 516, 522, 528, 534, 540, 546, 552, 558, 564, 570, 576, 582, 588, _
                            1252, 1258, 1264, 1270, 1276, 1282, 1288, 1294, 1300, 1306, 1312, 1318, 1324, 1330, 1336, 1342, _
                            2132, 2138, 2144, 2150, 2156, 2162, 2168, 2174, 2180, 2186, 2192, 2198, 2204, 2210, 2216, 2222
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Action_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Action_E(IndataConfig(i))
                            End If
                        Case 488, 494, 500, 506, 512, 518, 524, 530, 536, 542, 548, 554, 560, 566, 572, 578, 584, _
                            590, 597, 604, 611, 618, 625, 632, 639, 646, 653, 660, 667, 674, 681, 688, _
                            1254, 1260, 1266, 1272, 1278, 1284, 1290, 1296, 1302, 1308, 1314, 1320, 1326, 1332, 1338, _
                            1344, 1351, 1358, 1365, 1372, 1379, 1386, 1393, 1400, 1407, 1414, 1421, 1428, 1435, 1442, 1449, 1456, _
                            2134, 2140, 2146, 2152, 2158, 2164, 2170, 2176, 2182, 2188, 2194, 2200, 2206, 2212, 2218, _
                            2224, 2231, 2238, 2245, 2252, 2259, 2266, 2273, 2280, 2287, 2294, 2301, 2308, 2315, 2322, 2329, 2336
                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "不检测"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "检测"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "UnEnable"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Enable"
                                End If
                            End If
                        Case 591, 598, 605, 612, 619, 626, 633, 640, 647, 654, 661, 668, 675, 682, _
                            1345, 1352, 1359, 1366, 1373, 1380, 1387, 1394, 1401, 1408, 1415, 1422, 1429, 1436, 1443, 1450, _
                            1457, 1464, 1471, 1478, 1485, 1492, 1499, 1506, 1513, 1520, 1527, 1534, 1541, 1548, 1555, 1562, _
                            2225, 2232, 2239, 2246, 2253, 2260, 2267, 2274, 2281, 2288, 2295, 2302, 2309, 2316, 2323, 2330, _
                            2337, 2344, 2351, 2358, 2365, 2372, 2379, 2386, 2393, 2400, 2407, 2414, 2421, 2428, 2435, 2442
                            ' Both models of this loop reach the EVRILINA output list here.
                            If (InitValue(1) = 0) Then
                                If (InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS") Then
                                    temp = GetName(i) & "=" & Output_EVRILINA_C(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Output_C(IndataConfig(i))
                                End If
                            Else
                                If (InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS") Then
                                    temp = GetName(i) & "=" & Output_EVRILINA_E(IndataConfig(i))
                                Else
                                    temp = GetName(i) & "=" & Output_E(IndataConfig(i))
                                End If
                            End If
                        Case 592, 599, 606, 613, 620, 627, 634, 641, 648, 655, 662, 669, 676, 683, _
                            1346, 1353, 1360, 1367, 1374, 1381, 1388, 1395, 1402, 1409, 1416, 1423, 1430, 1437, 1444, 1451, _
                            1458, 1465, 1472, 1479, 1486, 1493, 1500, 1507, 1514, 1521, 1528, 1535, 1542, 1549, 1556, 1563, _
                            2226, 2233, 2240, 2247, 2254, 2261, 2268, 2275, 2282, 2289, 2296, 2303, 2310, 2317, 2324, 2331, _
                            2338, 2345, 2352, 2359, 2366, 2373, 2380, 2387, 2394, 2401, 2408, 2415, 2422, 2429, 2436, 2443
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & OutputAv_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & OutputAv_E(IndataConfig(i))
                            End If
                        Case 593, 600, 607, 614, 621, 628, 635, 642, 649, 656, 663, 670, 677, 684, _
                            1347, 1354, 1361, 1368, 1375, 1382, 1389, 1396, 1403, 1410, 1417, 1424, 1431, 1438, 1445, 1452, _
                            1459, 1466, 1473, 1480, 1487, 1494, 1501, 1508, 1515, 1522, 1529, 1536, 1543, 1550, 1557, 1564, _
                            2227, 2234, 2241, 2248, 2255, 2262, 2269, 2276, 2283, 2290, 2297, 2304, 2311, 2318, 2325, 2332, _
                            2339, 2346, 2353, 2360, 2367, 2374, 2381, 2388, 2395, 2402, 2409, 2416, 2423, 2430, 2437, 2444
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & Key_Output_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & Key_Output_E(IndataConfig(i))
                            End If
                        Case 594, 601, 608, 615, 622, 629, 636, 643, 650, 657, 664, 671, 678, 685, _
                            1348, 1355, 1362, 1369, 1376, 1383, 1390, 1397, 1404, 1411, 1418, 1425, 1432, 1439, 1446, 1453, _
                            1460, 1467, 1474, 1481, 1488, 1495, 1502, 1509, 1516, 1523, 1530, 1537, 1544, 1551, 1558, 1565, _
                            2228, 2235, 2242, 2249, 2256, 2263, 2270, 2277, 2284, 2291, 2298, 2305, 2312, 2319, 2326, 2333, _
                            2340, 2347, 2354, 2361, 2368, 2375, 2382, 2389, 2396, 2403, 2410, 2417, 2424, 2431, 2438, 2445
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & EngState_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & EngState_E(IndataConfig(i))
                            End If
                        Case 1463, 1470, 1477, 1484, 1491, 1498, 1505, 1512, 1519, 1526, 1533, 1540, 1547, 1554, 1561, 1568, _
                            2343, 2350, 2357, 2364, 2371, 2378, 2385, 2392, 2399, 2406, 2413, 2420, 2427, 2434, 2441, 2448
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & LED_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & LED_E(IndataConfig(i))
                            End If
                        Case 38, 49, 50, 487, 493, 499, 505, 511, 517, 523, 529, 535, 541, 547, 553, 559, 565, 571, 577, 583, _
                            589, 595, 602, 609, 616, 623, 630, 637, 644, 651, 658, 665, 672, 679, 686, _
                            1253, 1259, 1265, 1271, 1277, 1283, 1289, 1295, 1301, 1307, 1313, 1319, 1325, 1331, 1337, 1343, _
                            1349, 1356, 1363, 1370, 1377, 1384, 1391, 1398, 1405, 1412, 1419, 1426, 1433, 1440, 1447, 1454, _
                            1461, 1468, 1475, 1482, 1489, 1496, 1503, 1510, 1517, 1524, 1531, 1538, 1545, 1552, 1559, 1566, _
                            2133, 2139, 2145, 2151, 2157, 2163, 2169, 2175, 2181, 2187, 2193, 2199, 2205, 2211, 2217, 2223, _
                            2229, 2236, 2243, 2250, 2257, 2264, 2271, 2278, 2285, 2292, 2299, 2306, 2313, 2320, 2327, 2334, _
                            2341, 2348, 2355, 2362, 2369, 2376, 2383, 2390, 2397, 2404, 2411, 2418, 2425, 2432, 2439, 2446
                            temp = GetName(i) & "=" & Format(IndataConfig(i) / 10, "0.0")
                        Case Else

                    End Select
                    ' The mapping gives each kept address its own slot, so every slot is written
                    ' at most once per click.
                    Tempdata(j) = temp
nextaddr1:
                    ' After the jumps at 2449 and 5605 the increment lands on 2583 and 5610. The
                    ' loop ends once i passes 5715.
                    i = i + 1
                End While
            Else
                ' This branch prints only 2449 to 2582 and 5605 to 5609, which are exactly the
                ' ranges both EVRILIN branches skip. j starts at 0 from its declaration and counts
                ' printed entries, and each entry is stored at j - 1. So 2449 goes to slot 0, 2582
                ' to 133, 5605 to 134 and 5609 to 138.
                i = 2449
                ' Starting at 2449 and stopping at 5609 covers the two printed ranges and the one
                ' jump across 2583 to 5604.
                While i <= 5609
                    If (IndataConfig(i) > 32768) Then
                        temp = GetName(i) & "=" & CInt(Cint16(IndataConfig(i)))
                    Else
                        temp = GetName(i) & "=" & IndataConfig(i)
                    End If
                    ' The text is rebuilt here from the raw value with spaces around "=",
                    ' replacing the text set just above. The case labels below still write "="
                    ' without spaces.
                    If (i < 2583) Then
                        ' j is raised after the text is set. The first address, 2449, leaves j at
                        ' 1 and is stored in slot 0.
                        temp = GetName(i) & " = " & IndataConfig(i)
                        j = j + 1
                    ElseIf (i < 5605) Then
                        ' Only 2583 enters here. Setting i to 5604 lets the increment land on
                        ' 5605, so 2583 to 5604 are not stored.
                        i = 5604
                        GoTo nextaddr2
                    ElseIf (i < 5610) Then
                        ' 5605 reads Config_string_define entry 168, and 5609 reads entry 172.
                        temp = GetName(i) & " = " & Config_string_define(i - 5437)
                        ' 5609, the last address, leaves j at 139 and is stored in slot 138, so
                        ' this listing has 139 register lines.
                        j = j + 1
                    End If

                    ' All case addresses lie between 2449 and 2491. 5605 to 5609 match no case, so
                    ' they always keep the Config_string_define text.
                    Select Case i
                        ' RPU560 input records are 4 registers long. Offset 0 indexes
                        ' RPU560_Input, 1 InputAv, 2 is shown in tenths and 3 is a detect flag.
                        ' There are five records, from 2449 to 2468.
                        Case 2449, 2453, 2457, 2461, 2465
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & RPU560_Input_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & RPU560_Input_E(IndataConfig(i))
                            End If
                        ' Offset 1 of each 4-register record uses the same InputAv lists as the
                        ' 6-register input records of the other layouts.
                        Case 2450, 2454, 2458, 2462, 2466
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & InputAv_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & InputAv_E(IndataConfig(i))
                            End If
                        ' 2481 is shown in tenths like offset 2 of the input records: a stored 50
                        ' prints "5.0".
                        Case 2451, 2455, 2459, 2463, 2467, 2481
                            temp = GetName(i) & "=" & Format(IndataConfig(i) / 10, "0.0")
                        ' 2490 and 2491 use the same two-state labels as offset 3 of the input
                        ' records. Any other value keeps the spaced numeric text.
                        Case 2452, 2456, 2460, 2464, 2468, 2490, 2491
                            If (InitValue(1) = 0) Then
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "不检测"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "检测"
                                End If
                            Else
                                If (IndataConfig(i) = 0) Then
                                    temp = GetName(i) & "=" & "UnEnable"
                                ElseIf (IndataConfig(i) = 1) Then
                                    temp = GetName(i) & "=" & "Enable"
                                End If
                            End If
                        ' 2469 and 2470 form one output entry. 2471 to 2480, 2482 to 2488 and 2492
                        ' to 2582 have no case and keep the spaced numeric text.
                        Case 2469
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & RPU560_Output_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & RPU560_Output_E(IndataConfig(i))
                            End If
                        Case 2470
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & OutputAv_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & OutputAv_E(IndataConfig(i))
                            End If
                        ' The raw value of 2489 is used directly as the index into the RPU560 mode
                        ' list.
                        Case 2489
                            If (InitValue(1) = 0) Then
                                temp = GetName(i) & "=" & RPU560_Mode_C(IndataConfig(i))
                            Else
                                temp = GetName(i) & "=" & RPU560_Mode_E(IndataConfig(i))
                            End If
                        Case Else

                    End Select
                    ' Because j was already incremented above, j - 1 is this entry's slot.
                    Tempdata(j - 1) = temp
nextaddr2:
                    ' After the jump at 2583 this lands on 5605, and after 5609 the loop ends.
                    i = i + 1
                End While

            End If
            ' Print adds no line break, so every line except slot 4904, the upper bound, gets
            ' vbNewLine appended. If that last slot is empty, the file still ends with a line
            ' break.
            For i = 0 To Tempdata.GetUpperBound(0)
                ' Lines are written in slot order, which is the address order with the gaps closed
                ' up. Slots left Nothing are skipped: 4857 to 4904 in the EVRILIN loop, and
                ' everything after 138 in the last branch.
                If Tempdata(i) Is Nothing Then Continue For
                ' Only the EVRILINA and EVRILINS loop writes slot 4904, so only that model's file
                ' ends without a final line break.
                If i = Tempdata.GetUpperBound(0) Then
                    Print(FileNum, Tempdata(i))
                Else
                    Print(FileNum, Tempdata(i) & vbNewLine)
                End If
            Next

            ' FileClose flushes the listing and frees FileNum before the dialogs open. If this
            ' line is not reached, the Catch closes the file instead.
            FileClose(FileNum)
        Catch ex As Exception
            ' Any failure while building the file closes it, shows the print error and returns
            ' before any dialog opens.
            FileClose(FileNum)
            MsgBox(Info(info_Text.打印发生错误))
            Exit Sub
        End Try
        Try
            ' Creates the fonts and pens to be used in printing.
            printFont = New Font("Arial", 10)
            ' A PrintDocument raises PrintPage once for each page while printing or previewing.
            ' The handler added below draws those pages.
            Dim pd As New System.Drawing.Printing.PrintDocument()
            'Create the event handler for the PrintPage event.
            AddHandler pd.PrintPage, AddressOf pd_PrintPage

            ' PageNum is reset to 0 for every run. The Catch below closes streamToPrint only when
            ' PageNum is non-zero.
            PageNum = 0
            ' EVRILINS gets the EVRILIN title, as it gets the EVRILINA register layout above.
            If (InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Or InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS") Then
                ' All four models of the two EVRILIN-style loops share one title. Any other model
                ' name, whose listing holds 2449 to 2582 and 5605 to 5609, gets the RPU560 title.
                If (InitValue(1) = 0) Then
                    pd.DocumentName = "EVRILIN模块配置清单"
                Else
                    pd.DocumentName = "EVRILIN Configuration"
                End If
            Else
                If (InitValue(1) = 0) Then
                    pd.DocumentName = "RPU560模块配置清单"
                Else
                    pd.DocumentName = "RPU560 Configuration"
                End If
            End If

            ' PageSetupDialog类表示 Windows 页面设置对话框，该对话框允许用户指定与页面相关的打印设置
            Dim pdialog As New PageSetupDialog()
            ' Assigning Document makes PageSettings refer to the document's default page settings.
            ' The margin must therefore be set after this line for it to reach pd.
            pdialog.Document = pd

            ' Margins are in hundredths of an inch, so 150 gives a 1.5-inch top margin as the
            ' dialog's starting value.
            pdialog.PageSettings.Margins.Top = 150 '  页眉
            ' Cancelling returns without a preview, and streamToPrint is not closed on this path.
            If pdialog.ShowDialog() = DialogResult.OK Then
                ' A new preview dialog is made on each click and is given the same pd that the
                ' page setup edited, so the chosen margins and paper carry over to the preview.
                Dim ppvDialog As New System.Windows.Forms.PrintPreviewDialog

                ppvDialog.Document = pd

                ' The preview is modal. Its pages are rendered through pd_PrintPage, and printing
                ' from the preview toolbar raises PrintPage again for the printer.
                ppvDialog.ShowDialog()
            Else
                Exit Sub
            End If
            ' This method never opens streamToPrint. If it is Nothing here, the exception goes to
            ' the Catch below and shows the print error.
            streamToPrint.Close()
        Catch exp As System.Exception '  变为0时，没有再次close，防止程序崩溃
            ' PageNum was reset to 0 earlier in this method, so it can be non-zero here only if it
            ' changed after that reset.
            If PageNum <> 0 Then
                streamToPrint.Close()
            End If


            ' This message is shown for any exception from the page setup, preview or Close steps.
            MsgBox(Info(info_Text.打印发生错误))
        End Try

    End Sub

End Class
