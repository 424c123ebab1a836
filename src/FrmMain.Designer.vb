Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 语言LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 简体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINEMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINEMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINAMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINAMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINSMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINSMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents EVRILINMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINEMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINAMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINSMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RPU560MenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents RPU560BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RPU560BMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RPU560BToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 是否加密通讯ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不加密ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 加密ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
