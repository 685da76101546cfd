Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码 "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_GenStatus))
        '
        'Label90
        '
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(0, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(222, 25)
        Me.Label90.TabIndex = 42
        Me.Label90.Text = "系统在测试模式"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.PictureBox48)
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Location = New System.Drawing.Point(2, 100)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(222, 25)
        Me.Panel11.TabIndex = 0
        '
        'PictureBox48
        '
        Me.PictureBox48.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox48.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox48.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox48.InitialImage = CType(resources.GetObject("PictureBox48.InitialImage"), System.Drawing.Image)
        Me.PictureBox48.Location = New System.Drawing.Point(203, 2)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox48.TabIndex = 36
        Me.PictureBox48.TabStop = False
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(222, 25)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "发电正常"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.PictureBox51)
        Me.Panel14.Controls.Add(Me.Label8)
        Me.Panel14.Location = New System.Drawing.Point(2, 125)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(222, 25)
        Me.Panel14.TabIndex = 0
        '
        'PictureBox51
        '
        Me.PictureBox51.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox51.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox51.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox51.InitialImage = CType(resources.GetObject("PictureBox51.InitialImage"), System.Drawing.Image)
        Me.PictureBox51.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox51.TabIndex = 37
        Me.PictureBox51.TabStop = False
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(222, 25)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "机组运行灯"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox55)
        Me.Panel2.Controls.Add(Me.Label128)
        Me.Panel2.Location = New System.Drawing.Point(2, 150)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(222, 25)
        Me.Panel2.TabIndex = 1
        '
        'PictureBox55
        '
        Me.PictureBox55.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox55.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox55.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox55.InitialImage = CType(resources.GetObject("PictureBox55.InitialImage"), System.Drawing.Image)
        Me.PictureBox55.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox55.TabIndex = 37
        Me.PictureBox55.TabStop = False
        '
        'Label128
        '
        Me.Label128.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label128.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(0, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(222, 25)
        Me.Label128.TabIndex = 42
        Me.Label128.Text = "市电并联模式"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.PictureBox50)
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Location = New System.Drawing.Point(2, 175)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(222, 25)
        Me.Panel13.TabIndex = 0
        '
        'PictureBox50
        '
        Me.PictureBox50.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox50.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox50.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox50.InitialImage = CType(resources.GetObject("PictureBox50.InitialImage"), System.Drawing.Image)
        Me.PictureBox50.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox50.TabIndex = 39
        Me.PictureBox50.TabStop = False
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(222, 25)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "公共报警灯"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox56)
        Me.Panel3.Controls.Add(Me.Label129)
        Me.Panel3.Location = New System.Drawing.Point(2, 200)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(222, 25)
        Me.Panel3.TabIndex = 2
        '
        'PictureBox56
        '
        Me.PictureBox56.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox56.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox56.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox56.InitialImage = CType(resources.GetObject("PictureBox56.InitialImage"), System.Drawing.Image)
        Me.PictureBox56.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox56.TabIndex = 37
        Me.PictureBox56.TabStop = False
        '
        'Label129
        '
        Me.Label129.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label129.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(0, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(222, 25)
        Me.Label129.TabIndex = 42
        Me.Label129.Text = "功率管理模式"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.PictureBox49)
        Me.Panel12.Controls.Add(Me.Label6)
        Me.Panel12.Location = New System.Drawing.Point(2, 225)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(222, 25)
        Me.Panel12.TabIndex = 0
        '
        'PictureBox49
        '
        Me.PictureBox49.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox49.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox49.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox49.InitialImage = CType(resources.GetObject("PictureBox49.InitialImage"), System.Drawing.Image)
        Me.PictureBox49.Location = New System.Drawing.Point(203, 4)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox49.TabIndex = 41
        Me.PictureBox49.TabStop = False
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(222, 25)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "发电合闸"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBox57)
        Me.Panel4.Controls.Add(Me.Label130)
        Me.Panel4.Location = New System.Drawing.Point(2, 250)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(222, 25)
        Me.Panel4.TabIndex = 3
        '
        'PictureBox57
        '
        Me.PictureBox57.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox57.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox57.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox57.InitialImage = CType(resources.GetObject("PictureBox57.InitialImage"), System.Drawing.Image)
        Me.PictureBox57.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox57.TabIndex = 37
        Me.PictureBox57.TabStop = False
        '
        'Label130
        '
        Me.Label130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label130.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(0, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(222, 25)
        Me.Label130.TabIndex = 42
        Me.Label130.Text = "静态并联模式"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PictureBox58)
        Me.Panel5.Controls.Add(Me.Label131)
        Me.Panel5.Location = New System.Drawing.Point(2, 275)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(222, 25)
        Me.Panel5.TabIndex = 4
        '
        'PictureBox58
        '
        Me.PictureBox58.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox58.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox58.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox58.InitialImage = CType(resources.GetObject("PictureBox58.InitialImage"), System.Drawing.Image)
        Me.PictureBox58.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox58.TabIndex = 37
        Me.PictureBox58.TabStop = False
        '
        'Label131
        '
        Me.Label131.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label131.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(0, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(222, 25)
        Me.Label131.TabIndex = 42
        Me.Label131.Text = "面板按键禁止"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.PictureBox60)
        Me.Panel10.Controls.Add(Me.Label138)
        Me.Panel10.Location = New System.Drawing.Point(2, 300)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(222, 25)
        Me.Panel10.TabIndex = 6
        '
        'PictureBox60
        '
        Me.PictureBox60.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox60.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox60.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox60.InitialImage = CType(resources.GetObject("PictureBox60.InitialImage"), System.Drawing.Image)
        Me.PictureBox60.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox60.TabIndex = 37
        Me.PictureBox60.TabStop = False
        '
        'Label138
        '
        Me.Label138.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label138.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(0, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(222, 25)
        Me.Label138.TabIndex = 42
        Me.Label138.Text = "仪表模式"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label99)
        Me.GroupBox10.Controls.Add(Me.Label101)
        Me.GroupBox10.Controls.Add(Me.Label102)
        Me.GroupBox10.Controls.Add(Me.Label97)
        Me.GroupBox10.Controls.Add(Me.Label96)
        Me.GroupBox10.Controls.Add(Me.Label95)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(641, 551)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(262, 106)
        Me.GroupBox10.TabIndex = 78
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "累计电能"
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label99.ForeColor = System.Drawing.Color.Sienna
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(7, 74)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(97, 19)
        Me.Label99.TabIndex = 19
        Me.Label99.Text = "- - -"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(114, 49)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(50, 19)
        Me.Label101.TabIndex = 17
        Me.Label101.Text = "kvarh"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(114, 74)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(50, 19)
        Me.Label102.TabIndex = 16
        Me.Label102.Text = "kVAh"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label97.ForeColor = System.Drawing.Color.Sienna
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(7, 49)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(97, 19)
        Me.Label97.TabIndex = 14
        Me.Label97.Text = "- - -"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label96.ForeColor = System.Drawing.Color.Sienna
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(7, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(97, 19)
        Me.Label96.TabIndex = 13
        Me.Label96.Text = "- - -"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(114, 24)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(50, 19)
        Me.Label95.TabIndex = 12
        Me.Label95.Text = "kWh"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label133)
        Me.GroupBox1.Controls.Add(Me.Label135)
        Me.GroupBox1.Controls.Add(Me.Label136)
        Me.GroupBox1.Controls.Add(Me.Label122)
        Me.GroupBox1.Controls.Add(Me.Label137)
        Me.GroupBox1.Controls.Add(Me.Label140)
        Me.GroupBox1.Controls.Add(Me.Label141)
        Me.GroupBox1.Controls.Add(Me.Label132)
        Me.GroupBox1.Controls.Add(Me.Label134)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(5, 315)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 107)
        Me.GroupBox1.TabIndex = 77
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "状态及延时"
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label133.ForeColor = System.Drawing.Color.Sienna
        Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label133.Location = New System.Drawing.Point(308, 22)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(45, 21)
        Me.Label133.TabIndex = 35
        Me.Label133.Text = "- - -"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label133.Visible = False
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label135.ForeColor = System.Drawing.Color.Sienna
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(308, 74)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(45, 21)
        Me.Label135.TabIndex = 33
        Me.Label135.Text = "- - -"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label135.Visible = False
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label136.ForeColor = System.Drawing.Color.Sienna
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(116, 49)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(183, 21)
        Me.Label136.TabIndex = 15
        Me.Label136.Text = "- - -"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(6, 23)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(100, 19)
        Me.Label122.TabIndex = 31
        Me.Label122.Text = "发电机状态"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label137.ForeColor = System.Drawing.Color.Sienna
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(308, 48)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(45, 21)
        Me.Label137.TabIndex = 23
        Me.Label137.Text = "- - -"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label137.Visible = False
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(6, 75)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(100, 19)
        Me.Label140.TabIndex = 17
        Me.Label140.Text = "远程开机状态"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(6, 49)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(100, 19)
        Me.Label141.TabIndex = 21
        Me.Label141.Text = "开关状态"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label132.ForeColor = System.Drawing.Color.Sienna
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(116, 23)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(183, 21)
        Me.Label132.TabIndex = 1
        Me.Label132.Text = "- - -"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label134.ForeColor = System.Drawing.Color.Sienna
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(116, 75)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(183, 21)
        Me.Label134.TabIndex = 1
        Me.Label134.Text = "- - -"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.Label119)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Controls.Add(Me.Label120)
        Me.GroupBox9.Controls.Add(Me.Label117)
        Me.GroupBox9.Controls.Add(Me.Label118)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(910, 721)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(262, 207)
        Me.GroupBox9.TabIndex = 73
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "模块信息"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Sienna
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(102, 144)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 19)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "- - -"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Sienna
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(102, 114)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 19)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "- - -"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Sienna
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(102, 84)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 19)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "- - -"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(10, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 14)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "发布日期"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(10, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 14)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "硬件版本"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(10, 56)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(63, 14)
        Me.Label119.TabIndex = 32
        Me.Label119.Text = "模块时间"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(10, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 14)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "软件版本"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label120.ForeColor = System.Drawing.Color.Sienna
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(102, 54)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(117, 19)
        Me.Label120.TabIndex = 31
        Me.Label120.Text = "XX:XX:XX"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(10, 26)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(63, 14)
        Me.Label117.TabIndex = 29
        Me.Label117.Text = "模块日期"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label118.ForeColor = System.Drawing.Color.Sienna
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(102, 24)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(117, 19)
        Me.Label118.TabIndex = 27
        Me.Label118.Text = "XX-XX-XX"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.PictureBox54)
        Me.GroupBox17.Controls.Add(Me.PictureBox29)
        Me.GroupBox17.Controls.Add(Me.PictureBox53)
        Me.GroupBox17.Controls.Add(Me.PictureBox7)
        Me.GroupBox17.Controls.Add(Me.PictureBox52)
        Me.GroupBox17.Controls.Add(Me.PictureBox28)
        Me.GroupBox17.Controls.Add(Me.PictureBox19)
        Me.GroupBox17.Controls.Add(Me.PictureBox47)
        Me.GroupBox17.Controls.Add(Me.PictureBox27)
        Me.GroupBox17.Controls.Add(Me.PictureBox20)
        Me.GroupBox17.Controls.Add(Me.PictureBox11)
        Me.GroupBox17.Controls.Add(Me.PictureBox26)
        Me.GroupBox17.Controls.Add(Me.PictureBox21)
        Me.GroupBox17.Controls.Add(Me.PictureBox10)
        Me.GroupBox17.Controls.Add(Me.PictureBox25)
        Me.GroupBox17.Controls.Add(Me.PictureBox22)
        Me.GroupBox17.Controls.Add(Me.Label116)
        Me.GroupBox17.Controls.Add(Me.Label79)
        Me.GroupBox17.Controls.Add(Me.Label115)
        Me.GroupBox17.Controls.Add(Me.Label114)
        Me.GroupBox17.Controls.Add(Me.Label33)
        Me.GroupBox17.Controls.Add(Me.Label78)
        Me.GroupBox17.Controls.Add(Me.Label103)
        Me.GroupBox17.Controls.Add(Me.Label62)
        Me.GroupBox17.Controls.Add(Me.Label77)
        Me.GroupBox17.Controls.Add(Me.Label70)
        Me.GroupBox17.Controls.Add(Me.Label64)
        Me.GroupBox17.Controls.Add(Me.Label76)
        Me.GroupBox17.Controls.Add(Me.Label69)
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Controls.Add(Me.Label75)
        Me.GroupBox17.Controls.Add(Me.Label71)
        Me.GroupBox17.Controls.Add(Me.PictureBox13)
        Me.GroupBox17.Controls.Add(Me.PictureBox18)
        Me.GroupBox17.Controls.Add(Me.PictureBox12)
        Me.GroupBox17.Controls.Add(Me.PictureBox6)
        Me.GroupBox17.Controls.Add(Me.PictureBox42)
        Me.GroupBox17.Controls.Add(Me.PictureBox5)
        Me.GroupBox17.Controls.Add(Me.PictureBox41)
        Me.GroupBox17.Controls.Add(Me.PictureBox4)
        Me.GroupBox17.Controls.Add(Me.PictureBox3)
        Me.GroupBox17.Controls.Add(Me.PictureBox2)
        Me.GroupBox17.Controls.Add(Me.PictureBox1)
        Me.GroupBox17.Controls.Add(Me.Label19)
        Me.GroupBox17.Controls.Add(Me.Label73)
        Me.GroupBox17.Controls.Add(Me.Label63)
        Me.GroupBox17.Controls.Add(Me.Label32)
        Me.GroupBox17.Controls.Add(Me.Label37)
        Me.GroupBox17.Controls.Add(Me.Label53)
        Me.GroupBox17.Controls.Add(Me.Label11)
        Me.GroupBox17.Controls.Add(Me.Label54)
        Me.GroupBox17.Controls.Add(Me.Label55)
        Me.GroupBox17.Controls.Add(Me.Label56)
        Me.GroupBox17.Controls.Add(Me.Label66)
        Me.GroupBox17.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox17.Location = New System.Drawing.Point(910, 5)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(262, 702)
        Me.GroupBox17.TabIndex = 71
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "输入口"
        '
        'PictureBox54
        '
        Me.PictureBox54.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox54.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox54.Image = My.Resources.Resources.开关_断
        Me.PictureBox54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox54.Location = New System.Drawing.Point(222, 624)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox54.TabIndex = 27
        Me.PictureBox54.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox29.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox29.Image = My.Resources.Resources.开关_断
        Me.PictureBox29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox29.Location = New System.Drawing.Point(222, 480)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox29.TabIndex = 27
        Me.PictureBox29.TabStop = False
        '
        'PictureBox53
        '
        Me.PictureBox53.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox53.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox53.Image = My.Resources.Resources.开关_断
        Me.PictureBox53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox53.Location = New System.Drawing.Point(222, 504)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox53.TabIndex = 27
        Me.PictureBox53.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox7.Image = My.Resources.Resources.开关_断
        Me.PictureBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox7.Location = New System.Drawing.Point(222, 360)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 27
        Me.PictureBox7.TabStop = False
        '
        'PictureBox52
        '
        Me.PictureBox52.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox52.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox52.Image = My.Resources.Resources.开关_断
        Me.PictureBox52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox52.Location = New System.Drawing.Point(222, 600)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox52.TabIndex = 29
        Me.PictureBox52.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox28.Image = My.Resources.Resources.开关_断
        Me.PictureBox28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox28.Location = New System.Drawing.Point(222, 456)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox28.TabIndex = 29
        Me.PictureBox28.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox19.Image = My.Resources.Resources.开关_断
        Me.PictureBox19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox19.Location = New System.Drawing.Point(222, 336)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox19.TabIndex = 29
        Me.PictureBox19.TabStop = False
        '
        'PictureBox47
        '
        Me.PictureBox47.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox47.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox47.Image = My.Resources.Resources.开关_断
        Me.PictureBox47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox47.Location = New System.Drawing.Point(222, 576)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox47.TabIndex = 30
        Me.PictureBox47.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox27.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox27.Image = My.Resources.Resources.开关_断
        Me.PictureBox27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox27.Location = New System.Drawing.Point(222, 432)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox27.TabIndex = 30
        Me.PictureBox27.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox20.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox20.Image = My.Resources.Resources.开关_断
        Me.PictureBox20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox20.Location = New System.Drawing.Point(222, 312)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox20.TabIndex = 30
        Me.PictureBox20.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox11.Image = My.Resources.Resources.开关_断
        Me.PictureBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox11.Location = New System.Drawing.Point(222, 552)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 28
        Me.PictureBox11.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox26.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox26.Image = My.Resources.Resources.开关_断
        Me.PictureBox26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox26.Location = New System.Drawing.Point(222, 408)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox26.TabIndex = 28
        Me.PictureBox26.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox21.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox21.Image = My.Resources.Resources.开关_断
        Me.PictureBox21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox21.Location = New System.Drawing.Point(222, 288)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox21.TabIndex = 28
        Me.PictureBox21.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox10.Image = My.Resources.Resources.开关_断
        Me.PictureBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox10.Location = New System.Drawing.Point(222, 528)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 22
        Me.PictureBox10.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox25.Image = My.Resources.Resources.开关_断
        Me.PictureBox25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox25.Location = New System.Drawing.Point(222, 384)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox25.TabIndex = 22
        Me.PictureBox25.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox22.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox22.Image = My.Resources.Resources.开关_断
        Me.PictureBox22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox22.Location = New System.Drawing.Point(222, 264)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox22.TabIndex = 22
        Me.PictureBox22.TabStop = False
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(7, 625)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(70, 14)
        Me.Label116.TabIndex = 26
        Me.Label116.Text = "输入口 26"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(7, 481)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(70, 14)
        Me.Label79.TabIndex = 26
        Me.Label79.Text = "输入口 20"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(7, 505)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(70, 14)
        Me.Label115.TabIndex = 26
        Me.Label115.Text = "输入口 21"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(7, 601)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(70, 14)
        Me.Label114.TabIndex = 24
        Me.Label114.Text = "输入口 25"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(7, 361)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 14)
        Me.Label33.TabIndex = 26
        Me.Label33.Text = "输入口 15"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(7, 457)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(70, 14)
        Me.Label78.TabIndex = 24
        Me.Label78.Text = "输入口 19"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
    End Sub

#End Region

End Class
