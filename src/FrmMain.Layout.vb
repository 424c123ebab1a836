Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '窗体没有 .resx，属性直接在这里设置
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINEMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINAMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINSMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RPU560MenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RPU560BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.连接EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.端口UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BRToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.读取配置RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写入配置WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.选项TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.模块MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINEMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINAMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINSMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RPU560MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RPU560BMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作权限ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.是否加密通讯ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.不加密ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.加密ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.在线更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.EVRILINMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINEMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINAMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVRILINSMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RPU560MenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RPU560BToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.连接EToolStripMenuItem, Me.选项TToolStripMenuItem, Me.语言LToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1024, 25)
        Me.MenuStrip.TabIndex = 0
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.另存为ToolStripMenuItem, Me.ToolStripSeparator4, Me.打印PToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Text = "文件(&F)"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EVRILINMenuItem2, Me.EVRILINEMenuItem2, Me.EVRILINAMenuItem2, Me.EVRILINSMenuItem2, Me.RPU560MenuItem2, Me.RPU560BToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Text = "新建(&N)"
        '
        'EVRILINMenuItem2
        '
        Me.EVRILINMenuItem2.Name = "EVRILINMenuItem2"
        Me.EVRILINMenuItem2.Text = "EVRILIN"
        '
        'EVRILINEMenuItem2
        '
        Me.EVRILINEMenuItem2.Name = "EVRILINEMenuItem2"
        Me.EVRILINEMenuItem2.Text = "EVRILINE"
        '
        'EVRILINAMenuItem2
        '
        Me.EVRILINAMenuItem2.Name = "EVRILINAMenuItem2"
        Me.EVRILINAMenuItem2.Text = "EVRILINA"
        '
        'EVRILINSMenuItem2
        '
        Me.EVRILINSMenuItem2.Name = "EVRILINSMenuItem2"
        Me.EVRILINSMenuItem2.Text = "EVRILINS"
        '
        'RPU560MenuItem2
        '
        Me.RPU560MenuItem2.Name = "RPU560MenuItem2"
        Me.RPU560MenuItem2.Text = "RPU560A"
        '
        'RPU560BToolStripMenuItem
        '
        Me.RPU560BToolStripMenuItem.Name = "RPU560BToolStripMenuItem"
        Me.RPU560BToolStripMenuItem.Text = "RPU560B"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "打开(&O)"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "保存(&S)"
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        Me.另存为ToolStripMenuItem.Text = "另存为(&A)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.Text = "打印(&P)"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "退出(&X)"
        '
        '连接EToolStripMenuItem
        '
        Me.连接EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.端口UToolStripMenuItem, Me.BRToolStripMenuItem1, Me.toolStripSeparator13, Me.读取配置RToolStripMenuItem, Me.写入配置WToolStripMenuItem})
        Me.连接EToolStripMenuItem.Name = "连接EToolStripMenuItem"
        Me.连接EToolStripMenuItem.Text = "连接(&E)"
        '
        '端口UToolStripMenuItem
        '
        Me.端口UToolStripMenuItem.Name = "端口UToolStripMenuItem"
        Me.端口UToolStripMenuItem.Text = "端口(&U)"
        '
        'BRToolStripMenuItem1
        '
        Me.BRToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.BRToolStripMenuItem1.Name = "BRToolStripMenuItem1"
        Me.BRToolStripMenuItem1.Text = "波特率(&B)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "2400"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "4800"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "9600"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "19200"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "38400"
        '
        'toolStripSeparator13
        '
        Me.toolStripSeparator13.Name = "toolStripSeparator13"
        '
        '读取配置RToolStripMenuItem
        '
        Me.读取配置RToolStripMenuItem.Enabled = False
        Me.读取配置RToolStripMenuItem.Name = "读取配置RToolStripMenuItem"
        Me.读取配置RToolStripMenuItem.Text = "读取配置(&R)"
        '
        '写入配置WToolStripMenuItem
        '
        Me.写入配置WToolStripMenuItem.Enabled = False
        Me.写入配置WToolStripMenuItem.Name = "写入配置WToolStripMenuItem"
        Me.写入配置WToolStripMenuItem.Text = "写入配置(&W)"
        '
        '选项TToolStripMenuItem
        '
        Me.选项TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.模块MToolStripMenuItem, Me.语言ToolStripMenuItem, Me.操作权限ToolStripMenuItem, Me.是否加密通讯ToolStripMenuItem})
        Me.选项TToolStripMenuItem.Name = "选项TToolStripMenuItem"
        Me.选项TToolStripMenuItem.Text = "选项(&T)"
        '
        '模块MToolStripMenuItem
        '
        Me.模块MToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EVRILINMenuItem, Me.EVRILINEMenuItem, Me.EVRILINAMenuItem, Me.EVRILINSMenuItem, Me.RPU560MenuItem, Me.RPU560BMenuItem})
        Me.模块MToolStripMenuItem.Name = "模块MToolStripMenuItem"
        Me.模块MToolStripMenuItem.Text = "模块(&M)"
        '
        'EVRILINMenuItem
        '
        Me.EVRILINMenuItem.Name = "EVRILINMenuItem"
        Me.EVRILINMenuItem.Text = "EVRILIN"
        '
        'EVRILINEMenuItem
        '
        Me.EVRILINEMenuItem.Name = "EVRILINEMenuItem"
        Me.EVRILINEMenuItem.Text = "EVRILINE"
        '
        'EVRILINAMenuItem
        '
        Me.EVRILINAMenuItem.Name = "EVRILINAMenuItem"
        Me.EVRILINAMenuItem.Text = "EVRILINA"
        '
        'EVRILINSMenuItem
        '
        Me.EVRILINSMenuItem.Name = "EVRILINSMenuItem"
        Me.EVRILINSMenuItem.Text = "EVRILINS"
        '
        'RPU560MenuItem
        '
        Me.RPU560MenuItem.Name = "RPU560MenuItem"
        Me.RPU560MenuItem.Text = "RPU560A"
        '
        'RPU560BMenuItem
        '
        Me.RPU560BMenuItem.Name = "RPU560BMenuItem"
        Me.RPU560BMenuItem.Text = "RPU560B"
        '
        '语言ToolStripMenuItem
        '
        Me.语言ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.中文ToolStripMenuItem, Me.英文ToolStripMenuItem})
        Me.语言ToolStripMenuItem.Name = "语言ToolStripMenuItem"
        Me.语言ToolStripMenuItem.Text = "语言"
        '
        '中文ToolStripMenuItem
        '
        Me.中文ToolStripMenuItem.Name = "中文ToolStripMenuItem"
        Me.中文ToolStripMenuItem.Text = "中文"
        '
        '英文ToolStripMenuItem
        '
        Me.英文ToolStripMenuItem.Name = "英文ToolStripMenuItem"
        Me.英文ToolStripMenuItem.Text = "英文"
        '
        '操作权限ToolStripMenuItem
        '
        Me.操作权限ToolStripMenuItem.Name = "操作权限ToolStripMenuItem"
        Me.操作权限ToolStripMenuItem.Text = "操作权限"
        '
        '是否加密通讯ToolStripMenuItem
        '
        Me.是否加密通讯ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.不加密ToolStripMenuItem, Me.加密ToolStripMenuItem})
        Me.是否加密通讯ToolStripMenuItem.Name = "是否加密通讯ToolStripMenuItem"
        Me.是否加密通讯ToolStripMenuItem.Text = "是否加密通讯"
        '
        '不加密ToolStripMenuItem
        '
        Me.不加密ToolStripMenuItem.Checked = True
        Me.不加密ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.不加密ToolStripMenuItem.Name = "不加密ToolStripMenuItem"
        Me.不加密ToolStripMenuItem.Text = "不加密"
        '
        '加密ToolStripMenuItem
        '
        Me.加密ToolStripMenuItem.Name = "加密ToolStripMenuItem"
        Me.加密ToolStripMenuItem.Text = "加密"
        '
        '语言LToolStripMenuItem
        '
        Me.语言LToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.简体中文ToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.语言LToolStripMenuItem.Name = "语言LToolStripMenuItem"
        Me.语言LToolStripMenuItem.Text = "语言(&L)"
        '
        '简体中文ToolStripMenuItem
        '
        Me.简体中文ToolStripMenuItem.Name = "简体中文ToolStripMenuItem"
        Me.简体中文ToolStripMenuItem.Text = "简体中文"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.在线更新ToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Text = "帮助(&H)"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Text = "目录(&C)"
        '
        '在线更新ToolStripMenuItem
        '
        Me.在线更新ToolStripMenuItem.Name = "在线更新ToolStripMenuItem"
        Me.在线更新ToolStripMenuItem.Text = "在线更新"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "关于(&A)..."
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.ToolStripButton9, Me.ToolStripButton8, Me.ToolStripLabel3, Me.ToolStripTextBox3, Me.ToolStripLabel5, Me.ToolStripSplitButton1, Me.ToolStripButton7, Me.ToolStripLabel4, Me.ToolStripTextBox4})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1024, 25)
        Me.ToolStrip.TabIndex = 1
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EVRILINMenuItem1, Me.EVRILINEMenuItem1, Me.EVRILINAMenuItem1, Me.EVRILINSMenuItem1, Me.RPU560MenuItem1, Me.RPU560BToolStripMenuItem1})
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Text = "新建"
        '
        'EVRILINMenuItem1
        '
        Me.EVRILINMenuItem1.Name = "EVRILINMenuItem1"
        Me.EVRILINMenuItem1.Text = "EVRILIN"
        '
        'EVRILINEMenuItem1
        '
        Me.EVRILINEMenuItem1.Name = "EVRILINEMenuItem1"
        Me.EVRILINEMenuItem1.Text = "EVRILINE"
        '
        'EVRILINAMenuItem1
        '
        Me.EVRILINAMenuItem1.Name = "EVRILINAMenuItem1"
        Me.EVRILINAMenuItem1.Text = "EVRILINA"
        '
        'EVRILINSMenuItem1
        '
        Me.EVRILINSMenuItem1.Name = "EVRILINSMenuItem1"
        Me.EVRILINSMenuItem1.Text = "EVRILINS"
        '
        'RPU560MenuItem1
        '
        Me.RPU560MenuItem1.Name = "RPU560MenuItem1"
        Me.RPU560MenuItem1.Text = "RPU560A"
        '
        'RPU560BToolStripMenuItem1
        '
        Me.RPU560BToolStripMenuItem1.Name = "RPU560BToolStripMenuItem1"
        Me.RPU560BToolStripMenuItem1.Text = "RPU560B"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Text = "打开"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Text = "保存"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton9.Enabled = False
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Text = "读取配置"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.Enabled = False
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Text = "写入配置"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "模块地址:"
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(60, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Text = "端口:"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(80, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "刷新端口"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "当前模块："
        Me.ToolStripLabel4.Visible = False
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.ReadOnly = True
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(300, 25)
        Me.ToolStripTextBox4.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel3})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 700)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1024, 22)
        Me.StatusStrip.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "通讯状态："
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "未连接"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Spring = True
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Text = "当前身份为：无"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(275, 650)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TreeView1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(275, 626)
        Me.Panel3.TabIndex = 2
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(275, 626)
        Me.TreeView1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(22, 626)
        Me.Panel2.TabIndex = 1
        Me.Panel2.Visible = False
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 626)
        Me.Button3.TabIndex = 0
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(275, 24)
        Me.Panel5.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "工具"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Location = New System.Drawing.Point(253, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "<"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(275, 50)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 650)
        Me.Splitter2.TabIndex = 4
        Me.Splitter2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(278, 50)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(746, 28)
        Me.Panel4.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(666, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(666, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(80, 28)
        Me.Panel6.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "取消"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TmrMain
        '
        Me.TmrMain.Interval = 50
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 722)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EVRILIN"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
