<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Start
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DateTimePicker16 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker14 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker12 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker15 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker11 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ComboBox001 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ComboBox002 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ComboBox003 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox004 = New System.Windows.Forms.ComboBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox005 = New System.Windows.Forms.ComboBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(5, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 642)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel20)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(4, 209)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(733, 426)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "自定义每周"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label31)
        Me.Panel20.Controls.Add(Me.Label32)
        Me.Panel20.Controls.Add(Me.Label30)
        Me.Panel20.Controls.Add(Me.Label28)
        Me.Panel20.Controls.Add(Me.Label29)
        Me.Panel20.Controls.Add(Me.Label27)
        Me.Panel20.Controls.Add(Me.Label26)
        Me.Panel20.Controls.Add(Me.NumericUpDown16)
        Me.Panel20.Controls.Add(Me.NumericUpDown14)
        Me.Panel20.Controls.Add(Me.NumericUpDown12)
        Me.Panel20.Controls.Add(Me.NumericUpDown10)
        Me.Panel20.Controls.Add(Me.NumericUpDown8)
        Me.Panel20.Controls.Add(Me.NumericUpDown6)
        Me.Panel20.Controls.Add(Me.NumericUpDown4)
        Me.Panel20.Controls.Add(Me.NumericUpDown2)
        Me.Panel20.Controls.Add(Me.NumericUpDown15)
        Me.Panel20.Controls.Add(Me.NumericUpDown13)
        Me.Panel20.Controls.Add(Me.NumericUpDown11)
        Me.Panel20.Controls.Add(Me.NumericUpDown9)
        Me.Panel20.Controls.Add(Me.NumericUpDown7)
        Me.Panel20.Controls.Add(Me.NumericUpDown5)
        Me.Panel20.Controls.Add(Me.NumericUpDown3)
        Me.Panel20.Controls.Add(Me.NumericUpDown1)
        Me.Panel20.Controls.Add(Me.Label19)
        Me.Panel20.Controls.Add(Me.Label17)
        Me.Panel20.Controls.Add(Me.Label15)
        Me.Panel20.Controls.Add(Me.Label13)
        Me.Panel20.Controls.Add(Me.Label11)
        Me.Panel20.Controls.Add(Me.Label7)
        Me.Panel20.Controls.Add(Me.Label24)
        Me.Panel20.Controls.Add(Me.Label25)
        Me.Panel20.Controls.Add(Me.Label18)
        Me.Panel20.Controls.Add(Me.Label16)
        Me.Panel20.Controls.Add(Me.Label14)
        Me.Panel20.Controls.Add(Me.Label12)
        Me.Panel20.Controls.Add(Me.Label10)
        Me.Panel20.Controls.Add(Me.Label4)
        Me.Panel20.Controls.Add(Me.Label9)
        Me.Panel20.Controls.Add(Me.Label8)
        Me.Panel20.Controls.Add(Me.DateTimePicker16)
        Me.Panel20.Controls.Add(Me.DateTimePicker14)
        Me.Panel20.Controls.Add(Me.DateTimePicker12)
        Me.Panel20.Controls.Add(Me.DateTimePicker10)
        Me.Panel20.Controls.Add(Me.DateTimePicker8)
        Me.Panel20.Controls.Add(Me.DateTimePicker6)
        Me.Panel20.Controls.Add(Me.DateTimePicker4)
        Me.Panel20.Controls.Add(Me.DateTimePicker2)
        Me.Panel20.Controls.Add(Me.DateTimePicker15)
        Me.Panel20.Controls.Add(Me.DateTimePicker13)
        Me.Panel20.Controls.Add(Me.DateTimePicker11)
        Me.Panel20.Controls.Add(Me.DateTimePicker9)
        Me.Panel20.Controls.Add(Me.DateTimePicker7)
        Me.Panel20.Controls.Add(Me.DateTimePicker5)
        Me.Panel20.Controls.Add(Me.DateTimePicker3)
        Me.Panel20.Controls.Add(Me.DateTimePicker1)
        Me.Panel20.Controls.Add(Me.ComboBox16)
        Me.Panel20.Controls.Add(Me.ComboBox14)
        Me.Panel20.Controls.Add(Me.ComboBox12)
        Me.Panel20.Controls.Add(Me.ComboBox10)
        Me.Panel20.Controls.Add(Me.ComboBox8)
        Me.Panel20.Controls.Add(Me.ComboBox6)
        Me.Panel20.Controls.Add(Me.ComboBox4)
        Me.Panel20.Controls.Add(Me.ComboBox15)
        Me.Panel20.Controls.Add(Me.ComboBox13)
        Me.Panel20.Controls.Add(Me.ComboBox11)
        Me.Panel20.Controls.Add(Me.ComboBox9)
        Me.Panel20.Controls.Add(Me.ComboBox7)
        Me.Panel20.Controls.Add(Me.ComboBox5)
        Me.Panel20.Controls.Add(Me.ComboBox2)
        Me.Panel20.Controls.Add(Me.ComboBox3)
        Me.Panel20.Controls.Add(Me.ComboBox1)
        Me.Panel20.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel20.Location = New System.Drawing.Point(5, 19)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(722, 400)
        Me.Panel20.TabIndex = 12
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(626, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 30)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "持续时间(分)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(8, 376)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(238, 14)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "注：持续时间为0时，该项设置不使能"
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(528, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 30)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "开机时刻(hh:mm)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(246, 11)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 30)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "持续时间(分)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(428, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 30)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "开机时刻(日)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(139, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 30)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = "开机时刻(hh:mm)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(41, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 30)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "开机时刻(日)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Location = New System.Drawing.Point(630, 329)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown16.TabIndex = 91
        Me.NumericUpDown16.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Location = New System.Drawing.Point(630, 287)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown14.TabIndex = 91
        Me.NumericUpDown14.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Location = New System.Drawing.Point(630, 244)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown12.TabIndex = 91
        Me.NumericUpDown12.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(630, 202)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown10.TabIndex = 91
        Me.NumericUpDown10.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(630, 162)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown8.TabIndex = 91
        Me.NumericUpDown8.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(630, 123)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown6.TabIndex = 91
        Me.NumericUpDown6.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(630, 84)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown4.TabIndex = 91
        Me.NumericUpDown4.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(630, 44)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown2.TabIndex = 90
        Me.NumericUpDown2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Location = New System.Drawing.Point(250, 329)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown15.TabIndex = 83
        Me.NumericUpDown15.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Location = New System.Drawing.Point(250, 287)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown13.TabIndex = 83
        Me.NumericUpDown13.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Location = New System.Drawing.Point(250, 244)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown11.TabIndex = 83
        Me.NumericUpDown11.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(250, 202)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown9.TabIndex = 83
        Me.NumericUpDown9.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(250, 162)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown7.TabIndex = 83
        Me.NumericUpDown7.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(250, 123)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown5.TabIndex = 83
        Me.NumericUpDown5.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(250, 84)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown3.TabIndex = 83
        Me.NumericUpDown3.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(250, 44)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDown1.TabIndex = 82
        Me.NumericUpDown1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(390, 333)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 14)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "16"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(390, 291)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 14)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "14"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(390, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 14)
        Me.Label15.TabIndex = 75
        Me.Label15.Text = "12"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(390, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 14)
        Me.Label13.TabIndex = 75
        Me.Label13.Text = "10"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(390, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 14)
        Me.Label11.TabIndex = 75
        Me.Label11.Text = "8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(390, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 14)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "6"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(390, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 14)
        Me.Label24.TabIndex = 75
        Me.Label24.Text = "4"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(390, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 14)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(7, 333)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 14)
        Me.Label18.TabIndex = 67
        Me.Label18.Text = "15"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(7, 291)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 14)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "13"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(7, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 14)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "11"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(7, 206)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 14)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "9"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(7, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 14)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "7"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(7, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 14)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "5"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(7, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 14)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "3"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(7, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 14)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "1"
        '
        'DateTimePicker16
        '
        Me.DateTimePicker16.CustomFormat = "HH:mm"
        Me.DateTimePicker16.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker16.Location = New System.Drawing.Point(530, 329)
        Me.DateTimePicker16.Name = "DateTimePicker16"
        Me.DateTimePicker16.ShowUpDown = True
        Me.DateTimePicker16.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker16.TabIndex = 52
        Me.DateTimePicker16.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker14
        '
        Me.DateTimePicker14.CustomFormat = "HH:mm"
        Me.DateTimePicker14.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker14.Location = New System.Drawing.Point(530, 287)
        Me.DateTimePicker14.Name = "DateTimePicker14"
        Me.DateTimePicker14.ShowUpDown = True
        Me.DateTimePicker14.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker14.TabIndex = 52
        Me.DateTimePicker14.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker12
        '
        Me.DateTimePicker12.CustomFormat = "HH:mm"
        Me.DateTimePicker12.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker12.Location = New System.Drawing.Point(530, 244)
        Me.DateTimePicker12.Name = "DateTimePicker12"
        Me.DateTimePicker12.ShowUpDown = True
        Me.DateTimePicker12.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker12.TabIndex = 52
        Me.DateTimePicker12.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker10
        '
        Me.DateTimePicker10.CustomFormat = "HH:mm"
        Me.DateTimePicker10.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker10.Location = New System.Drawing.Point(530, 202)
        Me.DateTimePicker10.Name = "DateTimePicker10"
        Me.DateTimePicker10.ShowUpDown = True
        Me.DateTimePicker10.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker10.TabIndex = 52
        Me.DateTimePicker10.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker8
        '
        Me.DateTimePicker8.CustomFormat = "HH:mm"
        Me.DateTimePicker8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker8.Location = New System.Drawing.Point(530, 162)
        Me.DateTimePicker8.Name = "DateTimePicker8"
        Me.DateTimePicker8.ShowUpDown = True
        Me.DateTimePicker8.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker8.TabIndex = 52
        Me.DateTimePicker8.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.CustomFormat = "HH:mm"
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker6.Location = New System.Drawing.Point(530, 123)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.ShowUpDown = True
        Me.DateTimePicker6.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker6.TabIndex = 52
        Me.DateTimePicker6.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.CustomFormat = "HH:mm"
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4.Location = New System.Drawing.Point(530, 84)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.ShowUpDown = True
        Me.DateTimePicker4.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker4.TabIndex = 52
        Me.DateTimePicker4.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "HH:mm"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(530, 44)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker2.TabIndex = 50
        Me.DateTimePicker2.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker15
        '
        Me.DateTimePicker15.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker15.CustomFormat = "HH:mm"
        Me.DateTimePicker15.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker15.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker15.Location = New System.Drawing.Point(150, 329)
        Me.DateTimePicker15.Name = "DateTimePicker15"
        Me.DateTimePicker15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker15.ShowUpDown = True
        Me.DateTimePicker15.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker15.TabIndex = 36
        Me.DateTimePicker15.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker13
        '
        Me.DateTimePicker13.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker13.CustomFormat = "HH:mm"
        Me.DateTimePicker13.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker13.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker13.Location = New System.Drawing.Point(150, 287)
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker13.ShowUpDown = True
        Me.DateTimePicker13.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker13.TabIndex = 36
        Me.DateTimePicker13.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker11
        '
        Me.DateTimePicker11.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker11.CustomFormat = "HH:mm"
        Me.DateTimePicker11.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker11.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker11.Location = New System.Drawing.Point(150, 244)
        Me.DateTimePicker11.Name = "DateTimePicker11"
        Me.DateTimePicker11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker11.ShowUpDown = True
        Me.DateTimePicker11.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker11.TabIndex = 36
        Me.DateTimePicker11.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker9
        '
        Me.DateTimePicker9.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker9.CustomFormat = "HH:mm"
        Me.DateTimePicker9.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker9.Location = New System.Drawing.Point(150, 202)
        Me.DateTimePicker9.Name = "DateTimePicker9"
        Me.DateTimePicker9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker9.ShowUpDown = True
        Me.DateTimePicker9.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker9.TabIndex = 36
        Me.DateTimePicker9.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker7.CustomFormat = "HH:mm"
        Me.DateTimePicker7.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker7.Location = New System.Drawing.Point(150, 162)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker7.ShowUpDown = True
        Me.DateTimePicker7.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker7.TabIndex = 36
        Me.DateTimePicker7.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker5.CustomFormat = "HH:mm"
        Me.DateTimePicker5.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.Location = New System.Drawing.Point(150, 123)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker5.ShowUpDown = True
        Me.DateTimePicker5.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker5.TabIndex = 36
        Me.DateTimePicker5.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker3.CustomFormat = "HH:mm"
        Me.DateTimePicker3.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(150, 84)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker3.TabIndex = 36
        Me.DateTimePicker3.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateTimePicker1.CustomFormat = "HH:mm"
        Me.DateTimePicker1.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(150, 44)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(72, 21)
        Me.DateTimePicker1.TabIndex = 34
        Me.DateTimePicker1.Value = New Date(2012, 6, 7, 0, 0, 0, 0)
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(424, 330)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox16.TabIndex = 26
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(424, 287)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox14.TabIndex = 26
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(424, 244)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox12.TabIndex = 26
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(424, 202)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox10.TabIndex = 26
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(424, 163)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox8.TabIndex = 26
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(424, 124)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox6.TabIndex = 26
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(424, 85)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox4.TabIndex = 26
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(37, 330)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox15.TabIndex = 18
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(37, 287)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox13.TabIndex = 18
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(37, 244)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox11.TabIndex = 18
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(37, 202)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox9.TabIndex = 18
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(37, 163)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox7.TabIndex = 18
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(37, 124)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox5.TabIndex = 18
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(424, 44)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox2.TabIndex = 25
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(37, 85)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox3.TabIndex = 18
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(37, 44)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox1.TabIndex = 17
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(733, 200)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 19)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(727, 178)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ComboBox001)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(0, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(721, 27)
        Me.Panel3.TabIndex = 0
        '
        'ComboBox001
        '
        Me.ComboBox001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox001.FormattingEnabled = True
        Me.ComboBox001.Location = New System.Drawing.Point(155, 2)
        Me.ComboBox001.Name = "ComboBox001"
        Me.ComboBox001.Size = New System.Drawing.Size(192, 22)
        Me.ComboBox001.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(10, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "带载设置"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ComboBox002)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(0, 29)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(721, 27)
        Me.Panel4.TabIndex = 0
        '
        'ComboBox002
        '
        Me.ComboBox002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox002.FormattingEnabled = True
        Me.ComboBox002.Location = New System.Drawing.Point(155, 2)
        Me.ComboBox002.Name = "ComboBox002"
        Me.ComboBox002.Size = New System.Drawing.Size(192, 22)
        Me.ComboBox002.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(10, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 14)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "循环选择"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ComboBox003)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Location = New System.Drawing.Point(0, 57)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(721, 27)
        Me.Panel6.TabIndex = 0
        '
        'ComboBox003
        '
        Me.ComboBox003.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox003.FormattingEnabled = True
        Me.ComboBox003.Location = New System.Drawing.Point(155, 2)
        Me.ComboBox003.Name = "ComboBox003"
        Me.ComboBox003.Size = New System.Drawing.Size(192, 22)
        Me.ComboBox003.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(10, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 14)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "开机时刻(日)"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.ComboBox004)
        Me.Panel7.Location = New System.Drawing.Point(0, 85)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(721, 27)
        Me.Panel7.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(10, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 14)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "开机时刻(时)"
        '
        'ComboBox004
        '
        Me.ComboBox004.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox004.FormattingEnabled = True
        Me.ComboBox004.Location = New System.Drawing.Point(155, 2)
        Me.ComboBox004.Name = "ComboBox004"
        Me.ComboBox004.Size = New System.Drawing.Size(192, 22)
        Me.ComboBox004.TabIndex = 6
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.ComboBox005)
        Me.Panel8.Location = New System.Drawing.Point(0, 113)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(721, 27)
        Me.Panel8.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(10, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 14)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "开机时刻(分)"
        '
        'ComboBox005
        '
        Me.ComboBox005.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox005.FormattingEnabled = True
        Me.ComboBox005.Location = New System.Drawing.Point(155, 2)
        Me.ComboBox005.Name = "ComboBox005"
        Me.ComboBox005.Size = New System.Drawing.Size(192, 22)
        Me.ComboBox005.TabIndex = 16
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.EditConfig_1)
        Me.Panel9.Location = New System.Drawing.Point(0, 141)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(721, 34)
        Me.Panel9.TabIndex = 0
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "持续运行时间"
        Me.EditConfig_1.CNTScale = 1L
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 30000.0R
        Me.EditConfig_1.CNumMin = 0.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CNumRightMove = 20L
        Me.EditConfig_1.CRange = "(0-30000)min"
        Me.EditConfig_1.CRangeRightMove = 0L
        Me.EditConfig_1.CTrackMax = 30000.0R
        Me.EditConfig_1.CTrackMin = 0.0R
        Me.EditConfig_1.CUnit = "min"
        Me.EditConfig_1.CValue = 0L
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.Num
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(9, 3)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_1.TabIndex = 17
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(3, 76)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(721, 27)
        Me.Panel5.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(9, -1)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "定时开机"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Frm_Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 666)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Start"
        Me.Text = "Frm_Start"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox005 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox004 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox003 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox002 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox001 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker15 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
End Class
