<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    Private components As System.ComponentModel.IContainer

    ' 未右移时数值框和范围文字的左边位置；CNumRightMove / CRangeRightMove 在此基础上右移
    Private Const NumBaseLeft As Integer = 150
    Private Const RangeBaseLeft As Integer = 150

    ' 布局：第一行 名称 … 范围 … CView；第二行 滑条 数值框 单位
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblName = New System.Windows.Forms.Label
        Me.LblRange = New System.Windows.Forms.Label
        Me.LblView = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.LblUnit = New System.Windows.Forms.Label
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Location = New System.Drawing.Point(3, 6)
        Me.LblName.Name = "LblName"
        Me.LblName.Text = "CName"
        '
        'LblRange
        '
        Me.LblRange.AutoSize = True
        Me.LblRange.Location = New System.Drawing.Point(RangeBaseLeft, 6)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Text = "CRange"
        '
        'LblView
        '
        Me.LblView.AutoSize = True
        Me.LblView.Location = New System.Drawing.Point(240, 6)
        Me.LblView.Name = "LblView"
        Me.LblView.Text = ""
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(3, 24)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(NumBaseLeft - 8 - 3, 25)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(NumBaseLeft, 25)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(65, 21)
        Me.NumericUpDown1.TabIndex = 1
        '
        'LblUnit
        '
        Me.LblUnit.AutoSize = True
        Me.LblUnit.Location = New System.Drawing.Point(NumBaseLeft + 65 + 3, 29)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Text = ""
        '
        'EditConfig_
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.LblName)
        Me.Controls.Add(Me.LblRange)
        Me.Controls.Add(Me.LblView)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.LblUnit)
        Me.Name = "EditConfig_"
        Me.Size = New System.Drawing.Size(330, 52)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents LblView As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblUnit As System.Windows.Forms.Label

End Class
