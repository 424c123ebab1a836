' Builds five alarm lists on this form from packed status bits. AlarmsDisplay walks two ranges of
' bits and files the name of each set bit under its category. It then redraws only those list
' boxes whose names changed since the previous call, and shows, counts and flashes the heading of
' each non-empty list. The previous call's names are kept in ActionStr, which AlarmsDisplay both
' reads and replaces, so change detection and flashing depend on it being called repeatedly. Load
' only enables TmrDisplay.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.IO.File
Imports TeeChart
Imports System.ComponentModel

Partial Public Class Frm_EVRILIN_Data
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label

    ''' <summary>
    ''' Names found on the previous call, indexed by category (first index) and position within that
    ''' category (second). Each call compares against it and then replaces it with the new scan.
    ''' </summary>
    Public ActionStr(5, 50) As String

    Private Sub Frm_EVRILIN_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TmrDisplay.Enabled = True
    End Sub

    Sub AlarmsDisplay()
        Dim ActionStr22(5, 50) As String
        Dim ActionNum(5) As Byte
        ' On a communication error every list and heading is hidden and the method returns before
        ' ActionStr is replaced, so the stored names and the list box items stay as they were.
        If (ComData_Err) Or (Com_Err) Then
            ListBox1.Visible = False
            ListBox2.Visible = False
            ListBox3.Visible = False
            ListBox4.Visible = False
            ListBox5.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Label46.Visible = False
            Label47.Visible = False
            Exit Sub
        End If
        Dim ii As UInt16, mm As UInt16
        ' Bit ii is read as bit ii Mod 16 of word ii \ 16; for ii = 35 that is bit 3 of
        ' BitData(2). This range covers words 1 to 43, and the range 768 to 1631 below covers
        ' words 48 to 101.
        For ii = 16 To 703
            If BitDataN(BitData(ii \ 16), ii Mod 16) Then
                ' ActionType(ii) must fall in 0 to 5 because it is the first index of both arrays
                ' and of ActionNum; only categories 0 to 4 are shown.
                ActionStr22(ActionType(ii), ActionNum(ActionType(ii))) = GetActionName(ii)
                ActionNum(ActionType(ii)) += 1
                ' Setting ii past 703 ends this loop once Next adds one. So as soon as any single
                ' category holds 50 names, the rest of this range is skipped for every category,
                ' and no category is filled beyond slot 49.
                If ActionNum(ActionType(ii)) >= 50 Then ii = 704
            End If
        Next ii
        For ii = 768 To 1631
            If BitDataN(BitData(ii \ 16), ii Mod 16) Then
                ActionStr22(ActionType(ii), ActionNum(ActionType(ii))) = GetActionName(ii)
                ActionNum(ActionType(ii)) += 1
                ' Same cap for the second range: 1728 is past 1631, so the loop ends at the next
                ' Next.
                If ActionNum(ActionType(ii)) >= 50 Then ii = 1728
            End If
        Next ii
        ' All 50 name slots are compared with the previous scan. When any of them differs,
        ' the whole list is rebuilt from ActionNum(0) entries.
        For mm = 0 To 49
            If ActionStr(0, mm) <> ActionStr22(0, mm) Then
                ListBox1.Items.Clear()
                For ii = 1 To ActionNum(0)
                    ListBox1.Items.Add(ActionStr22(0, ii - 1))
                Next ii
                Exit For
            End If
        Next mm
        For mm = 0 To 49
            If ActionStr(1, mm) <> ActionStr22(1, mm) Then
                ListBox2.Items.Clear()
                For ii = 1 To ActionNum(1)
                    ListBox2.Items.Add(ActionStr22(1, ii - 1))
                Next ii
                Exit For
            End If
        Next mm
        For mm = 0 To 49
            If ActionStr(2, mm) <> ActionStr22(2, mm) Then
                ListBox3.Items.Clear()
                For ii = 1 To ActionNum(2)
                    ListBox3.Items.Add(ActionStr22(2, ii - 1))
                Next ii
                Exit For
            End If
        Next mm
        For mm = 0 To 49
            If ActionStr(3, mm) <> ActionStr22(3, mm) Then
                ListBox4.Items.Clear()
                For ii = 1 To ActionNum(3)
                    ' Entries equal to either the Chinese or the English category 2 warning name
                    ' are left out of this list, so they are not counted in Label46's number
                    ' either.
                    If (ActionStr22(3, ii - 1) <> "二类警告报警") And (ActionStr22(3, ii - 1) <> "Category 2 Warning") Then
                        ListBox4.Items.Add(ActionStr22(3, ii - 1))
                    End If
                Next ii
                Exit For
            End If
        Next mm
        For mm = 0 To 49
            If ActionStr(4, mm) <> ActionStr22(4, mm) Then
                ListBox5.Items.Clear()
                For ii = 1 To ActionNum(4)
                    ListBox5.Items.Add(ActionStr22(4, ii - 1))
                Next ii
                Exit For
            End If
        Next mm
        ' Array assignment makes ActionStr refer to this call's array; a new ActionStr22 is
        ' allocated on every call, so the next comparison always sees separate data.
        ActionStr = ActionStr22
        ' A list that the rebuild left empty, or that was never filled, hides both itself and its
        ' heading. The number shown in a heading comes from the list box item count, not from
        ' ActionNum.
        If ListBox1.Items.Count = 0 Then
            Label43.Visible = False
            ListBox1.Visible = False
        Else
            ' Heading text depends on InitValue(1): 0 selects Chinese and 1 English. Any other
            ' value leaves the previous text in place.
            If InitValue(1) = 0 Then
                Label43.Text = "停机报警 (" & ListBox1.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label43.Text = "Shutdown (" & ListBox1.Items.Count & ")"
            End If
            Label43.Visible = True
            ' Each call swaps the back and fore colours, so repeated calls make the heading flash
            ' between red on white and white on red while the list has entries.
            If Label43.BackColor = Color.Red Then
                Label43.BackColor = Color.White
                Label43.ForeColor = Color.Red
            Else
                Label43.BackColor = Color.Red
                Label43.ForeColor = Color.White
            End If
            ListBox1.Visible = True
        End If

        If ListBox2.Items.Count = 0 Then
            Label44.Visible = False
            ListBox2.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label44.Text = "跳闸停机(" & ListBox2.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label44.Text = "Trip Stop(" & ListBox2.Items.Count & ")"
            End If

            Label44.Visible = True
            If Label44.BackColor = Color.Purple Then
                Label44.BackColor = Color.White
                Label44.ForeColor = Color.Purple
            Else
                Label44.BackColor = Color.Purple
                Label44.ForeColor = Color.White
            End If
            ListBox2.Visible = True
        End If
        If ListBox3.Items.Count = 0 Then
            Label45.Visible = False
            ListBox3.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label45.Text = "分闸报警(" & ListBox3.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label45.Text = "Closemains(" & ListBox3.Items.Count & ")"
            End If
            Label45.Visible = True
            If Label45.BackColor = Color.Olive Then
                Label45.BackColor = Color.White
                Label45.ForeColor = Color.Olive
            Else
                Label45.BackColor = Color.Olive
                Label45.ForeColor = Color.White
            End If
            ListBox3.Visible = True
        End If
        If ListBox4.Items.Count = 0 Then
            Label46.Visible = False
            ListBox4.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label46.Text = "警告(" & ListBox4.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label46.Text = "Warn(" & ListBox4.Items.Count & ")"
            End If
            Label46.Visible = True
            ' Unlike the other headings, the text stays black here and only the background
            ' alternates between yellow and white.
            If Label46.BackColor = Color.Yellow Then
                Label46.BackColor = Color.White
                Label46.ForeColor = Color.Black
            Else
                Label46.BackColor = Color.Yellow
                Label46.ForeColor = Color.Black
            End If

            ListBox4.Visible = True
        End If
        If ListBox5.Items.Count = 0 Then
            Label47.Visible = False
            ListBox5.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label47.Text = "指示(" & ListBox5.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label47.Text = "Indication(" & ListBox5.Items.Count & ")"
            End If

            Label47.Visible = True
            If Label47.BackColor = Color.LimeGreen Then
                Label47.BackColor = Color.White
                Label47.ForeColor = Color.LimeGreen
            Else
                Label47.BackColor = Color.LimeGreen
                Label47.ForeColor = Color.White
            End If
            ListBox5.Visible = True
        End If
    End Sub

End Class
