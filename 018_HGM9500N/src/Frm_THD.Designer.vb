Partial Class Frm_THD
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.G1 = New System.Windows.Forms.GroupBox
    Me.GL1 = New System.Windows.Forms.GroupBox
    Me.L1_1 = New System.Windows.Forms.Label
    Me.L1_2 = New System.Windows.Forms.Label
    Me.L1_4 = New System.Windows.Forms.Label
    Me.L1_3 = New System.Windows.Forms.Label
    Me.L1_8 = New System.Windows.Forms.Label
    Me.L1_7 = New System.Windows.Forms.Label
    Me.L1_6 = New System.Windows.Forms.Label
    Me.L1_5 = New System.Windows.Forms.Label
    Me.L1_16 = New System.Windows.Forms.Label
    Me.L1_15 = New System.Windows.Forms.Label
    Me.L1_14 = New System.Windows.Forms.Label
    Me.L1_13 = New System.Windows.Forms.Label
    Me.L1_12 = New System.Windows.Forms.Label
    Me.L1_11 = New System.Windows.Forms.Label
    Me.L1_10 = New System.Windows.Forms.Label
    Me.L1_9 = New System.Windows.Forms.Label
    Me.L1_21 = New System.Windows.Forms.Label
    Me.L1_20 = New System.Windows.Forms.Label
    Me.L1_19 = New System.Windows.Forms.Label
    Me.L1_18 = New System.Windows.Forms.Label
    Me.L1_17 = New System.Windows.Forms.Label
    Me.GL2 = New System.Windows.Forms.GroupBox
    Me.L2_21 = New System.Windows.Forms.Label
    Me.L2_20 = New System.Windows.Forms.Label
    Me.L2_19 = New System.Windows.Forms.Label
    Me.L2_18 = New System.Windows.Forms.Label
    Me.L2_17 = New System.Windows.Forms.Label
    Me.L2_16 = New System.Windows.Forms.Label
    Me.L2_15 = New System.Windows.Forms.Label
    Me.L2_14 = New System.Windows.Forms.Label
    Me.L2_13 = New System.Windows.Forms.Label
    Me.L2_12 = New System.Windows.Forms.Label
    Me.L2_11 = New System.Windows.Forms.Label
    Me.L2_10 = New System.Windows.Forms.Label
    Me.L2_9 = New System.Windows.Forms.Label
    Me.L2_8 = New System.Windows.Forms.Label
    Me.L2_7 = New System.Windows.Forms.Label
    Me.L2_6 = New System.Windows.Forms.Label
    Me.L2_5 = New System.Windows.Forms.Label
    Me.L2_4 = New System.Windows.Forms.Label
    Me.L2_3 = New System.Windows.Forms.Label
    Me.L2_2 = New System.Windows.Forms.Label
    Me.L2_1 = New System.Windows.Forms.Label
    Me.GL3 = New System.Windows.Forms.GroupBox
    Me.Label83 = New System.Windows.Forms.Label
    Me.L3_21 = New System.Windows.Forms.Label
    Me.Label85 = New System.Windows.Forms.Label
    Me.L3_20 = New System.Windows.Forms.Label
    Me.Label87 = New System.Windows.Forms.Label
    Me.L3_19 = New System.Windows.Forms.Label
    Me.Label89 = New System.Windows.Forms.Label
    Me.L3_18 = New System.Windows.Forms.Label
    Me.Label91 = New System.Windows.Forms.Label
    Me.L3_17 = New System.Windows.Forms.Label
    Me.Label93 = New System.Windows.Forms.Label
    Me.L3_16 = New System.Windows.Forms.Label
    Me.Label95 = New System.Windows.Forms.Label
    Me.L3_15 = New System.Windows.Forms.Label
    Me.Label97 = New System.Windows.Forms.Label
    Me.L3_14 = New System.Windows.Forms.Label
    Me.Label99 = New System.Windows.Forms.Label
    Me.L3_13 = New System.Windows.Forms.Label
    Me.Label101 = New System.Windows.Forms.Label
    Me.L3_12 = New System.Windows.Forms.Label
    Me.Label103 = New System.Windows.Forms.Label
    Me.L3_11 = New System.Windows.Forms.Label
    Me.Label105 = New System.Windows.Forms.Label
    Me.L3_10 = New System.Windows.Forms.Label
    Me.Label107 = New System.Windows.Forms.Label
    Me.L3_9 = New System.Windows.Forms.Label
    Me.Label109 = New System.Windows.Forms.Label
    Me.L3_8 = New System.Windows.Forms.Label
    Me.Label111 = New System.Windows.Forms.Label
    Me.L3_7 = New System.Windows.Forms.Label
    Me.Label113 = New System.Windows.Forms.Label
    Me.L3_6 = New System.Windows.Forms.Label
    Me.Label115 = New System.Windows.Forms.Label
    Me.L3_5 = New System.Windows.Forms.Label
    Me.Label117 = New System.Windows.Forms.Label
    Me.L3_4 = New System.Windows.Forms.Label
    Me.Label119 = New System.Windows.Forms.Label
    Me.L3_3 = New System.Windows.Forms.Label
    Me.Label121 = New System.Windows.Forms.Label
    Me.L3_2 = New System.Windows.Forms.Label
    Me.Label123 = New System.Windows.Forms.Label
    Me.L3_1 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.Label14 = New System.Windows.Forms.Label
    Me.Label16 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.Label20 = New System.Windows.Forms.Label
    Me.Label22 = New System.Windows.Forms.Label
    Me.Label24 = New System.Windows.Forms.Label
    Me.Label26 = New System.Windows.Forms.Label
    Me.Label28 = New System.Windows.Forms.Label
    Me.Label30 = New System.Windows.Forms.Label
    Me.Label32 = New System.Windows.Forms.Label
    Me.Label34 = New System.Windows.Forms.Label
    Me.Label36 = New System.Windows.Forms.Label
    Me.Label38 = New System.Windows.Forms.Label
    Me.Label40 = New System.Windows.Forms.Label
    Me.Label41 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label11 = New System.Windows.Forms.Label
    Me.Label13 = New System.Windows.Forms.Label
    Me.Label15 = New System.Windows.Forms.Label
    Me.Label17 = New System.Windows.Forms.Label
    Me.Label19 = New System.Windows.Forms.Label
    Me.Label21 = New System.Windows.Forms.Label
    Me.Label23 = New System.Windows.Forms.Label
    Me.Label25 = New System.Windows.Forms.Label
    Me.Label27 = New System.Windows.Forms.Label
    Me.Label29 = New System.Windows.Forms.Label
    Me.Label31 = New System.Windows.Forms.Label
    Me.Label33 = New System.Windows.Forms.Label
    Me.Label35 = New System.Windows.Forms.Label
    Me.Label37 = New System.Windows.Forms.Label
    Me.Label39 = New System.Windows.Forms.Label
    Me.Label42 = New System.Windows.Forms.Label
    Me.G1.SuspendLayout()
    Me.GL1.SuspendLayout()
    Me.GL2.SuspendLayout()
    Me.GL3.SuspendLayout()
    Me.SuspendLayout()
    '
    'Timer1
    '
    Me.Timer1.Enabled = True
    Me.Timer1.Interval = 200
    '
    'G1
    '
    Me.G1.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.G1.Controls.Add(Me.GL3)
    Me.G1.Controls.Add(Me.GL2)
    Me.G1.Controls.Add(Me.GL1)
    Me.G1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.G1.ForeColor = System.Drawing.Color.Blue
    Me.G1.Location = New System.Drawing.Point(12, 12)
    Me.G1.Name = "G1"
    Me.G1.Size = New System.Drawing.Size(958, 632)
    Me.G1.TabIndex = 58
    Me.G1.TabStop = False
    Me.G1.Text = "谐波分析"
    '
    'GL1
    '
    Me.GL1.Controls.Add(Me.Label1)
    Me.GL1.Controls.Add(Me.Label3)
    Me.GL1.Controls.Add(Me.Label5)
    Me.GL1.Controls.Add(Me.Label7)
    Me.GL1.Controls.Add(Me.Label9)
    Me.GL1.Controls.Add(Me.Label11)
    Me.GL1.Controls.Add(Me.Label13)
    Me.GL1.Controls.Add(Me.Label15)
    Me.GL1.Controls.Add(Me.Label17)
    Me.GL1.Controls.Add(Me.Label19)
    Me.GL1.Controls.Add(Me.Label21)
    Me.GL1.Controls.Add(Me.Label23)
    Me.GL1.Controls.Add(Me.Label25)
    Me.GL1.Controls.Add(Me.Label27)
    Me.GL1.Controls.Add(Me.Label29)
    Me.GL1.Controls.Add(Me.Label31)
    Me.GL1.Controls.Add(Me.Label33)
    Me.GL1.Controls.Add(Me.Label35)
    Me.GL1.Controls.Add(Me.Label37)
    Me.GL1.Controls.Add(Me.Label39)
    Me.GL1.Controls.Add(Me.Label42)
    Me.GL1.Controls.Add(Me.L1_21)
    Me.GL1.Controls.Add(Me.L1_20)
    Me.GL1.Controls.Add(Me.L1_19)
    Me.GL1.Controls.Add(Me.L1_18)
    Me.GL1.Controls.Add(Me.L1_17)
    Me.GL1.Controls.Add(Me.L1_16)
    Me.GL1.Controls.Add(Me.L1_15)
    Me.GL1.Controls.Add(Me.L1_14)
    Me.GL1.Controls.Add(Me.L1_13)
    Me.GL1.Controls.Add(Me.L1_12)
    Me.GL1.Controls.Add(Me.L1_11)
    Me.GL1.Controls.Add(Me.L1_10)
    Me.GL1.Controls.Add(Me.L1_9)
    Me.GL1.Controls.Add(Me.L1_8)
    Me.GL1.Controls.Add(Me.L1_7)
    Me.GL1.Controls.Add(Me.L1_6)
    Me.GL1.Controls.Add(Me.L1_5)
    Me.GL1.Controls.Add(Me.L1_4)
    Me.GL1.Controls.Add(Me.L1_3)
    Me.GL1.Controls.Add(Me.L1_2)
    Me.GL1.Controls.Add(Me.L1_1)
    Me.GL1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.GL1.ForeColor = System.Drawing.Color.Blue
    Me.GL1.Location = New System.Drawing.Point(49, 25)
    Me.GL1.Name = "GL1"
    Me.GL1.Size = New System.Drawing.Size(185, 586)
    Me.GL1.TabIndex = 0
    Me.GL1.TabStop = False
    Me.GL1.Text = "L1"
    '
    'L1_1
    '
    Me.L1_1.BackColor = System.Drawing.Color.Khaki
    Me.L1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_1.ForeColor = System.Drawing.Color.Black
    Me.L1_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_1.Location = New System.Drawing.Point(65, 29)
    Me.L1_1.Name = "L1_1"
    Me.L1_1.Size = New System.Drawing.Size(83, 17)
    Me.L1_1.TabIndex = 34
    Me.L1_1.Text = "0"
    Me.L1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_2
    '
    Me.L1_2.BackColor = System.Drawing.Color.Khaki
    Me.L1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_2.ForeColor = System.Drawing.Color.Black
    Me.L1_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_2.Location = New System.Drawing.Point(65, 55)
    Me.L1_2.Name = "L1_2"
    Me.L1_2.Size = New System.Drawing.Size(83, 17)
    Me.L1_2.TabIndex = 36
    Me.L1_2.Text = "0"
    Me.L1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_4
    '
    Me.L1_4.BackColor = System.Drawing.Color.Khaki
    Me.L1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_4.ForeColor = System.Drawing.Color.Black
    Me.L1_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_4.Location = New System.Drawing.Point(65, 107)
    Me.L1_4.Name = "L1_4"
    Me.L1_4.Size = New System.Drawing.Size(83, 17)
    Me.L1_4.TabIndex = 40
    Me.L1_4.Text = "0"
    Me.L1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_3
    '
    Me.L1_3.BackColor = System.Drawing.Color.Khaki
    Me.L1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_3.ForeColor = System.Drawing.Color.Black
    Me.L1_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_3.Location = New System.Drawing.Point(65, 81)
    Me.L1_3.Name = "L1_3"
    Me.L1_3.Size = New System.Drawing.Size(83, 17)
    Me.L1_3.TabIndex = 38
    Me.L1_3.Text = "0"
    Me.L1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_8
    '
    Me.L1_8.BackColor = System.Drawing.Color.Khaki
    Me.L1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_8.ForeColor = System.Drawing.Color.Black
    Me.L1_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_8.Location = New System.Drawing.Point(65, 212)
    Me.L1_8.Name = "L1_8"
    Me.L1_8.Size = New System.Drawing.Size(83, 17)
    Me.L1_8.TabIndex = 48
    Me.L1_8.Text = "0"
    Me.L1_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_7
    '
    Me.L1_7.BackColor = System.Drawing.Color.Khaki
    Me.L1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_7.ForeColor = System.Drawing.Color.Black
    Me.L1_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_7.Location = New System.Drawing.Point(65, 186)
    Me.L1_7.Name = "L1_7"
    Me.L1_7.Size = New System.Drawing.Size(83, 17)
    Me.L1_7.TabIndex = 46
    Me.L1_7.Text = "0"
    Me.L1_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_6
    '
    Me.L1_6.BackColor = System.Drawing.Color.Khaki
    Me.L1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_6.ForeColor = System.Drawing.Color.Black
    Me.L1_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_6.Location = New System.Drawing.Point(65, 160)
    Me.L1_6.Name = "L1_6"
    Me.L1_6.Size = New System.Drawing.Size(83, 17)
    Me.L1_6.TabIndex = 44
    Me.L1_6.Text = "0"
    Me.L1_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_5
    '
    Me.L1_5.BackColor = System.Drawing.Color.Khaki
    Me.L1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_5.ForeColor = System.Drawing.Color.Black
    Me.L1_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_5.Location = New System.Drawing.Point(65, 134)
    Me.L1_5.Name = "L1_5"
    Me.L1_5.Size = New System.Drawing.Size(83, 17)
    Me.L1_5.TabIndex = 42
    Me.L1_5.Text = "0"
    Me.L1_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_16
    '
    Me.L1_16.BackColor = System.Drawing.Color.Khaki
    Me.L1_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_16.ForeColor = System.Drawing.Color.Black
    Me.L1_16.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_16.Location = New System.Drawing.Point(65, 421)
    Me.L1_16.Name = "L1_16"
    Me.L1_16.Size = New System.Drawing.Size(83, 17)
    Me.L1_16.TabIndex = 64
    Me.L1_16.Text = "0"
    Me.L1_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_15
    '
    Me.L1_15.BackColor = System.Drawing.Color.Khaki
    Me.L1_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_15.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_15.ForeColor = System.Drawing.Color.Black
    Me.L1_15.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_15.Location = New System.Drawing.Point(65, 395)
    Me.L1_15.Name = "L1_15"
    Me.L1_15.Size = New System.Drawing.Size(83, 17)
    Me.L1_15.TabIndex = 62
    Me.L1_15.Text = "0"
    Me.L1_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_14
    '
    Me.L1_14.BackColor = System.Drawing.Color.Khaki
    Me.L1_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_14.ForeColor = System.Drawing.Color.Black
    Me.L1_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_14.Location = New System.Drawing.Point(65, 369)
    Me.L1_14.Name = "L1_14"
    Me.L1_14.Size = New System.Drawing.Size(83, 17)
    Me.L1_14.TabIndex = 60
    Me.L1_14.Text = "0"
    Me.L1_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_13
    '
    Me.L1_13.BackColor = System.Drawing.Color.Khaki
    Me.L1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_13.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_13.ForeColor = System.Drawing.Color.Black
    Me.L1_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_13.Location = New System.Drawing.Point(65, 343)
    Me.L1_13.Name = "L1_13"
    Me.L1_13.Size = New System.Drawing.Size(83, 17)
    Me.L1_13.TabIndex = 58
    Me.L1_13.Text = "0"
    Me.L1_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_12
    '
    Me.L1_12.BackColor = System.Drawing.Color.Khaki
    Me.L1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_12.ForeColor = System.Drawing.Color.Black
    Me.L1_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_12.Location = New System.Drawing.Point(65, 316)
    Me.L1_12.Name = "L1_12"
    Me.L1_12.Size = New System.Drawing.Size(83, 17)
    Me.L1_12.TabIndex = 56
    Me.L1_12.Text = "0"
    Me.L1_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_11
    '
    Me.L1_11.BackColor = System.Drawing.Color.Khaki
    Me.L1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_11.ForeColor = System.Drawing.Color.Black
    Me.L1_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_11.Location = New System.Drawing.Point(65, 290)
    Me.L1_11.Name = "L1_11"
    Me.L1_11.Size = New System.Drawing.Size(83, 17)
    Me.L1_11.TabIndex = 54
    Me.L1_11.Text = "0"
    Me.L1_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_10
    '
    Me.L1_10.BackColor = System.Drawing.Color.Khaki
    Me.L1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_10.ForeColor = System.Drawing.Color.Black
    Me.L1_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_10.Location = New System.Drawing.Point(65, 264)
    Me.L1_10.Name = "L1_10"
    Me.L1_10.Size = New System.Drawing.Size(83, 17)
    Me.L1_10.TabIndex = 52
    Me.L1_10.Text = "0"
    Me.L1_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_9
    '
    Me.L1_9.BackColor = System.Drawing.Color.Khaki
    Me.L1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_9.ForeColor = System.Drawing.Color.Black
    Me.L1_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_9.Location = New System.Drawing.Point(65, 238)
    Me.L1_9.Name = "L1_9"
    Me.L1_9.Size = New System.Drawing.Size(83, 17)
    Me.L1_9.TabIndex = 50
    Me.L1_9.Text = "0"
    Me.L1_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_21
    '
    Me.L1_21.BackColor = System.Drawing.Color.Khaki
    Me.L1_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_21.ForeColor = System.Drawing.Color.Black
    Me.L1_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_21.Location = New System.Drawing.Point(65, 554)
    Me.L1_21.Name = "L1_21"
    Me.L1_21.Size = New System.Drawing.Size(83, 17)
    Me.L1_21.TabIndex = 74
    Me.L1_21.Text = "0"
    Me.L1_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_20
    '
    Me.L1_20.BackColor = System.Drawing.Color.Khaki
    Me.L1_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_20.ForeColor = System.Drawing.Color.Black
    Me.L1_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_20.Location = New System.Drawing.Point(65, 528)
    Me.L1_20.Name = "L1_20"
    Me.L1_20.Size = New System.Drawing.Size(83, 17)
    Me.L1_20.TabIndex = 72
    Me.L1_20.Text = "0"
    Me.L1_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_19
    '
    Me.L1_19.BackColor = System.Drawing.Color.Khaki
    Me.L1_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_19.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_19.ForeColor = System.Drawing.Color.Black
    Me.L1_19.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_19.Location = New System.Drawing.Point(65, 502)
    Me.L1_19.Name = "L1_19"
    Me.L1_19.Size = New System.Drawing.Size(83, 17)
    Me.L1_19.TabIndex = 70
    Me.L1_19.Text = "0"
    Me.L1_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_18
    '
    Me.L1_18.BackColor = System.Drawing.Color.Khaki
    Me.L1_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_18.ForeColor = System.Drawing.Color.Black
    Me.L1_18.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_18.Location = New System.Drawing.Point(65, 476)
    Me.L1_18.Name = "L1_18"
    Me.L1_18.Size = New System.Drawing.Size(83, 17)
    Me.L1_18.TabIndex = 68
    Me.L1_18.Text = "0"
    Me.L1_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L1_17
    '
    Me.L1_17.BackColor = System.Drawing.Color.Khaki
    Me.L1_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L1_17.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L1_17.ForeColor = System.Drawing.Color.Black
    Me.L1_17.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L1_17.Location = New System.Drawing.Point(65, 449)
    Me.L1_17.Name = "L1_17"
    Me.L1_17.Size = New System.Drawing.Size(83, 17)
    Me.L1_17.TabIndex = 66
    Me.L1_17.Text = "0"
    Me.L1_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'GL2
    '
    Me.GL2.Controls.Add(Me.Label2)
    Me.GL2.Controls.Add(Me.Label4)
    Me.GL2.Controls.Add(Me.Label6)
    Me.GL2.Controls.Add(Me.Label8)
    Me.GL2.Controls.Add(Me.Label10)
    Me.GL2.Controls.Add(Me.Label12)
    Me.GL2.Controls.Add(Me.Label14)
    Me.GL2.Controls.Add(Me.Label16)
    Me.GL2.Controls.Add(Me.Label18)
    Me.GL2.Controls.Add(Me.Label20)
    Me.GL2.Controls.Add(Me.Label22)
    Me.GL2.Controls.Add(Me.Label24)
    Me.GL2.Controls.Add(Me.Label26)
    Me.GL2.Controls.Add(Me.Label28)
    Me.GL2.Controls.Add(Me.Label30)
    Me.GL2.Controls.Add(Me.Label32)
    Me.GL2.Controls.Add(Me.Label34)
    Me.GL2.Controls.Add(Me.Label36)
    Me.GL2.Controls.Add(Me.Label38)
    Me.GL2.Controls.Add(Me.Label40)
    Me.GL2.Controls.Add(Me.Label41)
    Me.GL2.Controls.Add(Me.L2_21)
    Me.GL2.Controls.Add(Me.L2_20)
    Me.GL2.Controls.Add(Me.L2_19)
    Me.GL2.Controls.Add(Me.L2_18)
    Me.GL2.Controls.Add(Me.L2_17)
    Me.GL2.Controls.Add(Me.L2_16)
    Me.GL2.Controls.Add(Me.L2_15)
    Me.GL2.Controls.Add(Me.L2_14)
    Me.GL2.Controls.Add(Me.L2_13)
    Me.GL2.Controls.Add(Me.L2_12)
    Me.GL2.Controls.Add(Me.L2_11)
    Me.GL2.Controls.Add(Me.L2_10)
    Me.GL2.Controls.Add(Me.L2_9)
    Me.GL2.Controls.Add(Me.L2_8)
    Me.GL2.Controls.Add(Me.L2_7)
    Me.GL2.Controls.Add(Me.L2_6)
    Me.GL2.Controls.Add(Me.L2_5)
    Me.GL2.Controls.Add(Me.L2_4)
    Me.GL2.Controls.Add(Me.L2_3)
    Me.GL2.Controls.Add(Me.L2_2)
    Me.GL2.Controls.Add(Me.L2_1)
    Me.GL2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.GL2.ForeColor = System.Drawing.Color.Blue
    Me.GL2.Location = New System.Drawing.Point(343, 25)
    Me.GL2.Name = "GL2"
    Me.GL2.Size = New System.Drawing.Size(185, 586)
    Me.GL2.TabIndex = 1
    Me.GL2.TabStop = False
    Me.GL2.Text = "L2"
    '
    'L2_21
    '
    Me.L2_21.BackColor = System.Drawing.Color.Khaki
    Me.L2_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_21.ForeColor = System.Drawing.Color.Black
    Me.L2_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_21.Location = New System.Drawing.Point(65, 554)
    Me.L2_21.Name = "L2_21"
    Me.L2_21.Size = New System.Drawing.Size(83, 17)
    Me.L2_21.TabIndex = 74
    Me.L2_21.Text = "0"
    Me.L2_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_20
    '
    Me.L2_20.BackColor = System.Drawing.Color.Khaki
    Me.L2_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_20.ForeColor = System.Drawing.Color.Black
    Me.L2_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_20.Location = New System.Drawing.Point(65, 528)
    Me.L2_20.Name = "L2_20"
    Me.L2_20.Size = New System.Drawing.Size(83, 17)
    Me.L2_20.TabIndex = 72
    Me.L2_20.Text = "0"
    Me.L2_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_19
    '
    Me.L2_19.BackColor = System.Drawing.Color.Khaki
    Me.L2_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_19.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_19.ForeColor = System.Drawing.Color.Black
    Me.L2_19.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_19.Location = New System.Drawing.Point(65, 502)
    Me.L2_19.Name = "L2_19"
    Me.L2_19.Size = New System.Drawing.Size(83, 17)
    Me.L2_19.TabIndex = 70
    Me.L2_19.Text = "0"
    Me.L2_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_18
    '
    Me.L2_18.BackColor = System.Drawing.Color.Khaki
    Me.L2_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_18.ForeColor = System.Drawing.Color.Black
    Me.L2_18.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_18.Location = New System.Drawing.Point(65, 476)
    Me.L2_18.Name = "L2_18"
    Me.L2_18.Size = New System.Drawing.Size(83, 17)
    Me.L2_18.TabIndex = 68
    Me.L2_18.Text = "0"
    Me.L2_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_17
    '
    Me.L2_17.BackColor = System.Drawing.Color.Khaki
    Me.L2_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_17.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_17.ForeColor = System.Drawing.Color.Black
    Me.L2_17.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_17.Location = New System.Drawing.Point(65, 449)
    Me.L2_17.Name = "L2_17"
    Me.L2_17.Size = New System.Drawing.Size(83, 17)
    Me.L2_17.TabIndex = 66
    Me.L2_17.Text = "0"
    Me.L2_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_16
    '
    Me.L2_16.BackColor = System.Drawing.Color.Khaki
    Me.L2_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_16.ForeColor = System.Drawing.Color.Black
    Me.L2_16.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_16.Location = New System.Drawing.Point(65, 421)
    Me.L2_16.Name = "L2_16"
    Me.L2_16.Size = New System.Drawing.Size(83, 17)
    Me.L2_16.TabIndex = 64
    Me.L2_16.Text = "0"
    Me.L2_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_15
    '
    Me.L2_15.BackColor = System.Drawing.Color.Khaki
    Me.L2_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_15.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_15.ForeColor = System.Drawing.Color.Black
    Me.L2_15.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_15.Location = New System.Drawing.Point(65, 395)
    Me.L2_15.Name = "L2_15"
    Me.L2_15.Size = New System.Drawing.Size(83, 17)
    Me.L2_15.TabIndex = 62
    Me.L2_15.Text = "0"
    Me.L2_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_14
    '
    Me.L2_14.BackColor = System.Drawing.Color.Khaki
    Me.L2_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_14.ForeColor = System.Drawing.Color.Black
    Me.L2_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_14.Location = New System.Drawing.Point(65, 369)
    Me.L2_14.Name = "L2_14"
    Me.L2_14.Size = New System.Drawing.Size(83, 17)
    Me.L2_14.TabIndex = 60
    Me.L2_14.Text = "0"
    Me.L2_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_13
    '
    Me.L2_13.BackColor = System.Drawing.Color.Khaki
    Me.L2_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_13.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_13.ForeColor = System.Drawing.Color.Black
    Me.L2_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_13.Location = New System.Drawing.Point(65, 343)
    Me.L2_13.Name = "L2_13"
    Me.L2_13.Size = New System.Drawing.Size(83, 17)
    Me.L2_13.TabIndex = 58
    Me.L2_13.Text = "0"
    Me.L2_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_12
    '
    Me.L2_12.BackColor = System.Drawing.Color.Khaki
    Me.L2_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_12.ForeColor = System.Drawing.Color.Black
    Me.L2_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_12.Location = New System.Drawing.Point(65, 316)
    Me.L2_12.Name = "L2_12"
    Me.L2_12.Size = New System.Drawing.Size(83, 17)
    Me.L2_12.TabIndex = 56
    Me.L2_12.Text = "0"
    Me.L2_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_11
    '
    Me.L2_11.BackColor = System.Drawing.Color.Khaki
    Me.L2_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_11.ForeColor = System.Drawing.Color.Black
    Me.L2_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_11.Location = New System.Drawing.Point(65, 290)
    Me.L2_11.Name = "L2_11"
    Me.L2_11.Size = New System.Drawing.Size(83, 17)
    Me.L2_11.TabIndex = 54
    Me.L2_11.Text = "0"
    Me.L2_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_10
    '
    Me.L2_10.BackColor = System.Drawing.Color.Khaki
    Me.L2_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_10.ForeColor = System.Drawing.Color.Black
    Me.L2_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_10.Location = New System.Drawing.Point(65, 264)
    Me.L2_10.Name = "L2_10"
    Me.L2_10.Size = New System.Drawing.Size(83, 17)
    Me.L2_10.TabIndex = 52
    Me.L2_10.Text = "0"
    Me.L2_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_9
    '
    Me.L2_9.BackColor = System.Drawing.Color.Khaki
    Me.L2_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_9.ForeColor = System.Drawing.Color.Black
    Me.L2_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_9.Location = New System.Drawing.Point(65, 238)
    Me.L2_9.Name = "L2_9"
    Me.L2_9.Size = New System.Drawing.Size(83, 17)
    Me.L2_9.TabIndex = 50
    Me.L2_9.Text = "0"
    Me.L2_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_8
    '
    Me.L2_8.BackColor = System.Drawing.Color.Khaki
    Me.L2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_8.ForeColor = System.Drawing.Color.Black
    Me.L2_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_8.Location = New System.Drawing.Point(65, 212)
    Me.L2_8.Name = "L2_8"
    Me.L2_8.Size = New System.Drawing.Size(83, 17)
    Me.L2_8.TabIndex = 48
    Me.L2_8.Text = "0"
    Me.L2_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_7
    '
    Me.L2_7.BackColor = System.Drawing.Color.Khaki
    Me.L2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_7.ForeColor = System.Drawing.Color.Black
    Me.L2_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_7.Location = New System.Drawing.Point(65, 186)
    Me.L2_7.Name = "L2_7"
    Me.L2_7.Size = New System.Drawing.Size(83, 17)
    Me.L2_7.TabIndex = 46
    Me.L2_7.Text = "0"
    Me.L2_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_6
    '
    Me.L2_6.BackColor = System.Drawing.Color.Khaki
    Me.L2_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_6.ForeColor = System.Drawing.Color.Black
    Me.L2_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_6.Location = New System.Drawing.Point(65, 160)
    Me.L2_6.Name = "L2_6"
    Me.L2_6.Size = New System.Drawing.Size(83, 17)
    Me.L2_6.TabIndex = 44
    Me.L2_6.Text = "0"
    Me.L2_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_5
    '
    Me.L2_5.BackColor = System.Drawing.Color.Khaki
    Me.L2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_5.ForeColor = System.Drawing.Color.Black
    Me.L2_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_5.Location = New System.Drawing.Point(65, 134)
    Me.L2_5.Name = "L2_5"
    Me.L2_5.Size = New System.Drawing.Size(83, 17)
    Me.L2_5.TabIndex = 42
    Me.L2_5.Text = "0"
    Me.L2_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_4
    '
    Me.L2_4.BackColor = System.Drawing.Color.Khaki
    Me.L2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_4.ForeColor = System.Drawing.Color.Black
    Me.L2_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_4.Location = New System.Drawing.Point(65, 107)
    Me.L2_4.Name = "L2_4"
    Me.L2_4.Size = New System.Drawing.Size(83, 17)
    Me.L2_4.TabIndex = 40
    Me.L2_4.Text = "0"
    Me.L2_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_3
    '
    Me.L2_3.BackColor = System.Drawing.Color.Khaki
    Me.L2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_3.ForeColor = System.Drawing.Color.Black
    Me.L2_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_3.Location = New System.Drawing.Point(65, 81)
    Me.L2_3.Name = "L2_3"
    Me.L2_3.Size = New System.Drawing.Size(83, 17)
    Me.L2_3.TabIndex = 38
    Me.L2_3.Text = "0"
    Me.L2_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_2
    '
    Me.L2_2.BackColor = System.Drawing.Color.Khaki
    Me.L2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_2.ForeColor = System.Drawing.Color.Black
    Me.L2_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_2.Location = New System.Drawing.Point(65, 55)
    Me.L2_2.Name = "L2_2"
    Me.L2_2.Size = New System.Drawing.Size(83, 17)
    Me.L2_2.TabIndex = 36
    Me.L2_2.Text = "0"
    Me.L2_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L2_1
    '
    Me.L2_1.BackColor = System.Drawing.Color.Khaki
    Me.L2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L2_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L2_1.ForeColor = System.Drawing.Color.Black
    Me.L2_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L2_1.Location = New System.Drawing.Point(65, 29)
    Me.L2_1.Name = "L2_1"
    Me.L2_1.Size = New System.Drawing.Size(83, 17)
    Me.L2_1.TabIndex = 34
    Me.L2_1.Text = "0"
    Me.L2_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'GL3
    '
    Me.GL3.Controls.Add(Me.Label83)
    Me.GL3.Controls.Add(Me.L3_21)
    Me.GL3.Controls.Add(Me.Label85)
    Me.GL3.Controls.Add(Me.L3_20)
    Me.GL3.Controls.Add(Me.Label87)
    Me.GL3.Controls.Add(Me.L3_19)
    Me.GL3.Controls.Add(Me.Label89)
    Me.GL3.Controls.Add(Me.L3_18)
    Me.GL3.Controls.Add(Me.Label91)
    Me.GL3.Controls.Add(Me.L3_17)
    Me.GL3.Controls.Add(Me.Label93)
    Me.GL3.Controls.Add(Me.L3_16)
    Me.GL3.Controls.Add(Me.Label95)
    Me.GL3.Controls.Add(Me.L3_15)
    Me.GL3.Controls.Add(Me.Label97)
    Me.GL3.Controls.Add(Me.L3_14)
    Me.GL3.Controls.Add(Me.Label99)
    Me.GL3.Controls.Add(Me.L3_13)
    Me.GL3.Controls.Add(Me.Label101)
    Me.GL3.Controls.Add(Me.L3_12)
    Me.GL3.Controls.Add(Me.Label103)
    Me.GL3.Controls.Add(Me.L3_11)
    Me.GL3.Controls.Add(Me.Label105)
    Me.GL3.Controls.Add(Me.L3_10)
    Me.GL3.Controls.Add(Me.Label107)
    Me.GL3.Controls.Add(Me.L3_9)
    Me.GL3.Controls.Add(Me.Label109)
    Me.GL3.Controls.Add(Me.L3_8)
    Me.GL3.Controls.Add(Me.Label111)
    Me.GL3.Controls.Add(Me.L3_7)
    Me.GL3.Controls.Add(Me.Label113)
    Me.GL3.Controls.Add(Me.L3_6)
    Me.GL3.Controls.Add(Me.Label115)
    Me.GL3.Controls.Add(Me.L3_5)
    Me.GL3.Controls.Add(Me.Label117)
    Me.GL3.Controls.Add(Me.L3_4)
    Me.GL3.Controls.Add(Me.Label119)
    Me.GL3.Controls.Add(Me.L3_3)
    Me.GL3.Controls.Add(Me.Label121)
    Me.GL3.Controls.Add(Me.L3_2)
    Me.GL3.Controls.Add(Me.Label123)
    Me.GL3.Controls.Add(Me.L3_1)
    Me.GL3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.GL3.ForeColor = System.Drawing.Color.Blue
    Me.GL3.Location = New System.Drawing.Point(636, 25)
    Me.GL3.Name = "GL3"
    Me.GL3.Size = New System.Drawing.Size(185, 586)
    Me.GL3.TabIndex = 75
    Me.GL3.TabStop = False
    Me.GL3.Text = "L3"
    '
    'Label83
    '
    Me.Label83.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label83.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label83.Location = New System.Drawing.Point(6, 554)
    Me.Label83.Name = "Label83"
    Me.Label83.Size = New System.Drawing.Size(53, 17)
    Me.Label83.TabIndex = 73
    Me.Label83.Text = "21"
    Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_21
    '
    Me.L3_21.BackColor = System.Drawing.Color.Khaki
    Me.L3_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_21.ForeColor = System.Drawing.Color.Black
    Me.L3_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_21.Location = New System.Drawing.Point(65, 554)
    Me.L3_21.Name = "L3_21"
    Me.L3_21.Size = New System.Drawing.Size(83, 17)
    Me.L3_21.TabIndex = 74
    Me.L3_21.Text = "0"
    Me.L3_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label85
    '
    Me.Label85.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label85.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label85.Location = New System.Drawing.Point(6, 528)
    Me.Label85.Name = "Label85"
    Me.Label85.Size = New System.Drawing.Size(53, 17)
    Me.Label85.TabIndex = 71
    Me.Label85.Text = "20"
    Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_20
    '
    Me.L3_20.BackColor = System.Drawing.Color.Khaki
    Me.L3_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_20.ForeColor = System.Drawing.Color.Black
    Me.L3_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_20.Location = New System.Drawing.Point(65, 528)
    Me.L3_20.Name = "L3_20"
    Me.L3_20.Size = New System.Drawing.Size(83, 17)
    Me.L3_20.TabIndex = 72
    Me.L3_20.Text = "0"
    Me.L3_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label87
    '
    Me.Label87.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label87.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label87.Location = New System.Drawing.Point(6, 502)
    Me.Label87.Name = "Label87"
    Me.Label87.Size = New System.Drawing.Size(53, 17)
    Me.Label87.TabIndex = 69
    Me.Label87.Text = "19"
    Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_19
    '
    Me.L3_19.BackColor = System.Drawing.Color.Khaki
    Me.L3_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_19.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_19.ForeColor = System.Drawing.Color.Black
    Me.L3_19.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_19.Location = New System.Drawing.Point(65, 502)
    Me.L3_19.Name = "L3_19"
    Me.L3_19.Size = New System.Drawing.Size(83, 17)
    Me.L3_19.TabIndex = 70
    Me.L3_19.Text = "0"
    Me.L3_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label89
    '
    Me.Label89.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label89.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label89.Location = New System.Drawing.Point(6, 476)
    Me.Label89.Name = "Label89"
    Me.Label89.Size = New System.Drawing.Size(53, 17)
    Me.Label89.TabIndex = 67
    Me.Label89.Text = "18"
    Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_18
    '
    Me.L3_18.BackColor = System.Drawing.Color.Khaki
    Me.L3_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_18.ForeColor = System.Drawing.Color.Black
    Me.L3_18.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_18.Location = New System.Drawing.Point(65, 476)
    Me.L3_18.Name = "L3_18"
    Me.L3_18.Size = New System.Drawing.Size(83, 17)
    Me.L3_18.TabIndex = 68
    Me.L3_18.Text = "0"
    Me.L3_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label91
    '
    Me.Label91.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label91.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label91.Location = New System.Drawing.Point(6, 449)
    Me.Label91.Name = "Label91"
    Me.Label91.Size = New System.Drawing.Size(53, 17)
    Me.Label91.TabIndex = 65
    Me.Label91.Text = "17"
    Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_17
    '
    Me.L3_17.BackColor = System.Drawing.Color.Khaki
    Me.L3_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_17.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_17.ForeColor = System.Drawing.Color.Black
    Me.L3_17.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_17.Location = New System.Drawing.Point(65, 449)
    Me.L3_17.Name = "L3_17"
    Me.L3_17.Size = New System.Drawing.Size(83, 17)
    Me.L3_17.TabIndex = 66
    Me.L3_17.Text = "0"
    Me.L3_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label93
    '
    Me.Label93.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label93.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label93.Location = New System.Drawing.Point(6, 421)
    Me.Label93.Name = "Label93"
    Me.Label93.Size = New System.Drawing.Size(53, 17)
    Me.Label93.TabIndex = 63
    Me.Label93.Text = "16"
    Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_16
    '
    Me.L3_16.BackColor = System.Drawing.Color.Khaki
    Me.L3_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_16.ForeColor = System.Drawing.Color.Black
    Me.L3_16.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_16.Location = New System.Drawing.Point(65, 421)
    Me.L3_16.Name = "L3_16"
    Me.L3_16.Size = New System.Drawing.Size(83, 17)
    Me.L3_16.TabIndex = 64
    Me.L3_16.Text = "0"
    Me.L3_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label95
    '
    Me.Label95.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label95.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label95.Location = New System.Drawing.Point(6, 395)
    Me.Label95.Name = "Label95"
    Me.Label95.Size = New System.Drawing.Size(53, 17)
    Me.Label95.TabIndex = 61
    Me.Label95.Text = "15"
    Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_15
    '
    Me.L3_15.BackColor = System.Drawing.Color.Khaki
    Me.L3_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_15.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_15.ForeColor = System.Drawing.Color.Black
    Me.L3_15.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_15.Location = New System.Drawing.Point(65, 395)
    Me.L3_15.Name = "L3_15"
    Me.L3_15.Size = New System.Drawing.Size(83, 17)
    Me.L3_15.TabIndex = 62
    Me.L3_15.Text = "0"
    Me.L3_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label97
    '
    Me.Label97.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label97.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label97.Location = New System.Drawing.Point(6, 369)
    Me.Label97.Name = "Label97"
    Me.Label97.Size = New System.Drawing.Size(53, 17)
    Me.Label97.TabIndex = 59
    Me.Label97.Text = "14"
    Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_14
    '
    Me.L3_14.BackColor = System.Drawing.Color.Khaki
    Me.L3_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_14.ForeColor = System.Drawing.Color.Black
    Me.L3_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_14.Location = New System.Drawing.Point(65, 369)
    Me.L3_14.Name = "L3_14"
    Me.L3_14.Size = New System.Drawing.Size(83, 17)
    Me.L3_14.TabIndex = 60
    Me.L3_14.Text = "0"
    Me.L3_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label99
    '
    Me.Label99.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label99.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label99.Location = New System.Drawing.Point(6, 343)
    Me.Label99.Name = "Label99"
    Me.Label99.Size = New System.Drawing.Size(53, 17)
    Me.Label99.TabIndex = 57
    Me.Label99.Text = "13"
    Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_13
    '
    Me.L3_13.BackColor = System.Drawing.Color.Khaki
    Me.L3_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_13.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_13.ForeColor = System.Drawing.Color.Black
    Me.L3_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_13.Location = New System.Drawing.Point(65, 343)
    Me.L3_13.Name = "L3_13"
    Me.L3_13.Size = New System.Drawing.Size(83, 17)
    Me.L3_13.TabIndex = 58
    Me.L3_13.Text = "0"
    Me.L3_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label101
    '
    Me.Label101.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label101.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label101.Location = New System.Drawing.Point(6, 316)
    Me.Label101.Name = "Label101"
    Me.Label101.Size = New System.Drawing.Size(53, 17)
    Me.Label101.TabIndex = 55
    Me.Label101.Text = "12"
    Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_12
    '
    Me.L3_12.BackColor = System.Drawing.Color.Khaki
    Me.L3_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_12.ForeColor = System.Drawing.Color.Black
    Me.L3_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_12.Location = New System.Drawing.Point(65, 316)
    Me.L3_12.Name = "L3_12"
    Me.L3_12.Size = New System.Drawing.Size(83, 17)
    Me.L3_12.TabIndex = 56
    Me.L3_12.Text = "0"
    Me.L3_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label103
    '
    Me.Label103.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label103.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label103.Location = New System.Drawing.Point(6, 290)
    Me.Label103.Name = "Label103"
    Me.Label103.Size = New System.Drawing.Size(53, 17)
    Me.Label103.TabIndex = 53
    Me.Label103.Text = "11"
    Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_11
    '
    Me.L3_11.BackColor = System.Drawing.Color.Khaki
    Me.L3_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_11.ForeColor = System.Drawing.Color.Black
    Me.L3_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_11.Location = New System.Drawing.Point(65, 290)
    Me.L3_11.Name = "L3_11"
    Me.L3_11.Size = New System.Drawing.Size(83, 17)
    Me.L3_11.TabIndex = 54
    Me.L3_11.Text = "0"
    Me.L3_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label105
    '
    Me.Label105.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label105.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label105.Location = New System.Drawing.Point(6, 264)
    Me.Label105.Name = "Label105"
    Me.Label105.Size = New System.Drawing.Size(53, 17)
    Me.Label105.TabIndex = 51
    Me.Label105.Text = "10"
    Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_10
    '
    Me.L3_10.BackColor = System.Drawing.Color.Khaki
    Me.L3_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_10.ForeColor = System.Drawing.Color.Black
    Me.L3_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_10.Location = New System.Drawing.Point(65, 264)
    Me.L3_10.Name = "L3_10"
    Me.L3_10.Size = New System.Drawing.Size(83, 17)
    Me.L3_10.TabIndex = 52
    Me.L3_10.Text = "0"
    Me.L3_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label107
    '
    Me.Label107.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label107.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label107.Location = New System.Drawing.Point(6, 238)
    Me.Label107.Name = "Label107"
    Me.Label107.Size = New System.Drawing.Size(53, 17)
    Me.Label107.TabIndex = 49
    Me.Label107.Text = "9"
    Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_9
    '
    Me.L3_9.BackColor = System.Drawing.Color.Khaki
    Me.L3_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_9.ForeColor = System.Drawing.Color.Black
    Me.L3_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_9.Location = New System.Drawing.Point(65, 238)
    Me.L3_9.Name = "L3_9"
    Me.L3_9.Size = New System.Drawing.Size(83, 17)
    Me.L3_9.TabIndex = 50
    Me.L3_9.Text = "0"
    Me.L3_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label109
    '
    Me.Label109.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label109.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label109.Location = New System.Drawing.Point(6, 212)
    Me.Label109.Name = "Label109"
    Me.Label109.Size = New System.Drawing.Size(53, 17)
    Me.Label109.TabIndex = 47
    Me.Label109.Text = "8"
    Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_8
    '
    Me.L3_8.BackColor = System.Drawing.Color.Khaki
    Me.L3_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_8.ForeColor = System.Drawing.Color.Black
    Me.L3_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_8.Location = New System.Drawing.Point(65, 212)
    Me.L3_8.Name = "L3_8"
    Me.L3_8.Size = New System.Drawing.Size(83, 17)
    Me.L3_8.TabIndex = 48
    Me.L3_8.Text = "0"
    Me.L3_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label111
    '
    Me.Label111.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label111.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label111.Location = New System.Drawing.Point(6, 186)
    Me.Label111.Name = "Label111"
    Me.Label111.Size = New System.Drawing.Size(53, 17)
    Me.Label111.TabIndex = 45
    Me.Label111.Text = "7"
    Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_7
    '
    Me.L3_7.BackColor = System.Drawing.Color.Khaki
    Me.L3_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_7.ForeColor = System.Drawing.Color.Black
    Me.L3_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_7.Location = New System.Drawing.Point(65, 186)
    Me.L3_7.Name = "L3_7"
    Me.L3_7.Size = New System.Drawing.Size(83, 17)
    Me.L3_7.TabIndex = 46
    Me.L3_7.Text = "0"
    Me.L3_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label113
    '
    Me.Label113.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label113.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label113.Location = New System.Drawing.Point(6, 160)
    Me.Label113.Name = "Label113"
    Me.Label113.Size = New System.Drawing.Size(53, 17)
    Me.Label113.TabIndex = 43
    Me.Label113.Text = "6"
    Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_6
    '
    Me.L3_6.BackColor = System.Drawing.Color.Khaki
    Me.L3_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_6.ForeColor = System.Drawing.Color.Black
    Me.L3_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_6.Location = New System.Drawing.Point(65, 160)
    Me.L3_6.Name = "L3_6"
    Me.L3_6.Size = New System.Drawing.Size(83, 17)
    Me.L3_6.TabIndex = 44
    Me.L3_6.Text = "0"
    Me.L3_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label115
    '
    Me.Label115.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label115.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label115.Location = New System.Drawing.Point(6, 134)
    Me.Label115.Name = "Label115"
    Me.Label115.Size = New System.Drawing.Size(53, 17)
    Me.Label115.TabIndex = 41
    Me.Label115.Text = "5"
    Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_5
    '
    Me.L3_5.BackColor = System.Drawing.Color.Khaki
    Me.L3_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_5.ForeColor = System.Drawing.Color.Black
    Me.L3_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_5.Location = New System.Drawing.Point(65, 134)
    Me.L3_5.Name = "L3_5"
    Me.L3_5.Size = New System.Drawing.Size(83, 17)
    Me.L3_5.TabIndex = 42
    Me.L3_5.Text = "0"
    Me.L3_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label117
    '
    Me.Label117.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label117.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label117.Location = New System.Drawing.Point(6, 107)
    Me.Label117.Name = "Label117"
    Me.Label117.Size = New System.Drawing.Size(53, 17)
    Me.Label117.TabIndex = 39
    Me.Label117.Text = "4"
    Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_4
    '
    Me.L3_4.BackColor = System.Drawing.Color.Khaki
    Me.L3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_4.ForeColor = System.Drawing.Color.Black
    Me.L3_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_4.Location = New System.Drawing.Point(65, 107)
    Me.L3_4.Name = "L3_4"
    Me.L3_4.Size = New System.Drawing.Size(83, 17)
    Me.L3_4.TabIndex = 40
    Me.L3_4.Text = "0"
    Me.L3_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label119
    '
    Me.Label119.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label119.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label119.Location = New System.Drawing.Point(6, 81)
    Me.Label119.Name = "Label119"
    Me.Label119.Size = New System.Drawing.Size(53, 17)
    Me.Label119.TabIndex = 37
    Me.Label119.Text = "3"
    Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_3
    '
    Me.L3_3.BackColor = System.Drawing.Color.Khaki
    Me.L3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_3.ForeColor = System.Drawing.Color.Black
    Me.L3_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_3.Location = New System.Drawing.Point(65, 81)
    Me.L3_3.Name = "L3_3"
    Me.L3_3.Size = New System.Drawing.Size(83, 17)
    Me.L3_3.TabIndex = 38
    Me.L3_3.Text = "0"
    Me.L3_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label121
    '
    Me.Label121.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label121.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label121.Location = New System.Drawing.Point(6, 55)
    Me.Label121.Name = "Label121"
    Me.Label121.Size = New System.Drawing.Size(53, 17)
    Me.Label121.TabIndex = 35
    Me.Label121.Text = "2"
    Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_2
    '
    Me.L3_2.BackColor = System.Drawing.Color.Khaki
    Me.L3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_2.ForeColor = System.Drawing.Color.Black
    Me.L3_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_2.Location = New System.Drawing.Point(65, 55)
    Me.L3_2.Name = "L3_2"
    Me.L3_2.Size = New System.Drawing.Size(83, 17)
    Me.L3_2.TabIndex = 36
    Me.L3_2.Text = "0"
    Me.L3_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label123
    '
    Me.Label123.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label123.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label123.Location = New System.Drawing.Point(6, 29)
    Me.Label123.Name = "Label123"
    Me.Label123.Size = New System.Drawing.Size(53, 17)
    Me.Label123.TabIndex = 33
    Me.Label123.Text = "1"
    Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'L3_1
    '
    Me.L3_1.BackColor = System.Drawing.Color.Khaki
    Me.L3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.L3_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.L3_1.ForeColor = System.Drawing.Color.Black
    Me.L3_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.L3_1.Location = New System.Drawing.Point(65, 29)
    Me.L3_1.Name = "L3_1"
    Me.L3_1.Size = New System.Drawing.Size(83, 17)
    Me.L3_1.TabIndex = 34
    Me.L3_1.Text = "0"
    Me.L3_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label2.Location = New System.Drawing.Point(6, 554)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(53, 17)
    Me.Label2.TabIndex = 95
    Me.Label2.Text = "21"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label4
    '
    Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label4.Location = New System.Drawing.Point(6, 528)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(53, 17)
    Me.Label4.TabIndex = 94
    Me.Label4.Text = "20"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label6
    '
    Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label6.Location = New System.Drawing.Point(6, 502)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(53, 17)
    Me.Label6.TabIndex = 93
    Me.Label6.Text = "19"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label8
    '
    Me.Label8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label8.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label8.Location = New System.Drawing.Point(6, 476)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(53, 17)
    Me.Label8.TabIndex = 92
    Me.Label8.Text = "18"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label10
    '
    Me.Label10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label10.Location = New System.Drawing.Point(6, 449)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(53, 17)
    Me.Label10.TabIndex = 91
    Me.Label10.Text = "17"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label12
    '
    Me.Label12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label12.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label12.Location = New System.Drawing.Point(6, 421)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(53, 17)
    Me.Label12.TabIndex = 90
    Me.Label12.Text = "16"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label14
    '
    Me.Label14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label14.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label14.Location = New System.Drawing.Point(6, 395)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(53, 17)
    Me.Label14.TabIndex = 89
    Me.Label14.Text = "15"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label16
    '
    Me.Label16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label16.Location = New System.Drawing.Point(6, 369)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(53, 17)
    Me.Label16.TabIndex = 88
    Me.Label16.Text = "14"
    Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label18
    '
    Me.Label18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label18.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label18.Location = New System.Drawing.Point(6, 343)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(53, 17)
    Me.Label18.TabIndex = 87
    Me.Label18.Text = "13"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label20
    '
    Me.Label20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label20.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label20.Location = New System.Drawing.Point(6, 316)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(53, 17)
    Me.Label20.TabIndex = 86
    Me.Label20.Text = "12"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label22
    '
    Me.Label22.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label22.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label22.Location = New System.Drawing.Point(6, 290)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(53, 17)
    Me.Label22.TabIndex = 85
    Me.Label22.Text = "11"
    Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label24
    '
    Me.Label24.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label24.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label24.Location = New System.Drawing.Point(6, 264)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(53, 17)
    Me.Label24.TabIndex = 84
    Me.Label24.Text = "10"
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label26
    '
    Me.Label26.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label26.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label26.Location = New System.Drawing.Point(6, 238)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(53, 17)
    Me.Label26.TabIndex = 83
    Me.Label26.Text = "9"
    Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label28
    '
    Me.Label28.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label28.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label28.Location = New System.Drawing.Point(6, 212)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(53, 17)
    Me.Label28.TabIndex = 82
    Me.Label28.Text = "8"
    Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label30
    '
    Me.Label30.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label30.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label30.Location = New System.Drawing.Point(6, 186)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(53, 17)
    Me.Label30.TabIndex = 81
    Me.Label30.Text = "7"
    Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label32
    '
    Me.Label32.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label32.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label32.Location = New System.Drawing.Point(6, 160)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(53, 17)
    Me.Label32.TabIndex = 80
    Me.Label32.Text = "6"
    Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label34
    '
    Me.Label34.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label34.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label34.Location = New System.Drawing.Point(6, 134)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(53, 17)
    Me.Label34.TabIndex = 79
    Me.Label34.Text = "5"
    Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label36
    '
    Me.Label36.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label36.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label36.Location = New System.Drawing.Point(6, 107)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New System.Drawing.Size(53, 17)
    Me.Label36.TabIndex = 78
    Me.Label36.Text = "4"
    Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label38
    '
    Me.Label38.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label38.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label38.Location = New System.Drawing.Point(6, 81)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(53, 17)
    Me.Label38.TabIndex = 77
    Me.Label38.Text = "3"
    Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label40
    '
    Me.Label40.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label40.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label40.Location = New System.Drawing.Point(6, 55)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New System.Drawing.Size(53, 17)
    Me.Label40.TabIndex = 76
    Me.Label40.Text = "2"
    Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label41
    '
    Me.Label41.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label41.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label41.Location = New System.Drawing.Point(6, 29)
    Me.Label41.Name = "Label41"
    Me.Label41.Size = New System.Drawing.Size(53, 17)
    Me.Label41.TabIndex = 75
    Me.Label41.Text = "1"
    Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label1.Location = New System.Drawing.Point(6, 554)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(53, 17)
    Me.Label1.TabIndex = 95
    Me.Label1.Text = "21"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label3
    '
    Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label3.Location = New System.Drawing.Point(6, 528)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(53, 17)
    Me.Label3.TabIndex = 94
    Me.Label3.Text = "20"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label5
    '
    Me.Label5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label5.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label5.Location = New System.Drawing.Point(6, 502)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(53, 17)
    Me.Label5.TabIndex = 93
    Me.Label5.Text = "19"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label7.Location = New System.Drawing.Point(6, 476)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(53, 17)
    Me.Label7.TabIndex = 92
    Me.Label7.Text = "18"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label9
    '
    Me.Label9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label9.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label9.Location = New System.Drawing.Point(6, 449)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(53, 17)
    Me.Label9.TabIndex = 91
    Me.Label9.Text = "17"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label11
    '
    Me.Label11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label11.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label11.Location = New System.Drawing.Point(6, 421)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(53, 17)
    Me.Label11.TabIndex = 90
    Me.Label11.Text = "16"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label13
    '
    Me.Label13.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label13.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label13.Location = New System.Drawing.Point(6, 395)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(53, 17)
    Me.Label13.TabIndex = 89
    Me.Label13.Text = "15"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label15
    '
    Me.Label15.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label15.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label15.Location = New System.Drawing.Point(6, 369)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(53, 17)
    Me.Label15.TabIndex = 88
    Me.Label15.Text = "14"
    Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label17
    '
    Me.Label17.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label17.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label17.Location = New System.Drawing.Point(6, 343)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(53, 17)
    Me.Label17.TabIndex = 87
    Me.Label17.Text = "13"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label19
    '
    Me.Label19.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label19.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label19.Location = New System.Drawing.Point(6, 316)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(53, 17)
    Me.Label19.TabIndex = 86
    Me.Label19.Text = "12"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label21
    '
    Me.Label21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label21.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label21.Location = New System.Drawing.Point(6, 290)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(53, 17)
    Me.Label21.TabIndex = 85
    Me.Label21.Text = "11"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label23
    '
    Me.Label23.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label23.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label23.Location = New System.Drawing.Point(6, 264)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(53, 17)
    Me.Label23.TabIndex = 84
    Me.Label23.Text = "10"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label25
    '
    Me.Label25.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label25.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label25.Location = New System.Drawing.Point(6, 238)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(53, 17)
    Me.Label25.TabIndex = 83
    Me.Label25.Text = "9"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label27
    '
    Me.Label27.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label27.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label27.Location = New System.Drawing.Point(6, 212)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(53, 17)
    Me.Label27.TabIndex = 82
    Me.Label27.Text = "8"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label29
    '
    Me.Label29.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label29.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label29.Location = New System.Drawing.Point(6, 186)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(53, 17)
    Me.Label29.TabIndex = 81
    Me.Label29.Text = "7"
    Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label31
    '
    Me.Label31.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label31.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label31.Location = New System.Drawing.Point(6, 160)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(53, 17)
    Me.Label31.TabIndex = 80
    Me.Label31.Text = "6"
    Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label33
    '
    Me.Label33.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label33.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label33.Location = New System.Drawing.Point(6, 134)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(53, 17)
    Me.Label33.TabIndex = 79
    Me.Label33.Text = "5"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label35
    '
    Me.Label35.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label35.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label35.Location = New System.Drawing.Point(6, 107)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(53, 17)
    Me.Label35.TabIndex = 78
    Me.Label35.Text = "4"
    Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label37
    '
    Me.Label37.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label37.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label37.Location = New System.Drawing.Point(6, 81)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(53, 17)
    Me.Label37.TabIndex = 77
    Me.Label37.Text = "3"
    Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label39
    '
    Me.Label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label39.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label39.Location = New System.Drawing.Point(6, 55)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(53, 17)
    Me.Label39.TabIndex = 76
    Me.Label39.Text = "2"
    Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label42
    '
    Me.Label42.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
    Me.Label42.ForeColor = System.Drawing.Color.DodgerBlue
    Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label42.Location = New System.Drawing.Point(6, 29)
    Me.Label42.Name = "Label42"
    Me.Label42.Size = New System.Drawing.Size(53, 17)
    Me.Label42.TabIndex = 75
    Me.Label42.Text = "1"
    Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Frm_THD
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(998, 656)
    Me.Controls.Add(Me.G1)
    Me.Name = "Frm_THD"
    Me.Text = "Frm_THD"
    Me.G1.ResumeLayout(False)
    Me.GL1.ResumeLayout(False)
    Me.GL2.ResumeLayout(False)
    Me.GL3.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
