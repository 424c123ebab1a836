' Handles the main form's collapsible tool panel, starting a new RPU560B configuration, the
' encryption menu choice and the printing of a configuration listing. Panel1 collapses to a
' 22-pixel strip (Panel3 and Splitter2 hidden, Panel2 shown), and Panel1_With keeps the width to
' restore. The two new-configuration handlers store the model name in InitValue(0), rebuild the
' tree and config data and clear the PLC buffers. pd_PrintPage runs once per page, sharing PageNum
' and streamToPrint across calls: it opens the temp file on the first page and closes it after the
' last.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Text
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "变量定义"
    Private LFlag As Boolean = False '记录登录状态
    Private NetErr As Boolean = False
    ''' <summary>
    ''' True while Button2 has pinned the panel collapsed; Button3_MouseEnter and Label1_Click only
    ''' act in this mode.
    ''' </summary>
    Dim tools_bool As Boolean = False
    ''' <summary>
    ''' Last expanded width of Panel1. It is saved before each collapse and on splitter drags, and
    ''' restored on expand; 275 is used until the first save.
    ''' </summary>
    Dim Panel1_With As Integer = 275
    ''' <summary>
    ''' A form instance that is disabled and re-enabled after a new configuration is created.
    ''' </summary>
    Public fr As New Form
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Toggles the pinned-collapsed mode. The width is saved before shrinking so that expanding
    ''' restores the user's width; the arrow text shows the next action.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If tools_bool = False Then
            Panel3.Visible = False
            Splitter2.Visible = False
            Panel1_With = Panel1.Width
            Panel1.Width = 22
            Panel2.Visible = True
            Button2.Text = ">"

        Else
            Button2.Text = "<"
            Panel2.Visible = False
            Panel1.Width = Panel1_With
            Panel3.Visible = True
            Splitter2.Visible = True
        End If
        tools_bool = Not tools_bool
    End Sub
    ''' <summary>
    ''' Shows or hides Panel3 without changing tools_bool. In the expand branch Panel2 also stays
    ''' visible.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Panel3.Visible = True Then
            Panel3.Visible = False
            Splitter2.Visible = False
            Panel1_With = Panel1.Width
            Panel1.Width = 22
            Panel2.Visible = True
        Else
            Panel2.Visible = True
            Panel1.Width = Panel1_With
            Panel3.Visible = True
            Splitter2.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' While pinned collapsed, hovering Button3 expands the panel temporarily. tools_bool stays
    ''' True, so a click on the menu, status bar or toolbar collapses it again.
    ''' </summary>
    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        If tools_bool = True Then
            Panel1.Width = Panel1_With
            Panel2.Visible = True
            Panel3.Visible = True
            Splitter2.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Keeps the saved width in step with the user's drag, so later restores use it.
    ''' </summary>
    Private Sub Splitter2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter2.SplitterMoved
        Panel1_With = Panel1.Width
    End Sub
    ''' <summary>
    ''' Re-collapses only in pinned mode when the panel is currently shown, which is the state left
    ''' by a hover expansion.
    ''' </summary>
    Sub Label1_Click() Handles MenuStrip.Click, Label1.Click, StatusStrip.Click, ToolStrip.Click
        If (tools_bool And Panel3.Visible = True) Then

            Panel3.Visible = False
            Splitter2.Visible = False
            Panel1_With = Panel1.Width
            Panel1.Width = 22
            Panel2.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Only runs after the user confirms with OK. The default config from InitConfig_Init is copied
    ''' into IndataConfig before the string conversion and the tree display calls run.
    ''' </summary>
    Private Sub RPU560BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RPU560BToolStripMenuItem.Click
        Dim choose As MsgBoxResult = MsgBox(Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(info_Text.警告))
        If choose = MsgBoxResult.Ok Then

            Dim modelName As String = ""
            Dim smi As ToolStripMenuItem
            smi = sender
            modelName = "RPU560B"
            ' pd_PrintPage reads this model name to choose its heading and total line count.
            Define.InitValue(0) = modelName
            Me.Text = modelName
            TreeLanguage_RPU560B()
            InitConfig_Init()
            Define.InitConfig.CopyTo(Define.IndataConfig, 0)
            Config_To_String(0)
            Sensor_Tree_display()
            Define.ReadWriteFlag = 1
            fr.Enabled = False
            fr.Enabled = True

            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""

            TreeView1.Nodes(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes(0)

            '==========PLC
            PLC_Logic_Data = New Byte(799, 15) {}
            ' Fresh zeroed PLC buffers: 40 timer bytes, 40 counter bytes and 600 function bytes,
            ' alongside the 800 by 16 logic array; PLC_Count returns to 0.
            PLC_Timer_Data = New Byte(39) {}
            PLC_Counter_Data = New Byte(39) {}
            PLC_Function_Data = New Byte(599) {}
            PLC_Count = 0
            ' The file version becomes the current FileVerNum and the module version is reset to
            ' 0.
            Define.FileVer = Define.FileVerNum
            Define.ModuleVer = 0
        End If
    End Sub
    ''' <summary>
    ''' Same new-configuration sequence as RPU560BToolStripMenuItem_Click, for a second menu item.
    ''' </summary>
    Private Sub RPU560BToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RPU560BToolStripMenuItem1.Click
        Dim choose As MsgBoxResult = MsgBox(Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(info_Text.警告))
        If choose = MsgBoxResult.Ok Then

            Dim modelName As String = ""
            Dim smi As ToolStripMenuItem
            smi = sender
            modelName = "RPU560B"
            Define.InitValue(0) = modelName
            Me.Text = modelName
            TreeLanguage_RPU560B()
            InitConfig_Init()
            Define.InitConfig.CopyTo(Define.IndataConfig, 0)
            Config_To_String(0)
            Sensor_Tree_display()
            Define.ReadWriteFlag = 1
            fr.Enabled = False
            fr.Enabled = True

            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""

            TreeView1.Nodes(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes(0)

            '==========PLC
            PLC_Logic_Data = New Byte(799, 15) {}
            PLC_Timer_Data = New Byte(39) {}
            PLC_Counter_Data = New Byte(39) {}
            PLC_Function_Data = New Byte(599) {}
            PLC_Count = 0
            Define.FileVer = Define.FileVerNum
            Define.ModuleVer = 0
        End If
    End Sub
#Region "程序加密"
    ''' <summary>
    ''' Shared handler for both items; it tells them apart by control Name and keeps their check
    ''' marks mutually exclusive. The empty Case Else ignores any other sender.
    ''' </summary>
    Private Sub 加密ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 不加密ToolStripMenuItem.Click, 加密ToolStripMenuItem.Click
        Dim Name As ToolStripMenuItem = sender

        Select Case Name.Name
            Case "不加密ToolStripMenuItem"
                Define.EncryptedEnable = False
                Me.不加密ToolStripMenuItem.Checked = True
                Me.加密ToolStripMenuItem.Checked = False
            Case "加密ToolStripMenuItem"
                Define.EncryptedEnable = True
                Me.加密ToolStripMenuItem.Checked = True
                Me.不加密ToolStripMenuItem.Checked = False
            Case Else

        End Select
    End Sub
#End Region
#Region "打印"
    ''' <summary>
    ''' PrintPage handler: PageNum and streamToPrint live outside this method, so the reading
    ''' position carries over from page to page.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim PrintPageCount As UInt32 = 0
        Dim i As Integer = 0
        Dim X As Single = ev.MarginBounds.Left
        Dim yPos As Single = ev.MarginBounds.Top
        Dim line As String = Nothing
        Dim yp As Single = 0
        Dim Numline As UInt32
        ' PageNum 0 marks the first page of a job. The temp file is then opened with the system
        ' default encoding.
        If PageNum = 0 Then
            streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigTemp.hgm", System.Text.Encoding.Default)
        End If
        ' Lines per page for two columns. With a 900-unit margin height and a 15-unit font, each
        ' column holds 60 lines, so the page holds 120.
        PrintPageCount = 2 * CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics))
        If InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Then
            ' Total pages is the ceiling of a fixed line count per model, computed as -Int(-n /
            ' d). With 3539 lines and 120 per page, Int(-29.49) = -30, giving 30 pages.
            Numline = -Int(Val(-3539) / PrintPageCount)
        ElseIf InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
            Numline = -Int(Val(-3639) / PrintPageCount)
        Else
            Numline = -Int(Val(-40) / PrintPageCount)
        End If
        PageNum += 1
        ' InitValue(1) = 0 selects Chinese headings, any other value English. The title is drawn
        ' at y 10 and the page counter at y 30, 100 units left of the margin width.
        If InitValue(1) = 0 Then
            If InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Or InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
                ev.Graphics.DrawString("EVRILIN模块配置清单", New Font("Arial", 14), Brushes.Black, X, 10, New StringFormat())
            Else
                ev.Graphics.DrawString("RPU560模块配置清单", New Font("Arial", 14), Brushes.Black, X, 10, New StringFormat())
            End If
            ev.Graphics.DrawString("第" & PageNum & "页  共" & Numline & "页", New Font("Arial", 10), System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
        Else
            If InitValue(0) = "EVRILIN" Or InitValue(0) = "EVRILINE" Or InitValue(0) = "EVRILINA" Or InitValue(0) = "EVRILINS" Then
                ev.Graphics.DrawString("EVRILIN Configuration", New Font("Arial", 14), Brushes.Black, X, 10, New StringFormat())
            Else
                ev.Graphics.DrawString("RPU560 Configuration", New Font("Arial", 14), Brushes.Black, X, 10, New StringFormat())
            End If
            ev.Graphics.DrawString("Page " & PageNum & " of " & Numline, New Font("Arial", 10), System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
        End If

        ' The first half of i fills the left column and the second half the right column, shifted
        ' by half the margin width. With 120 lines, i = 60 lands on row 0 of the right column.
        While i < PrintPageCount
            line = streamToPrint.ReadLine()


            ' Stops filling the page early once the file runs out.
            If line Is Nothing Then
                Exit While
            End If

            If i < PrintPageCount / 2 Then
                yp = yPos + i * printFont.GetHeight(ev.Graphics)

                ev.Graphics.DrawString(line, printFont, Brushes.Black, X, yp, New StringFormat())
            Else

                yp = yPos + (i - PrintPageCount / 2) * printFont.GetHeight(ev.Graphics)

                ev.Graphics.DrawString(line, printFont, Brushes.Black, X + ev.MarginBounds.Width / 2, yp, New StringFormat())
            End If
            i += 1
        End While

        ' Requests another page while unread lines remain. Otherwise it resets PageNum and closes
        ' the reader, so the next print job reopens the file.
        If Not (streamToPrint.EndOfStream) Then

            ev.HasMorePages = True

        Else

            ev.HasMorePages = False
            PageNum = 0
            streamToPrint.Close()

        End If

    End Sub


#End Region

End Class
