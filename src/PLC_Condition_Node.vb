''' <summary>
''' PLC 逻辑图中的一个条件节点：LblTop 显示条件名称，LblBottom 显示比较运算和数值。
''' 数据字段由一行 16 字节的逻辑数据填入（见 Mod_PLCReadWrite.RestoreNode）。
''' </summary>
Public Class PLC_Condition_Node
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LblTop As System.Windows.Forms.Label
    Friend WithEvents LblBottom As System.Windows.Forms.Label

    ''' <summary>
    ''' NodeType tells a leaf from an And or Or link; NodeConditionType picks which of the data
    ''' fields below a leaf uses.
    ''' </summary>
    Public NodeType As Enum_NodeType
    Public NodeConditionType As Enum_NodeConditionType

    Public Source As Integer                    '输入源（字节 5-6 减 256）
    Public Buttons As UInt16                    '按键位掩码
    Public Counter As Byte                      '计数器号（从 0 起）
    Public Timer As Byte                        '定时器号（从 0 起）
    Public Instrument As Byte                   '仪表量
    Public InstrumentOperator_ID As Byte        '仪表量比较运算
    ''' <summary>
    ''' Comparison values for InstrumentOperator_ID; the second one matters for the range operator,
    ''' index 5 of Str_Operator_C.
    ''' </summary>
    Public Operator_Value1 As Long
    Public Operator_Value2 As Long
    Public VariableNum As Byte                  '变量号（从 0 起）
    Public VariableOperator_ID As Byte          '变量比较运算
    Public VariableValue1 As Long
    Public VariableValue2 As Long
    ''' <summary>
    ''' 08:30 is stored as 8 * 256 + 30 = 2078.
    ''' </summary>
    Public StartTime As UInt16                  '时 << 8 + 分
    Public EndTime As UInt16
    Public DayOfWeek As Byte                    '星期位掩码
    Public DayOfMonth As UInt32                 '日期位掩码
    Public WeekInMonth As Byte                  '第几周位掩码
    Public Month As UInt16                      '月份位掩码
    ''' <summary>
    ''' 2024 is stored as 24; a Byte limits the years to 2000 through 2255.
    ''' </summary>
    Public Year As Byte                         '年 - 2000

    Public Sub New()
        LblTop = New System.Windows.Forms.Label
        LblBottom = New System.Windows.Forms.Label
        Me.SuspendLayout()
        LblTop.Name = "LblTop"
        ' The two 20-pixel labels fill the 42-pixel control once the FixedSingle border takes one
        ' pixel on each side.
        LblTop.Dock = System.Windows.Forms.DockStyle.Top
        LblTop.Height = 20
        LblTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblBottom.Name = "LblBottom"
        LblBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        LblBottom.Height = 20
        LblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(LblTop)
        Me.Controls.Add(LblBottom)
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Size = New System.Drawing.Size(120, 42)
        ' Passing False skips an immediate layout pass; the docking takes effect at the next
        ' layout.
        Me.ResumeLayout(False)
    End Sub

End Class
