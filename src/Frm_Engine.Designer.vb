<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Engine
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Engine))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.TrackBar25 = New System.Windows.Forms.TrackBar
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.TrackBar26 = New System.Windows.Forms.TrackBar
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.TrackBar10 = New System.Windows.Forms.TrackBar
        Me.Label56 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.TrackBar9 = New System.Windows.Forms.TrackBar
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label51 = New System.Windows.Forms.Label
        Me.TrackBar11 = New System.Windows.Forms.TrackBar
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TrackBar6 = New System.Windows.Forms.TrackBar
        Me.Label31 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.TrackBar7 = New System.Windows.Forms.TrackBar
        Me.TrackBar8 = New System.Windows.Forms.TrackBar
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.TrackBar5 = New System.Windows.Forms.TrackBar
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.TrackBar4 = New System.Windows.Forms.TrackBar
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox14)
        Me.GroupBox1.Controls.Add(Me.CheckBox13)
        Me.GroupBox1.Controls.Add(Me.CheckBox12)
        Me.GroupBox1.Controls.Add(Me.CheckBox11)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox35)
        Me.GroupBox1.Controls.Add(Me.CheckBox34)
        Me.GroupBox1.Controls.Add(Me.CheckBox33)
        Me.GroupBox1.Controls.Add(Me.CheckBox32)
        Me.GroupBox1.Controls.Add(Me.CheckBox31)
        Me.GroupBox1.Controls.Add(Me.CheckBox30)
        Me.GroupBox1.Controls.Add(Me.CheckBox29)
        Me.GroupBox1.Controls.Add(Me.CheckBox28)
        Me.GroupBox1.Controls.Add(Me.CheckBox27)
        Me.GroupBox1.Controls.Add(Me.CheckBox26)
        Me.GroupBox1.Controls.Add(Me.CheckBox25)
        Me.GroupBox1.Controls.Add(Me.CheckBox24)
        Me.GroupBox1.Controls.Add(Me.CheckBox23)
        Me.GroupBox1.Controls.Add(Me.CheckBox22)
        Me.GroupBox1.Controls.Add(Me.CheckBox21)
        Me.GroupBox1.Controls.Add(Me.CheckBox20)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'CheckBox14
        '
        resources.ApplyResources(Me.CheckBox14, "CheckBox14")
        Me.CheckBox14.ForeColor = System.Drawing.Color.Black
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        resources.ApplyResources(Me.CheckBox13, "CheckBox13")
        Me.CheckBox13.ForeColor = System.Drawing.Color.Black
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.ForeColor = System.Drawing.Color.Black
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        resources.ApplyResources(Me.CheckBox11, "CheckBox11")
        Me.CheckBox11.ForeColor = System.Drawing.Color.Black
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        resources.ApplyResources(Me.CheckBox35, "CheckBox35")
        Me.CheckBox35.ForeColor = System.Drawing.Color.Black
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        resources.ApplyResources(Me.CheckBox34, "CheckBox34")
        Me.CheckBox34.ForeColor = System.Drawing.Color.Black
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        resources.ApplyResources(Me.CheckBox33, "CheckBox33")
        Me.CheckBox33.ForeColor = System.Drawing.Color.Black
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        resources.ApplyResources(Me.CheckBox32, "CheckBox32")
        Me.CheckBox32.ForeColor = System.Drawing.Color.Black
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        resources.ApplyResources(Me.CheckBox31, "CheckBox31")
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        resources.ApplyResources(Me.CheckBox30, "CheckBox30")
        Me.CheckBox30.ForeColor = System.Drawing.Color.Black
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        resources.ApplyResources(Me.CheckBox29, "CheckBox29")
        Me.CheckBox29.ForeColor = System.Drawing.Color.Black
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        resources.ApplyResources(Me.CheckBox28, "CheckBox28")
        Me.CheckBox28.ForeColor = System.Drawing.Color.Black
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        resources.ApplyResources(Me.CheckBox27, "CheckBox27")
        Me.CheckBox27.ForeColor = System.Drawing.Color.Black
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        resources.ApplyResources(Me.CheckBox26, "CheckBox26")
        Me.CheckBox26.ForeColor = System.Drawing.Color.Black
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        resources.ApplyResources(Me.CheckBox25, "CheckBox25")
        Me.CheckBox25.ForeColor = System.Drawing.Color.Black
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        resources.ApplyResources(Me.CheckBox24, "CheckBox24")
        Me.CheckBox24.ForeColor = System.Drawing.Color.Black
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        resources.ApplyResources(Me.CheckBox23, "CheckBox23")
        Me.CheckBox23.ForeColor = System.Drawing.Color.Black
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        resources.ApplyResources(Me.CheckBox22, "CheckBox22")
        Me.CheckBox22.ForeColor = System.Drawing.Color.Black
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        resources.ApplyResources(Me.CheckBox21, "CheckBox21")
        Me.CheckBox21.ForeColor = System.Drawing.Color.Black
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        resources.ApplyResources(Me.CheckBox20, "CheckBox20")
        Me.CheckBox20.ForeColor = System.Drawing.Color.Black
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox4.Controls.Add(Me.GroupBox11)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'NumericUpDown2
        '
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ComboBox3)
        Me.GroupBox11.Controls.Add(Me.CheckBox10)
        Me.GroupBox11.Controls.Add(Me.CheckBox9)
        Me.GroupBox11.Controls.Add(Me.Panel3)
        Me.GroupBox11.Controls.Add(Me.Panel4)
        Me.GroupBox11.Controls.Add(Me.Label16)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'CheckBox10
        '
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.ForeColor = System.Drawing.Color.Black
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.ForeColor = System.Drawing.Color.Black
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.NumericUpDown6)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.TrackBar25)
        Me.Panel3.Controls.Add(Me.Label75)
        Me.Panel3.Controls.Add(Me.Label8)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Sienna
        Me.Label10.Name = "Label10"
        '
        'TrackBar25
        '
        resources.ApplyResources(Me.TrackBar25, "TrackBar25")
        Me.TrackBar25.LargeChange = 1
        Me.TrackBar25.Maximum = 200
        Me.TrackBar25.Name = "TrackBar25"
        Me.TrackBar25.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.NumericUpDown7)
        Me.Panel4.Controls.Add(Me.TrackBar26)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label76)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'NumericUpDown7
        '
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'TrackBar26
        '
        resources.ApplyResources(Me.TrackBar26, "TrackBar26")
        Me.TrackBar26.LargeChange = 1
        Me.TrackBar26.Maximum = 1000
        Me.TrackBar26.Minimum = 10
        Me.TrackBar26.Name = "TrackBar26"
        Me.TrackBar26.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar26.Value = 10
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Sienna
        Me.Label12.Name = "Label12"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel16)
        Me.GroupBox5.Controls.Add(Me.Panel15)
        Me.GroupBox5.Controls.Add(Me.ComboBox5)
        Me.GroupBox5.Controls.Add(Me.ComboBox10)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.Controls.Add(Me.Panel14)
        Me.GroupBox5.Controls.Add(Me.Panel13)
        Me.GroupBox5.Controls.Add(Me.CheckBox4)
        Me.GroupBox5.Controls.Add(Me.Panel12)
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.Panel1)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.Label49)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Name = "Label53"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Name = "Label49"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.NumericUpDown15)
        Me.Panel16.Controls.Add(Me.TrackBar10)
        Me.Panel16.Controls.Add(Me.Label56)
        Me.Panel16.Controls.Add(Me.Label60)
        Me.Panel16.Controls.Add(Me.Label57)
        Me.Panel16.Controls.Add(Me.Label54)
        resources.ApplyResources(Me.Panel16, "Panel16")
        Me.Panel16.Name = "Panel16"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Name = "Label60"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Name = "Label57"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.Name = "Label54"
        '
        'NumericUpDown15
        '
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TrackBar10
        '
        resources.ApplyResources(Me.TrackBar10, "TrackBar10")
        Me.TrackBar10.LargeChange = 1
        Me.TrackBar10.Maximum = 1000
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar10.Value = 1
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.Sienna
        Me.Label56.Name = "Label56"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.TrackBar9)
        Me.Panel15.Controls.Add(Me.NumericUpDown14)
        Me.Panel15.Controls.Add(Me.Label45)
        Me.Panel15.Controls.Add(Me.Label46)
        Me.Panel15.Controls.Add(Me.Label47)
        Me.Panel15.Controls.Add(Me.Label43)
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.Name = "Panel15"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Name = "Label46"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Name = "Label47"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Name = "Label43"
        '
        'TrackBar9
        '
        resources.ApplyResources(Me.TrackBar9, "TrackBar9")
        Me.TrackBar9.LargeChange = 1
        Me.TrackBar9.Maximum = 100
        Me.TrackBar9.Minimum = 1
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar9.Value = 10
        '
        'NumericUpDown14
        '
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.Sienna
        Me.Label45.Name = "Label45"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Name = "ComboBox5"
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Name = "ComboBox10"
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.ComboBox4)
        Me.Panel14.Controls.Add(Me.NumericUpDown16)
        Me.Panel14.Controls.Add(Me.Label51)
        Me.Panel14.Controls.Add(Me.TrackBar11)
        Me.Panel14.Controls.Add(Me.Label48)
        Me.Panel14.Controls.Add(Me.Label50)
        Me.Panel14.Controls.Add(Me.Label52)
        Me.Panel14.Controls.Add(Me.Label55)
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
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
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Name = "Label50"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Name = "Label52"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Name = "Label55"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        '
        'NumericUpDown16
        '
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.Sienna
        Me.Label51.Name = "Label51"
        '
        'TrackBar11
        '
        resources.ApplyResources(Me.TrackBar11, "TrackBar11")
        Me.TrackBar11.LargeChange = 1
        Me.TrackBar11.Maximum = 200
        Me.TrackBar11.Name = "TrackBar11"
        Me.TrackBar11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar11.Value = 30
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.TrackBar6)
        Me.Panel13.Controls.Add(Me.Label31)
        Me.Panel13.Controls.Add(Me.NumericUpDown11)
        Me.Panel13.Controls.Add(Me.Label33)
        Me.Panel13.Controls.Add(Me.Label32)
        Me.Panel13.Controls.Add(Me.Label30)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Name = "Label33"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Name = "Label32"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Name = "Label30"
        '
        'TrackBar6
        '
        resources.ApplyResources(Me.TrackBar6, "TrackBar6")
        Me.TrackBar6.LargeChange = 1
        Me.TrackBar6.Maximum = 200
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.Sienna
        Me.Label31.Name = "Label31"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.NumericUpDown12)
        Me.Panel12.Controls.Add(Me.NumericUpDown13)
        Me.Panel12.Controls.Add(Me.Label35)
        Me.Panel12.Controls.Add(Me.Label37)
        Me.Panel12.Controls.Add(Me.TrackBar7)
        Me.Panel12.Controls.Add(Me.TrackBar8)
        Me.Panel12.Controls.Add(Me.Label34)
        Me.Panel12.Controls.Add(Me.Label36)
        Me.Panel12.Controls.Add(Me.Label38)
        Me.Panel12.Controls.Add(Me.Label39)
        Me.Panel12.Controls.Add(Me.Label40)
        Me.Panel12.Controls.Add(Me.Label41)
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Name = "Label34"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Name = "Label36"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Name = "Label41"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown12.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDown13
        '
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.Sienna
        Me.Label35.Name = "Label35"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.Sienna
        Me.Label37.Name = "Label37"
        '
        'TrackBar7
        '
        resources.ApplyResources(Me.TrackBar7, "TrackBar7")
        Me.TrackBar7.LargeChange = 1
        Me.TrackBar7.Maximum = 200
        Me.TrackBar7.Minimum = 10
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar7.Value = 10
        '
        'TrackBar8
        '
        resources.ApplyResources(Me.TrackBar8, "TrackBar8")
        Me.TrackBar8.LargeChange = 1
        Me.TrackBar8.Maximum = 200
        Me.TrackBar8.Minimum = 30
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar8.Value = 30
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Controls.Add(Me.NumericUpDown1)
        Me.Panel5.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {118, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel11)
        Me.GroupBox2.Controls.Add(Me.Panel10)
        Me.GroupBox2.Controls.Add(Me.Panel9)
        Me.GroupBox2.Controls.Add(Me.Panel8)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.NumericUpDown10)
        Me.Panel11.Controls.Add(Me.TrackBar5)
        Me.Panel11.Controls.Add(Me.Label27)
        Me.Panel11.Controls.Add(Me.Label26)
        Me.Panel11.Controls.Add(Me.Label28)
        Me.Panel11.Controls.Add(Me.Label29)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Name = "Label26"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Name = "Label29"
        '
        'NumericUpDown10
        '
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TrackBar5
        '
        resources.ApplyResources(Me.TrackBar5, "TrackBar5")
        Me.TrackBar5.LargeChange = 1
        Me.TrackBar5.Maximum = 3600
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar5.Value = 1
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.Sienna
        Me.Label27.Name = "Label27"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.NumericUpDown9)
        Me.Panel10.Controls.Add(Me.TrackBar4)
        Me.Panel10.Controls.Add(Me.Label21)
        Me.Panel10.Controls.Add(Me.Label20)
        Me.Panel10.Controls.Add(Me.Label22)
        Me.Panel10.Controls.Add(Me.Label25)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Name = "Label20"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Name = "Label22"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Name = "Label25"
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'TrackBar4
        '
        resources.ApplyResources(Me.TrackBar4, "TrackBar4")
        Me.TrackBar4.LargeChange = 1
        Me.TrackBar4.Maximum = 200
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar4.Value = 113
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.Sienna
        Me.Label21.Name = "Label21"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.NumericUpDown8)
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.Label18)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'NumericUpDown8
        '
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.CheckBox2)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ComboBox2)
        Me.Panel6.Controls.Add(Me.ComboBox1)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.NumericUpDown4)
        Me.Panel1.Controls.Add(Me.NumericUpDown3)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.TrackBar2)
        Me.Panel1.Controls.Add(Me.TrackBar1)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Name = "Label59"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Name = "Label58"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.NumericUpDown5)
        Me.Panel7.Controls.Add(Me.TrackBar3)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Label9)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Name = "Label5"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Name = "Label14"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TrackBar3
        '
        resources.ApplyResources(Me.TrackBar3, "TrackBar3")
        Me.TrackBar3.LargeChange = 1
        Me.TrackBar3.Maximum = 1000
        Me.TrackBar3.Minimum = 1
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar3.Value = 1
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Sienna
        Me.Label7.Name = "Label7"
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {5999, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.Sienna
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.Sienna
        Me.Label42.Name = "Label42"
        '
        'TrackBar2
        '
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Maximum = 200
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar1
        '
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Maximum = 5999
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 1
        '
        'Frm_Engine
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Frm_Engine"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
