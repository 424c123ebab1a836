' Switches the main window's text between simplified Chinese and English from either of two menu
' pairs. Each handler sets the check marks and the language slot in InitValue, rebuilds the tree
' from the value in InitValue(0), then passes a culture name to changeLanguage for this form. When
' LFlag is True, the child form in fr is closed first and, if it was the calibration form,
' reopened with its caption in the new language. Both handlers finish by reapplying the side-panel
' layout chosen by tools_bool.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both Chinese menu items, so the two menus stay in step whichever is clicked; any
    ''' exception is shown in a message box instead of escaping the click.
    ''' </summary>
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click, 简体中文ToolStripMenuItem.Click
        Try

            英文ToolStripMenuItem.Checked = False
            中文ToolStripMenuItem.Checked = True
            EnglishToolStripMenuItem.Checked = False
            简体中文ToolStripMenuItem.Checked = True
            ' Slot 1 of InitValue holds the language choice: 0 here for Chinese, 1 in the English
            ' handler.
            InitValue(1) = 0
            Button3.Image = My.Resources.C_tools
            ' With LFlag False, only the tree and this form's text are relocalized; no child form
            ' is touched.
            If LFlag = False Then

                ' Any value other than the five listed ones falls through to TreeLanguage_RPU560,
                ' so an unmatched or empty value still builds a tree.
                If InitValue(0) = "EVRILIN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "EVRILINE" Then
                    TreeLanguage_9000E()
                ElseIf InitValue(0) = "EVRILINA" Then
                    TreeLanguage_9000A()
                ElseIf InitValue(0) = "EVRILINS" Then
                    TreeLanguage_9000S()
                ElseIf InitValue(0) = "RPU560B" Then
                    TreeLanguage_RPU560B()
                Else
                    TreeLanguage_RPU560()
                End If
                changeLanguage("zh-CN", Me)
            Else
                ' The child form is closed before relocalizing, and its Name is still read
                ' afterward to decide whether to reopen it.
                fr.Close()
                If InitValue(0) = "EVRILIN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "EVRILINE" Then
                    TreeLanguage_9000E()
                ElseIf InitValue(0) = "EVRILINA" Then
                    TreeLanguage_9000A()
                ElseIf InitValue(0) = "EVRILINS" Then
                    TreeLanguage_9000S()
                ElseIf InitValue(0) = "RPU560B" Then
                    TreeLanguage_RPU560B()
                Else
                    TreeLanguage_RPU560()
                End If
                changeLanguage("zh-CN", Me)
                ' Only the calibration form is reopened; any other closed child stays closed. It
                ' is set up as a maximized MDI child without a control box, and Label1 gets the
                ' same caption.
                If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                    fr = Frm_Calibrate_VoltCurrent
                    fr.Text = "数据校准"
                    Me.Label1.Text = "数据校准"
                    Me.Text = InitValue(0)
                    fr.AutoScroll = True
                    fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
                    fr.MdiParent = Me
                    fr.ControlBox = False
                    fr.WindowState = FormWindowState.Maximized ' 最大化 
                    fr.Show()
                End If

                ' After a child form was closed, the first root node is expanded and selected so
                ' the tree has a current selection.
                TreeView1.Nodes(0).Expand()
                TreeView1.SelectedNode = TreeView1.Nodes(0)
            End If

            ' When tools_bool is True, the current width is saved in Panel1_With, Panel1 collapses
            ' to 22 pixels, Panel3 and its splitter are hidden and Panel2 is shown. When it is
            ' False, Panel1 is restored from the saved width. For example, a 200-pixel panel
            ' collapses to 22 and Panel1_With holds 200.
            If tools_bool = True Then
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

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the Chinese handler for both English menu items, using "en-US", the E_tools image
    ''' and English captions; a change to one handler usually needs the same change in the other.
    ''' </summary>
    Private Sub 英文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文ToolStripMenuItem.Click, EnglishToolStripMenuItem.Click
        Try

            英文ToolStripMenuItem.Checked = True
            中文ToolStripMenuItem.Checked = False
            EnglishToolStripMenuItem.Checked = True
            简体中文ToolStripMenuItem.Checked = False
            InitValue(1) = 1
            Button3.Image = My.Resources.E_tools
            If LFlag = False Then

                If InitValue(0) = "EVRILIN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "EVRILINE" Then
                    TreeLanguage_9000E()
                ElseIf InitValue(0) = "EVRILINA" Then
                    TreeLanguage_9000A()
                ElseIf InitValue(0) = "EVRILINS" Then
                    TreeLanguage_9000S()
                ElseIf InitValue(0) = "RPU560B" Then
                    TreeLanguage_RPU560B()
                Else
                    TreeLanguage_RPU560()
                End If
                changeLanguage("en-US", Me)
            Else
                fr.Close()
                If InitValue(0) = "EVRILIN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "EVRILINE" Then
                    TreeLanguage_9000E()
                ElseIf InitValue(0) = "EVRILINA" Then
                    TreeLanguage_9000A()
                ElseIf InitValue(0) = "EVRILINS" Then
                    TreeLanguage_9000S()
                ElseIf InitValue(0) = "RPU560B" Then
                    TreeLanguage_RPU560B()
                Else
                    TreeLanguage_RPU560()
                End If
                changeLanguage("en-US", Me)
                If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                    fr = Frm_Calibrate_VoltCurrent
                    fr.Text = "Data Adjust"
                    Me.Label1.Text = "Data Adjust"
                    Me.Text = InitValue(0)
                    fr.AutoScroll = True
                    fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
                    fr.MdiParent = Me
                    fr.ControlBox = False
                    fr.WindowState = FormWindowState.Maximized ' 最大化 
                    fr.Show()
                End If

                TreeView1.Nodes(0).Expand()
                TreeView1.SelectedNode = TreeView1.Nodes(0)
            End If

            If tools_bool = True Then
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

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
