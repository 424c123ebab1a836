<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_VoltCurrent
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Calibrate_VoltCurrent))
        Me.TmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.AButton800 = New System.Windows.Forms.RadioButton
        Me.AButton300 = New System.Windows.Forms.RadioButton
        Me.AButton100 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown33 = New System.Windows.Forms.NumericUpDown
        Me.Button41 = New System.Windows.Forms.Button
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown
        Me.Button40 = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button42 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button46 = New System.Windows.Forms.Button
        Me.NumericUpDown36 = New System.Windows.Forms.NumericUpDown
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Button39 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.Button31 = New System.Windows.Forms.Button
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.Button30 = New System.Windows.Forms.Button
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Button29 = New System.Windows.Forms.Button
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Button28 = New System.Windows.Forms.Button
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Button27 = New System.Windows.Forms.Button
        Me.Label62 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Button26 = New System.Windows.Forms.Button
        Me.Label60 = New System.Windows.Forms.Label
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Button25 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Button24 = New System.Windows.Forms.Button
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Button23 = New System.Windows.Forms.Button
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Button21 = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button20 = New System.Windows.Forms.Button
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TmrDisplay
        '
        Me.TmrDisplay.Interval = 500
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox6.Controls.Add(Me.Button11)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Button10)
        Me.GroupBox6.Controls.Add(Me.Button35)
        Me.GroupBox6.Controls.Add(Me.Button34)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Button9)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.DecimalPlaces = 1
        Me.NumericUpDown11.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Value = New Decimal(New Integer() {276, 0, 0, 65536})
        '
        'NumericUpDown10
        '
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Value = New Decimal(New Integer() {276, 0, 0, 65536})
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.DecimalPlaces = 1
        Me.NumericUpDown9.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Value = New Decimal(New Integer() {276, 0, 0, 65536})
        '
        'Button11
        '
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Name = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Name = "Label17"
        '
        'Button10
        '
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button35
        '
        resources.ApplyResources(Me.Button35, "Button35")
        Me.Button35.ForeColor = System.Drawing.Color.Black
        Me.Button35.Name = "Button35"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button34
        '
        resources.ApplyResources(Me.Button34, "Button34")
        Me.Button34.ForeColor = System.Drawing.Color.Black
        Me.Button34.Name = "Button34"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Name = "Label22"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.Name = "Label20"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Purple
        Me.Label18.Name = "Label18"
        '
        'Button9
        '
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Name = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.Panel3)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox7.Controls.Add(Me.Button32)
        Me.GroupBox7.Controls.Add(Me.Button33)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.Button4)
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.AButton800)
        Me.Panel3.Controls.Add(Me.AButton300)
        Me.Panel3.Controls.Add(Me.AButton100)
        Me.Panel3.Controls.Add(Me.NumericUpDown33)
        Me.Panel3.Controls.Add(Me.Button41)
        Me.Panel3.Controls.Add(Me.Label65)
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.NumericUpDown32)
        Me.Panel3.Controls.Add(Me.Button40)
        Me.Panel3.Controls.Add(Me.Label63)
        Me.Panel3.Controls.Add(Me.Label64)
        Me.Panel3.Name = "Panel3"
        '
        'AButton800
        '
        resources.ApplyResources(Me.AButton800, "AButton800")
        Me.AButton800.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AButton800.Name = "AButton800"
        Me.AButton800.UseVisualStyleBackColor = True
        '
        'AButton300
        '
        resources.ApplyResources(Me.AButton300, "AButton300")
        Me.AButton300.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AButton300.Name = "AButton300"
        Me.AButton300.UseVisualStyleBackColor = True
        '
        'AButton100
        '
        resources.ApplyResources(Me.AButton100, "AButton100")
        Me.AButton100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AButton100.Name = "AButton100"
        Me.AButton100.UseVisualStyleBackColor = True
        '
        'NumericUpDown33
        '
        resources.ApplyResources(Me.NumericUpDown33, "NumericUpDown33")
        Me.NumericUpDown33.DecimalPlaces = 3
        Me.NumericUpDown33.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown33.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown33.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Button41
        '
        resources.ApplyResources(Me.Button41, "Button41")
        Me.Button41.ForeColor = System.Drawing.Color.Black
        Me.Button41.Name = "Button41"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.Purple
        Me.Label65.Name = "Label65"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Name = "Label66"
        '
        'NumericUpDown32
        '
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.DecimalPlaces = 3
        Me.NumericUpDown32.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown32.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Button40
        '
        resources.ApplyResources(Me.Button40, "Button40")
        Me.Button40.ForeColor = System.Drawing.Color.Black
        Me.Button40.Name = "Button40"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.Purple
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Name = "Label64"
        '
        'NumericUpDown8
        '
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.DecimalPlaces = 1
        Me.NumericUpDown8.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown8.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDown7
        '
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.DecimalPlaces = 1
        Me.NumericUpDown7.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.DecimalPlaces = 1
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.DecimalPlaces = 1
        Me.NumericUpDown5.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown5.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.DecimalPlaces = 1
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.DecimalPlaces = 1
        Me.NumericUpDown3.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown2
        '
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.DecimalPlaces = 1
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button32
        '
        resources.ApplyResources(Me.Button32, "Button32")
        Me.Button32.ForeColor = System.Drawing.Color.Black
        Me.Button32.Name = "Button32"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button33
        '
        resources.ApplyResources(Me.Button33, "Button33")
        Me.Button33.ForeColor = System.Drawing.Color.Black
        Me.Button33.Name = "Button33"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button8
        '
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Name = "Label16"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Name = "Label14"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Name = "Label12"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Name = "Label10"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Name = "Label8"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Name = "Label6"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Name = "Label4"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Name = "Label2"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Name = "Label15"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.Button42)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Name = "Panel1"
        '
        'Button42
        '
        resources.ApplyResources(Me.Button42, "Button42")
        Me.Button42.ForeColor = System.Drawing.Color.Green
        Me.Button42.Name = "Button42"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.Label68)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Name = "Label67"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.Purple
        Me.Label68.Name = "Label68"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Button46)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown36)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Button46
        '
        resources.ApplyResources(Me.Button46, "Button46")
        Me.Button46.ForeColor = System.Drawing.Color.Black
        Me.Button46.Name = "Button46"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'NumericUpDown36
        '
        resources.ApplyResources(Me.NumericUpDown36, "NumericUpDown36")
        Me.NumericUpDown36.DecimalPlaces = 1
        Me.NumericUpDown36.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown36.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Name = "Label69"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.Purple
        Me.Label72.Name = "Label72"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Button39)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button38)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown31)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown30)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown29)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown28)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown27)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown26)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown25)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown24)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox2.Controls.Add(Me.Button31)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox2.Controls.Add(Me.Button30)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown21)
        Me.GroupBox2.Controls.Add(Me.Button29)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown20)
        Me.GroupBox2.Controls.Add(Me.Button28)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox2.Controls.Add(Me.Button27)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox2.Controls.Add(Me.Button26)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox2.Controls.Add(Me.Button25)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Button24)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Button23)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button22)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Button21)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Button20)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.RadioButton6)
        Me.Panel2.Controls.Add(Me.RadioButton5)
        Me.Panel2.Controls.Add(Me.RadioButton4)
        Me.Panel2.Controls.Add(Me.RadioButton3)
        Me.Panel2.Controls.Add(Me.RadioButton2)
        Me.Panel2.Controls.Add(Me.RadioButton1)
        Me.Panel2.Name = "Panel2"
        '
        'RadioButton6
        '
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "0"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Name = "Label31"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Purple
        Me.Label32.Name = "Label32"
        '
        'Button16
        '
        resources.ApplyResources(Me.Button16, "Button16")
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Name = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'NumericUpDown16
        '
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.DecimalPlaces = 1
        Me.NumericUpDown16.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown16.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.Purple
        Me.Label34.Name = "Label34"
        '
        'Button39
        '
        resources.ApplyResources(Me.Button39, "Button39")
        Me.Button39.ForeColor = System.Drawing.Color.Black
        Me.Button39.Name = "Button39"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button17
        '
        resources.ApplyResources(Me.Button17, "Button17")
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Name = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button38
        '
        resources.ApplyResources(Me.Button38, "Button38")
        Me.Button38.ForeColor = System.Drawing.Color.Black
        Me.Button38.Name = "Button38"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'NumericUpDown31
        '
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.DecimalPlaces = 1
        Me.NumericUpDown31.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown31.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown30
        '
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.DecimalPlaces = 1
        Me.NumericUpDown30.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown30.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown29
        '
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.DecimalPlaces = 1
        Me.NumericUpDown29.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown29.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown28
        '
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.DecimalPlaces = 1
        Me.NumericUpDown28.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown28.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown27
        '
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.DecimalPlaces = 1
        Me.NumericUpDown27.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown27.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown26
        '
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.DecimalPlaces = 1
        Me.NumericUpDown26.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown26.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown25
        '
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.DecimalPlaces = 1
        Me.NumericUpDown25.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown25.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown24
        '
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.DecimalPlaces = 1
        Me.NumericUpDown24.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'NumericUpDown23
        '
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.DecimalPlaces = 1
        Me.NumericUpDown23.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown23.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button31
        '
        resources.ApplyResources(Me.Button31, "Button31")
        Me.Button31.ForeColor = System.Drawing.Color.Black
        Me.Button31.Name = "Button31"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'NumericUpDown22
        '
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.DecimalPlaces = 1
        Me.NumericUpDown22.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown22.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button30
        '
        resources.ApplyResources(Me.Button30, "Button30")
        Me.Button30.ForeColor = System.Drawing.Color.Black
        Me.Button30.Name = "Button30"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'NumericUpDown21
        '
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.DecimalPlaces = 1
        Me.NumericUpDown21.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown21.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button29
        '
        resources.ApplyResources(Me.Button29, "Button29")
        Me.Button29.ForeColor = System.Drawing.Color.Black
        Me.Button29.Name = "Button29"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'NumericUpDown20
        '
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.DecimalPlaces = 1
        Me.NumericUpDown20.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button28
        '
        resources.ApplyResources(Me.Button28, "Button28")
        Me.Button28.ForeColor = System.Drawing.Color.Black
        Me.Button28.Name = "Button28"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'NumericUpDown19
        '
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.DecimalPlaces = 1
        Me.NumericUpDown19.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown19.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button27
        '
        resources.ApplyResources(Me.Button27, "Button27")
        Me.Button27.ForeColor = System.Drawing.Color.Black
        Me.Button27.Name = "Button27"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.Purple
        Me.Label62.Name = "Label62"
        '
        'NumericUpDown18
        '
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.DecimalPlaces = 1
        Me.NumericUpDown18.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown18.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button26
        '
        resources.ApplyResources(Me.Button26, "Button26")
        Me.Button26.ForeColor = System.Drawing.Color.Black
        Me.Button26.Name = "Button26"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.Purple
        Me.Label60.Name = "Label60"
        '
        'NumericUpDown17
        '
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.NumericUpDown17.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown17.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Button25
        '
        resources.ApplyResources(Me.Button25, "Button25")
        Me.Button25.ForeColor = System.Drawing.Color.Black
        Me.Button25.Name = "Button25"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.Purple
        Me.Label58.Name = "Label58"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Name = "Label35"
        '
        'Button24
        '
        resources.ApplyResources(Me.Button24, "Button24")
        Me.Button24.ForeColor = System.Drawing.Color.Black
        Me.Button24.Name = "Button24"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Name = "Label61"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.Purple
        Me.Label56.Name = "Label56"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.Purple
        Me.Label36.Name = "Label36"
        '
        'Button23
        '
        resources.ApplyResources(Me.Button23, "Button23")
        Me.Button23.ForeColor = System.Drawing.Color.Black
        Me.Button23.Name = "Button23"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Name = "Label59"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.Purple
        Me.Label54.Name = "Label54"
        '
        'Button18
        '
        resources.ApplyResources(Me.Button18, "Button18")
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Name = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button22
        '
        resources.ApplyResources(Me.Button22, "Button22")
        Me.Button22.ForeColor = System.Drawing.Color.Black
        Me.Button22.Name = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Name = "Label57"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.Purple
        Me.Label52.Name = "Label52"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Name = "Label37"
        '
        'Button21
        '
        resources.ApplyResources(Me.Button21, "Button21")
        Me.Button21.ForeColor = System.Drawing.Color.Black
        Me.Button21.Name = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Name = "Label55"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.Purple
        Me.Label50.Name = "Label50"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.Purple
        Me.Label38.Name = "Label38"
        '
        'Button20
        '
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.ForeColor = System.Drawing.Color.Black
        Me.Button20.Name = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Name = "Label53"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.Purple
        Me.Label48.Name = "Label48"
        '
        'Button19
        '
        resources.ApplyResources(Me.Button19, "Button19")
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Name = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Name = "Label39"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Name = "Label51"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.Purple
        Me.Label46.Name = "Label46"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.Purple
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Name = "Label41"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Name = "Label49"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.Purple
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.Purple
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Name = "Label43"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Name = "Label47"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Name = "Label45"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Button37)
        Me.GroupBox1.Controls.Add(Me.Button36)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.DecimalPlaces = 1
        Me.NumericUpDown12.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'NumericUpDown13
        '
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        '
        'NumericUpDown15
        '
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.DecimalPlaces = 1
        Me.NumericUpDown15.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        '
        'NumericUpDown14
        '
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.DecimalPlaces = 1
        Me.NumericUpDown14.ForeColor = System.Drawing.Color.Green
        Me.NumericUpDown14.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Name = "Label29"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Name = "Label27"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        '
        'Button37
        '
        resources.ApplyResources(Me.Button37, "Button37")
        Me.Button37.ForeColor = System.Drawing.Color.Black
        Me.Button37.Name = "Button37"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button36
        '
        resources.ApplyResources(Me.Button36, "Button36")
        Me.Button36.ForeColor = System.Drawing.Color.Black
        Me.Button36.Name = "Button36"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button12
        '
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Name = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button15
        '
        resources.ApplyResources(Me.Button15, "Button15")
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Name = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        resources.ApplyResources(Me.Button14, "Button14")
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Name = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.Purple
        Me.Label30.Name = "Label30"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.Purple
        Me.Label28.Name = "Label28"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.Purple
        Me.Label26.Name = "Label26"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.Purple
        Me.Label24.Name = "Label24"
        '
        'Button13
        '
        resources.ApplyResources(Me.Button13, "Button13")
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Name = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Frm_Calibrate_VoltCurrent
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Calibrate_VoltCurrent"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown36 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
End Class
