<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PLC_Function
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.UC_PLC_Function4 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function3 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function2 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function1 = New EVRILIN.UC_PLC_Function()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.UC_PLC_Function8 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function7 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function6 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function5 = New EVRILIN.UC_PLC_Function()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.UC_PLC_Function12 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function11 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function10 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function9 = New EVRILIN.UC_PLC_Function()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.UC_PLC_Function16 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function15 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function14 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function13 = New EVRILIN.UC_PLC_Function()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.UC_PLC_Function20 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function19 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function18 = New EVRILIN.UC_PLC_Function()
        Me.UC_PLC_Function17 = New EVRILIN.UC_PLC_Function()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.ItemSize = New System.Drawing.Size(114, 22)
        Me.TabControl1.Location = New System.Drawing.Point(0, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(775, 586)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.UC_PLC_Function4)
        Me.TabPage1.Controls.Add(Me.UC_PLC_Function3)
        Me.TabPage1.Controls.Add(Me.UC_PLC_Function2)
        Me.TabPage1.Controls.Add(Me.UC_PLC_Function1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(767, 556)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "PLC Functions 1-4"
        '
        'UC_PLC_Function4
        '
        Me.UC_PLC_Function4.FunName = "4"
        Me.UC_PLC_Function4.Location = New System.Drawing.Point(8, 415)
        Me.UC_PLC_Function4.Name = "UC_PLC_Function4"
        Me.UC_PLC_Function4.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function4.TabIndex = 0
        '
        'UC_PLC_Function3
        '
        Me.UC_PLC_Function3.FunName = "3"
        Me.UC_PLC_Function3.Location = New System.Drawing.Point(8, 278)
        Me.UC_PLC_Function3.Name = "UC_PLC_Function3"
        Me.UC_PLC_Function3.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function3.TabIndex = 0
        '
        'UC_PLC_Function2
        '
        Me.UC_PLC_Function2.FunName = "2"
        Me.UC_PLC_Function2.Location = New System.Drawing.Point(8, 141)
        Me.UC_PLC_Function2.Name = "UC_PLC_Function2"
        Me.UC_PLC_Function2.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function2.TabIndex = 0
        '
        'UC_PLC_Function1
        '
        Me.UC_PLC_Function1.FunName = "1"
        Me.UC_PLC_Function1.Location = New System.Drawing.Point(8, 4)
        Me.UC_PLC_Function1.Name = "UC_PLC_Function1"
        Me.UC_PLC_Function1.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.UC_PLC_Function8)
        Me.TabPage2.Controls.Add(Me.UC_PLC_Function7)
        Me.TabPage2.Controls.Add(Me.UC_PLC_Function6)
        Me.TabPage2.Controls.Add(Me.UC_PLC_Function5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(767, 556)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "PLC Functions 5-8"
        '
        'UC_PLC_Function8
        '
        Me.UC_PLC_Function8.FunName = "8"
        Me.UC_PLC_Function8.Location = New System.Drawing.Point(8, 415)
        Me.UC_PLC_Function8.Name = "UC_PLC_Function8"
        Me.UC_PLC_Function8.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function8.TabIndex = 0
        '
        'UC_PLC_Function7
        '
        Me.UC_PLC_Function7.FunName = "7"
        Me.UC_PLC_Function7.Location = New System.Drawing.Point(8, 278)
        Me.UC_PLC_Function7.Name = "UC_PLC_Function7"
        Me.UC_PLC_Function7.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function7.TabIndex = 0
        '
        'UC_PLC_Function6
        '
        Me.UC_PLC_Function6.FunName = "6"
        Me.UC_PLC_Function6.Location = New System.Drawing.Point(8, 141)
        Me.UC_PLC_Function6.Name = "UC_PLC_Function6"
        Me.UC_PLC_Function6.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function6.TabIndex = 0
        '
        'UC_PLC_Function5
        '
        Me.UC_PLC_Function5.FunName = "5"
        Me.UC_PLC_Function5.Location = New System.Drawing.Point(8, 4)
        Me.UC_PLC_Function5.Name = "UC_PLC_Function5"
        Me.UC_PLC_Function5.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function5.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.UC_PLC_Function12)
        Me.TabPage3.Controls.Add(Me.UC_PLC_Function11)
        Me.TabPage3.Controls.Add(Me.UC_PLC_Function10)
        Me.TabPage3.Controls.Add(Me.UC_PLC_Function9)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(767, 556)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "PLC Functions 9-12"
        '
        'UC_PLC_Function12
        '
        Me.UC_PLC_Function12.FunName = "12"
        Me.UC_PLC_Function12.Location = New System.Drawing.Point(8, 415)
        Me.UC_PLC_Function12.Name = "UC_PLC_Function12"
        Me.UC_PLC_Function12.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function12.TabIndex = 3
        '
        'UC_PLC_Function11
        '
        Me.UC_PLC_Function11.FunName = "11"
        Me.UC_PLC_Function11.Location = New System.Drawing.Point(8, 278)
        Me.UC_PLC_Function11.Name = "UC_PLC_Function11"
        Me.UC_PLC_Function11.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function11.TabIndex = 4
        '
        'UC_PLC_Function10
        '
        Me.UC_PLC_Function10.FunName = "10"
        Me.UC_PLC_Function10.Location = New System.Drawing.Point(8, 141)
        Me.UC_PLC_Function10.Name = "UC_PLC_Function10"
        Me.UC_PLC_Function10.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function10.TabIndex = 1
        '
        'UC_PLC_Function9
        '
        Me.UC_PLC_Function9.FunName = "9"
        Me.UC_PLC_Function9.Location = New System.Drawing.Point(8, 4)
        Me.UC_PLC_Function9.Name = "UC_PLC_Function9"
        Me.UC_PLC_Function9.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function9.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.UC_PLC_Function16)
        Me.TabPage4.Controls.Add(Me.UC_PLC_Function15)
        Me.TabPage4.Controls.Add(Me.UC_PLC_Function14)
        Me.TabPage4.Controls.Add(Me.UC_PLC_Function13)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(767, 556)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "PLC Functions 13-16"
        '
        'UC_PLC_Function16
        '
        Me.UC_PLC_Function16.FunName = "16"
        Me.UC_PLC_Function16.Location = New System.Drawing.Point(8, 415)
        Me.UC_PLC_Function16.Name = "UC_PLC_Function16"
        Me.UC_PLC_Function16.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function16.TabIndex = 7
        '
        'UC_PLC_Function15
        '
        Me.UC_PLC_Function15.FunName = "15"
        Me.UC_PLC_Function15.Location = New System.Drawing.Point(8, 278)
        Me.UC_PLC_Function15.Name = "UC_PLC_Function15"
        Me.UC_PLC_Function15.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function15.TabIndex = 8
        '
        'UC_PLC_Function14
        '
        Me.UC_PLC_Function14.FunName = "14"
        Me.UC_PLC_Function14.Location = New System.Drawing.Point(8, 141)
        Me.UC_PLC_Function14.Name = "UC_PLC_Function14"
        Me.UC_PLC_Function14.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function14.TabIndex = 5
        '
        'UC_PLC_Function13
        '
        Me.UC_PLC_Function13.FunName = "13"
        Me.UC_PLC_Function13.Location = New System.Drawing.Point(8, 4)
        Me.UC_PLC_Function13.Name = "UC_PLC_Function13"
        Me.UC_PLC_Function13.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function13.TabIndex = 6
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.UC_PLC_Function20)
        Me.TabPage5.Controls.Add(Me.UC_PLC_Function19)
        Me.TabPage5.Controls.Add(Me.UC_PLC_Function18)
        Me.TabPage5.Controls.Add(Me.UC_PLC_Function17)
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(767, 556)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "PLC Functions 17-20"
        '
        'UC_PLC_Function20
        '
        Me.UC_PLC_Function20.FunName = "20"
        Me.UC_PLC_Function20.Location = New System.Drawing.Point(8, 415)
        Me.UC_PLC_Function20.Name = "UC_PLC_Function20"
        Me.UC_PLC_Function20.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function20.TabIndex = 11
        '
        'UC_PLC_Function19
        '
        Me.UC_PLC_Function19.FunName = "19"
        Me.UC_PLC_Function19.Location = New System.Drawing.Point(8, 278)
        Me.UC_PLC_Function19.Name = "UC_PLC_Function19"
        Me.UC_PLC_Function19.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function19.TabIndex = 12
        '
        'UC_PLC_Function18
        '
        Me.UC_PLC_Function18.FunName = "18"
        Me.UC_PLC_Function18.Location = New System.Drawing.Point(8, 141)
        Me.UC_PLC_Function18.Name = "UC_PLC_Function18"
        Me.UC_PLC_Function18.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function18.TabIndex = 9
        '
        'UC_PLC_Function17
        '
        Me.UC_PLC_Function17.FunName = "17"
        Me.UC_PLC_Function17.Location = New System.Drawing.Point(8, 4)
        Me.UC_PLC_Function17.Name = "UC_PLC_Function17"
        Me.UC_PLC_Function17.Size = New System.Drawing.Size(750, 137)
        Me.UC_PLC_Function17.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(280, 595)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 33)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(407, 595)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 33)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Frm_PLC_Function
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(774, 632)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_PLC_Function"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Function"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents UC_PLC_Function1 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function4 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function3 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function2 As UC_PLC_Function
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents UC_PLC_Function8 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function7 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function6 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function5 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function12 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function11 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function10 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function9 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function16 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function15 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function14 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function13 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function20 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function19 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function18 As UC_PLC_Function
    Friend WithEvents UC_PLC_Function17 As UC_PLC_Function
End Class
