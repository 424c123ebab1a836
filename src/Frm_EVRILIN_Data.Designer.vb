<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EVRILIN_Data
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_EVRILIN_Data))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button23)
        Me.Panel1.Controls.Add(Me.Button21)
        Me.Panel1.Controls.Add(Me.Button19)
        Me.Panel1.Controls.Add(Me.Button22)
        Me.Panel1.Controls.Add(Me.Button20)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.Button17)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Panel5)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label94)
        Me.Panel5.Controls.Add(Me.Label93)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.Label71)
        Me.Panel5.Controls.Add(Me.Label115)
        Me.Panel5.Controls.Add(Me.Label114)
        Me.Panel5.Controls.Add(Me.Label110)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Label53)
        Me.Panel5.Controls.Add(Me.Label54)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.RadioButton1)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Controls.Add(Me.Label92)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label91)
        Me.Panel5.Controls.Add(Me.Label70)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label28)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.Label30)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Name = "Label94"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Name = "Label93"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Name = "Label38"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Name = "Label71"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Name = "Label115"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Name = "Label114"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Name = "Label110"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label156)
        Me.Panel7.Controls.Add(Me.Label157)
        Me.Panel7.Controls.Add(Me.Label158)
        Me.Panel7.Controls.Add(Me.Label159)
        Me.Panel7.Controls.Add(Me.Label148)
        Me.Panel7.Controls.Add(Me.Label149)
        Me.Panel7.Controls.Add(Me.Label150)
        Me.Panel7.Controls.Add(Me.Label151)
        Me.Panel7.Controls.Add(Me.Label152)
        Me.Panel7.Controls.Add(Me.Label153)
        Me.Panel7.Controls.Add(Me.Label154)
        Me.Panel7.Controls.Add(Me.Label155)
        Me.Panel7.Controls.Add(Me.Label144)
        Me.Panel7.Controls.Add(Me.Label145)
        Me.Panel7.Controls.Add(Me.Label146)
        Me.Panel7.Controls.Add(Me.Label147)
        Me.Panel7.Controls.Add(Me.Label120)
        Me.Panel7.Controls.Add(Me.Label121)
        Me.Panel7.Controls.Add(Me.Label118)
        Me.Panel7.Controls.Add(Me.Label119)
        Me.Panel7.Controls.Add(Me.Label60)
        Me.Panel7.Controls.Add(Me.Label62)
        Me.Panel7.Controls.Add(Me.Label63)
        Me.Panel7.Controls.Add(Me.Label64)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.Sienna
        Me.Label118.Name = "Label118"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Name = "Label119"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.Sienna
        Me.Label60.Name = "Label60"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.Sienna
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Name = "Label64"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.Sienna
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Name = "Label54"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label113)
        Me.Panel6.Controls.Add(Me.Label116)
        Me.Panel6.Controls.Add(Me.Label108)
        Me.Panel6.Controls.Add(Me.Label109)
        Me.Panel6.Controls.Add(Me.Label105)
        Me.Panel6.Controls.Add(Me.Label106)
        Me.Panel6.Controls.Add(Me.Label103)
        Me.Panel6.Controls.Add(Me.Label104)
        Me.Panel6.Controls.Add(Me.Label101)
        Me.Panel6.Controls.Add(Me.Label102)
        Me.Panel6.Controls.Add(Me.Label55)
        Me.Panel6.Controls.Add(Me.Label56)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.Label49)
        Me.Panel6.Controls.Add(Me.Label48)
        Me.Panel6.Controls.Add(Me.Label50)
        Me.Panel6.Controls.Add(Me.Label51)
        Me.Panel6.Controls.Add(Me.Label52)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.Sienna
        Me.Label113.Name = "Label113"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Name = "Label116"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.Sienna
        Me.Label108.Name = "Label108"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Name = "Label109"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.Color.Sienna
        Me.Label105.Name = "Label105"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Name = "Label106"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.Sienna
        Me.Label103.Name = "Label103"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Name = "Label104"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.Sienna
        Me.Label101.Name = "Label101"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Name = "Label102"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.Sienna
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Name = "Label56"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.Sienna
        Me.Label42.Name = "Label42"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.Sienna
        Me.Label49.Name = "Label49"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Name = "Label48"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.Sienna
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Name = "Label52"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label22)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.Sienna
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Name = "Label41"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.Sienna
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Name = "Label24"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.Sienna
        Me.Label21.Name = "Label21"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Name = "Label22"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoCheck = False
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label111)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label112)
        Me.Panel2.Controls.Add(Me.Label26)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Sienna
        Me.Label8.Name = "Label8"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Name = "Label111"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Sienna
        Me.Label7.Name = "Label7"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.Sienna
        Me.Label25.Name = "Label25"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Name = "Label112"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Name = "Label26"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.Sienna
        Me.Label92.Name = "Label92"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Sienna
        Me.Label9.Name = "Label9"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.Sienna
        Me.Label20.Name = "Label20"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.Sienna
        Me.Label91.Name = "Label91"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.Sienna
        Me.Label70.Name = "Label70"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Sienna
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Sienna
        Me.Label12.Name = "Label12"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.Sienna
        Me.Label36.Name = "Label36"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Sienna
        Me.Label6.Name = "Label6"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Sienna
        Me.Label4.Name = "Label4"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.Sienna
        Me.Label34.Name = "Label34"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Sienna
        Me.Label3.Name = "Label3"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.Sienna
        Me.Label33.Name = "Label33"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Sienna
        Me.Label32.Name = "Label32"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Name = "Label29"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Name = "Label27"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.Sienna
        Me.Label35.Name = "Label35"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Name = "Label31"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Name = "Label30"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label107)
        Me.GroupBox3.Controls.Add(Me.Label117)
        Me.GroupBox3.Controls.Add(Me.Label123)
        Me.GroupBox3.Controls.Add(Me.Label124)
        Me.GroupBox3.Controls.Add(Me.Label125)
        Me.GroupBox3.Controls.Add(Me.Label126)
        Me.GroupBox3.Controls.Add(Me.Label127)
        Me.GroupBox3.Controls.Add(Me.Label128)
        Me.GroupBox3.Controls.Add(Me.Label129)
        Me.GroupBox3.Controls.Add(Me.Label130)
        Me.GroupBox3.Controls.Add(Me.Label131)
        Me.GroupBox3.Controls.Add(Me.Label133)
        Me.GroupBox3.Controls.Add(Me.Label135)
        Me.GroupBox3.Controls.Add(Me.Label137)
        Me.GroupBox3.Controls.Add(Me.Label138)
        Me.GroupBox3.Controls.Add(Me.Label139)
        Me.GroupBox3.Controls.Add(Me.Label142)
        Me.GroupBox3.Controls.Add(Me.Label143)
        Me.GroupBox3.Controls.Add(Me.Label97)
        Me.GroupBox3.Controls.Add(Me.Label98)
        Me.GroupBox3.Controls.Add(Me.Label99)
        Me.GroupBox3.Controls.Add(Me.Label100)
        Me.GroupBox3.Controls.Add(Me.Label77)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.Label83)
        Me.GroupBox3.Controls.Add(Me.Label86)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Controls.Add(Me.Label88)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Controls.Add(Me.Label95)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label68)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.Label76)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.Sienna
        Me.Label107.Name = "Label107"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.Sienna
        Me.Label117.Name = "Label117"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Name = "Label123"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Name = "Label124"
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Name = "Label125"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.Sienna
        Me.Label126.Name = "Label126"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.Sienna
        Me.Label127.Name = "Label127"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Name = "Label128"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.Color.Sienna
        Me.Label129.Name = "Label129"
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.Color.Sienna
        Me.Label130.Name = "Label130"
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.Color.Sienna
        Me.Label131.Name = "Label131"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.Sienna
        Me.Label133.Name = "Label133"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.Color.Sienna
        Me.Label135.Name = "Label135"
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Name = "Label137"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Name = "Label138"
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Name = "Label139"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Name = "Label142"
        '
        'Label143
        '
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Name = "Label143"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Name = "Label97"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.Sienna
        Me.Label98.Name = "Label98"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Name = "Label99"
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.Sienna
        Me.Label100.Name = "Label100"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.Sienna
        Me.Label78.Name = "Label78"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.Sienna
        Me.Label79.Name = "Label79"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Name = "Label80"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.Sienna
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.Sienna
        Me.Label82.Name = "Label82"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.Sienna
        Me.Label83.Name = "Label83"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.Sienna
        Me.Label86.Name = "Label86"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.Color.Sienna
        Me.Label87.Name = "Label87"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Name = "Label88"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Name = "Label89"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Name = "Label90"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Name = "Label95"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Name = "Label96"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.Sienna
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.Sienna
        Me.Label59.Name = "Label59"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Name = "Label61"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.Sienna
        Me.Label65.Name = "Label65"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.Sienna
        Me.Label66.Name = "Label66"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.Sienna
        Me.Label67.Name = "Label67"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.Sienna
        Me.Label68.Name = "Label68"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.Sienna
        Me.Label69.Name = "Label69"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Name = "Label72"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Name = "Label73"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Name = "Label74"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Name = "Label75"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Name = "Label76"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button23
        '
        resources.ApplyResources(Me.Button23, "Button23")
        Me.Button23.Name = "Button23"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button21
        '
        resources.ApplyResources(Me.Button21, "Button21")
        Me.Button21.Name = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button19
        '
        resources.ApplyResources(Me.Button19, "Button19")
        Me.Button19.Name = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button22
        '
        resources.ApplyResources(Me.Button22, "Button22")
        Me.Button22.Name = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button20
        '
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.Name = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button18
        '
        resources.ApplyResources(Me.Button18, "Button18")
        Me.Button18.Name = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        resources.ApplyResources(Me.Button17, "Button17")
        Me.Button17.Name = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label136)
        Me.GroupBox1.Controls.Add(Me.Label122)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label140)
        Me.GroupBox1.Controls.Add(Me.Label141)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label132)
        Me.GroupBox1.Controls.Add(Me.Label134)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.Color.Sienna
        Me.Label136.Name = "Label136"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Name = "Label122"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Name = "Label14"
        '
        'Label140
        '
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Name = "Label140"
        '
        'Label141
        '
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Name = "Label141"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Sienna
        Me.Label10.Name = "Label10"
        '
        'Label132
        '
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = System.Drawing.Color.Sienna
        Me.Label132.Name = "Label132"
        '
        'Label134
        '
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.Color.Sienna
        Me.Label134.Name = "Label134"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox2)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Panel4)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label84)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label85)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox2.Image = My.Resources.Resources.Red_Ulight
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Name = "Label39"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Name = "Label37"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Name = "Label19"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.PictureBox33)
        Me.Panel4.Controls.Add(Me.PictureBox26)
        Me.Panel4.Controls.Add(Me.PictureBox28)
        Me.Panel4.Controls.Add(Me.PictureBox27)
        Me.Panel4.Controls.Add(Me.PictureBox32)
        Me.Panel4.Controls.Add(Me.PictureBox30)
        Me.Panel4.Controls.Add(Me.PictureBox29)
        Me.Panel4.Controls.Add(Me.PictureBox31)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox33, "PictureBox33")
        Me.PictureBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox33.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox26, "PictureBox26")
        Me.PictureBox26.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox26.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox28, "PictureBox28")
        Me.PictureBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox27, "PictureBox27")
        Me.PictureBox27.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox27.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox32, "PictureBox32")
        Me.PictureBox32.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox32.Image = My.Resources.Resources.Red_Ulight
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox30, "PictureBox30")
        Me.PictureBox30.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox30.Image = My.Resources.Resources.Red_Ulight
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox29, "PictureBox29")
        Me.PictureBox29.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox29.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox31, "PictureBox31")
        Me.PictureBox31.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox31.Image = My.Resources.Resources.Yellow_Ulight
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.TabStop = False
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Name = "Label18"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Name = "Label17"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Name = "Label84"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Name = "Label85"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ListBox5)
        Me.GroupBox13.Controls.Add(Me.ListBox1)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.GroupBox13.Controls.Add(Me.ListBox2)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.ListBox3)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.ListBox4)
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.Label44)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'ListBox5
        '
        resources.ApplyResources(Me.ListBox5, "ListBox5")
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Name = "ListBox5"
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.Name = "ListBox1"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Olive
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Name = "Label45"
        '
        'ListBox2
        '
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Name = "ListBox2"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Yellow
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Name = "Label46"
        '
        'ListBox3
        '
        resources.ApplyResources(Me.ListBox3, "ListBox3")
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Name = "ListBox3"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.LimeGreen
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        '
        'ListBox4
        '
        resources.ApplyResources(Me.ListBox4, "ListBox4")
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Name = "ListBox4"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Red
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Purple
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'TmrDisplay
        '
        Me.TmrDisplay.Interval = 500
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.Color.Sienna
        Me.Label120.Name = "Label120"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Name = "Label121"
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.Color.Sienna
        Me.Label144.Name = "Label144"
        '
        'Label145
        '
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Name = "Label145"
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = System.Drawing.Color.Sienna
        Me.Label146.Name = "Label146"
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Name = "Label147"
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.Sienna
        Me.Label148.Name = "Label148"
        '
        'Label149
        '
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Name = "Label149"
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = System.Drawing.Color.Sienna
        Me.Label150.Name = "Label150"
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Name = "Label151"
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.ForeColor = System.Drawing.Color.Sienna
        Me.Label152.Name = "Label152"
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Name = "Label153"
        '
        'Label154
        '
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.ForeColor = System.Drawing.Color.Sienna
        Me.Label154.Name = "Label154"
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Name = "Label155"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.ForeColor = System.Drawing.Color.Sienna
        Me.Label156.Name = "Label156"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Name = "Label157"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.Color.Sienna
        Me.Label158.Name = "Label158"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Name = "Label159"
        '
        'Frm_EVRILIN_Data
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "Frm_EVRILIN_Data"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
End Class
