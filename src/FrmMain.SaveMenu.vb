' Saves the current configuration from the Save menu item or toolbar button, reusing the path held
' in ToolStripTextBox4 when one is set and otherwise asking for a .hgm file through a save dialog.
' SaveFile does the writing, and a failed quick save falls back to the dialog.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        ' A path of five characters or fewer counts as unset, so the dialog opens instead.
        If Len(ToolStripTextBox4.Text) > 5 And ToolStripTB4 = False Then
            If SaveFile(ToolStripTextBox4.Text) = False Then
                另存为ToolStripMenuItem_Click(sender, e)
            End If
        Else
            另存为ToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub 另存为ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim SaveF As SaveFileDialog = New SaveFileDialog()
        Dim InFile, TextLine As Integer
        Dim S As String
        InFile = 0
        TextLine = 0
        With SaveF
            SaveF.FileName = ""
            SaveF.Filter = "config.hgm|*.hgm"
            ' Cancelling leaves the stored path unchanged.
            If SaveF.ShowDialog = DialogResult.OK Then
                S = fr.Text
                ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True
                ' Keeping the path here lets a later Save reuse it without the dialog.
                ToolStripTextBox4.Text = .FileName
                ToolStripTextBox4.Visible = True
                If SaveFile(ToolStripTextBox4.Text) Then
                    MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.保存))
                Else
                    MsgBox(Info(info_Text.错误))
                End If
            End If
        End With
    End Sub
End Class
