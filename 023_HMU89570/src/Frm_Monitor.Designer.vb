<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.G10 = New System.Windows.Forms.GroupBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.l12 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.G8 = New System.Windows.Forms.GroupBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.l10 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.G9 = New System.Windows.Forms.GroupBox
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.l11 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.G7 = New System.Windows.Forms.GroupBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Label163 = New System.Windows.Forms.Label
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.ListBox4 = New System.Windows.Forms.ListBox
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.G10.SuspendLayout()
        Me.G8.SuspendLayout()
        Me.G9.SuspendLayout()
        Me.G7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label194)
        Me.Panel1.Controls.Add(Me.Label195)
        Me.Panel1.Controls.Add(Me.Label198)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.Label199)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.Label192)
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Controls.Add(Me.Label193)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Label190)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label191)
        Me.Panel1.Controls.Add(Me.Label186)
        Me.Panel1.Controls.Add(Me.Label188)
        Me.Panel1.Controls.Add(Me.Label187)
        Me.Panel1.Controls.Add(Me.Label189)
        Me.Panel1.Controls.Add(Me.Label124)
        Me.Panel1.Controls.Add(Me.Label135)
        Me.Panel1.Controls.Add(Me.Label123)
        Me.Panel1.Controls.Add(Me.Label136)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1252, 878)
        Me.Panel1.TabIndex = 0
        '
        'Label194
        '
        Me.Label194.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label194.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(936, 1117)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(89, 17)
        Me.Label194.TabIndex = 155
        Me.Label194.Text = "---"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label194.Visible = False
        '
        'Label195
        '
        Me.Label195.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label195.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(825, 1121)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(105, 17)
        Me.Label195.TabIndex = 154
        Me.Label195.Text = "工作状态"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label195.Visible = False
        '
        'Label198
        '
        Me.Label198.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label198.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(776, 502)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(155, 17)
        Me.Label198.TabIndex = 150
        Me.Label198.Text = "视在功率"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label198.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.Label196)
        Me.GroupBox3.Controls.Add(Me.Label197)
        Me.GroupBox3.Controls.Add(Me.Label104)
        Me.GroupBox3.Controls.Add(Me.Label111)
        Me.GroupBox3.Controls.Add(Me.Label112)
        Me.GroupBox3.Controls.Add(Me.Label109)
        Me.GroupBox3.Controls.Add(Me.Label110)
        Me.GroupBox3.Controls.Add(Me.Label108)
        Me.GroupBox3.Controls.Add(Me.Label107)
        Me.GroupBox3.Controls.Add(Me.Label105)
        Me.GroupBox3.Controls.Add(Me.Label106)
        Me.GroupBox3.Controls.Add(Me.Label103)
        Me.GroupBox3.Controls.Add(Me.G10)
        Me.GroupBox3.Controls.Add(Me.G8)
        Me.GroupBox3.Controls.Add(Me.G9)
        Me.GroupBox3.Controls.Add(Me.G7)
        Me.GroupBox3.Controls.Add(Me.Label97)
        Me.GroupBox3.Controls.Add(Me.Label98)
        Me.GroupBox3.Controls.Add(Me.Label91)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.Label94)
        Me.GroupBox3.Controls.Add(Me.Label95)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.Label88)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Controls.Add(Me.Label86)
        Me.GroupBox3.Controls.Add(Me.Label85)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(1, 501)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(547, 625)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "机组"
        '
        'Label196
        '
        Me.Label196.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label196.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label196.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label196.Location = New System.Drawing.Point(179, 512)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(198, 17)
        Me.Label196.TabIndex = 118
        Me.Label196.Text = "---"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label197
        '
        Me.Label197.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label197.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label197.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label197.Location = New System.Drawing.Point(10, 512)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(152, 17)
        Me.Label197.TabIndex = 117
        Me.Label197.Text = "工作模式"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label104.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(179, 455)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(207, 17)
        Me.Label104.TabIndex = 116
        Me.Label104.Text = "---"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label111.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(9, 542)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(152, 17)
        Me.Label111.TabIndex = 114
        Me.Label111.Text = "燃油位"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Khaki
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(175, 542)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(128, 17)
        Me.Label112.TabIndex = 115
        Me.Label112.Text = "0"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Khaki
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(175, 602)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(128, 17)
        Me.Label109.TabIndex = 113
        Me.Label109.Text = "0"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label110.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(10, 602)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(152, 17)
        Me.Label110.TabIndex = 112
        Me.Label110.Text = "总累计发电"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Khaki
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(175, 571)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(128, 17)
        Me.Label108.TabIndex = 111
        Me.Label108.Text = "0"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label107.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(10, 571)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(152, 17)
        Me.Label107.TabIndex = 110
        Me.Label107.Text = "当日累计发电"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label105.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(179, 484)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(198, 17)
        Me.Label105.TabIndex = 109
        Me.Label105.Text = "---"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label106.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(10, 484)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(152, 17)
        Me.Label106.TabIndex = 108
        Me.Label106.Text = "工作状态"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label103.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(10, 455)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(152, 17)
        Me.Label103.TabIndex = 106
        Me.Label103.Text = "累计运行"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'G10
        '
        Me.G10.Controls.Add(Me.Label170)
        Me.G10.Controls.Add(Me.Label168)
        Me.G10.Controls.Add(Me.Label155)
        Me.G10.Controls.Add(Me.Label160)
        Me.G10.Controls.Add(Me.Label166)
        Me.G10.Controls.Add(Me.Label162)
        Me.G10.Controls.Add(Me.l12)
        Me.G10.Controls.Add(Me.Label158)
        Me.G10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.G10.ForeColor = System.Drawing.Color.Blue
        Me.G10.Location = New System.Drawing.Point(12, 364)
        Me.G10.Name = "G10"
        Me.G10.Size = New System.Drawing.Size(462, 70)
        Me.G10.TabIndex = 95
        Me.G10.TabStop = False
        Me.G10.Text = "功率因数"
        '
        'Label170
        '
        Me.Label170.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label170.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(5, 22)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(79, 17)
        Me.Label170.TabIndex = 45
        Me.Label170.Text = "L1"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label168.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label168.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label168.Location = New System.Drawing.Point(98, 22)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(79, 17)
        Me.Label168.TabIndex = 47
        Me.Label168.Text = "L2"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.Khaki
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label155.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label155.Location = New System.Drawing.Point(5, 46)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(79, 17)
        Me.Label155.TabIndex = 32
        Me.Label155.Text = "0.0"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Khaki
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label160.Location = New System.Drawing.Point(191, 46)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(79, 17)
        Me.Label160.TabIndex = 36
        Me.Label160.Text = "0.0"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label166.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(191, 22)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(79, 17)
        Me.Label166.TabIndex = 49
        Me.Label166.Text = "L3"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Khaki
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label162.Location = New System.Drawing.Point(313, 46)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(103, 17)
        Me.Label162.TabIndex = 34
        Me.Label162.Text = "0.0"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l12
        '
        Me.l12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.l12.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l12.Location = New System.Drawing.Point(276, 22)
        Me.l12.Name = "l12"
        Me.l12.Size = New System.Drawing.Size(180, 17)
        Me.l12.TabIndex = 33
        Me.l12.Text = "平均功率因数"
        Me.l12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.Khaki
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label158.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label158.Location = New System.Drawing.Point(98, 46)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(79, 17)
        Me.Label158.TabIndex = 40
        Me.Label158.Text = "0.0"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G8
        '
        Me.G8.Controls.Add(Me.Label180)
        Me.G8.Controls.Add(Me.Label153)
        Me.G8.Controls.Add(Me.l10)
        Me.G8.Controls.Add(Me.Label151)
        Me.G8.Controls.Add(Me.Label174)
        Me.G8.Controls.Add(Me.Label149)
        Me.G8.Controls.Add(Me.Label176)
        Me.G8.Controls.Add(Me.Label147)
        Me.G8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.G8.ForeColor = System.Drawing.Color.Blue
        Me.G8.Location = New System.Drawing.Point(12, 288)
        Me.G8.Name = "G8"
        Me.G8.Size = New System.Drawing.Size(462, 70)
        Me.G8.TabIndex = 94
        Me.G8.TabStop = False
        Me.G8.Text = "视在功率(kVA)"
        '
        'Label180
        '
        Me.Label180.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label180.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label180.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label180.Location = New System.Drawing.Point(5, 22)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(79, 17)
        Me.Label180.TabIndex = 31
        Me.Label180.Text = "L1"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.Khaki
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label153.Location = New System.Drawing.Point(312, 46)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(103, 17)
        Me.Label153.TabIndex = 34
        Me.Label153.Text = "0.0"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l10
        '
        Me.l10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.l10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l10.Location = New System.Drawing.Point(276, 22)
        Me.l10.Name = "l10"
        Me.l10.Size = New System.Drawing.Size(180, 17)
        Me.l10.TabIndex = 41
        Me.l10.Text = "总视在功率"
        Me.l10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Khaki
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label151.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(191, 46)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(79, 17)
        Me.Label151.TabIndex = 36
        Me.Label151.Text = "0.0"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label174.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label174.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label174.Location = New System.Drawing.Point(191, 22)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(79, 17)
        Me.Label174.TabIndex = 39
        Me.Label174.Text = "L3"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Khaki
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(98, 46)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(79, 17)
        Me.Label149.TabIndex = 38
        Me.Label149.Text = "0.0"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Me.Label176.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label176.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label176.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label176.Location = New System.Drawing.Point(98, 22)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(79, 17)
        Me.Label176.TabIndex = 35
        Me.Label176.Text = "L2"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Khaki
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(5, 46)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(79, 17)
        Me.Label147.TabIndex = 40
        Me.Label147.Text = "0.0"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G9
        '
        Me.G9.Controls.Add(Me.Label143)
        Me.G9.Controls.Add(Me.Label101)
        Me.G9.Controls.Add(Me.Label175)
        Me.G9.Controls.Add(Me.Label173)
        Me.G9.Controls.Add(Me.Label102)
        Me.G9.Controls.Add(Me.Label179)
        Me.G9.Controls.Add(Me.l11)
        Me.G9.Controls.Add(Me.Label177)
        Me.G9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.G9.ForeColor = System.Drawing.Color.Blue
        Me.G9.Location = New System.Drawing.Point(12, 212)
        Me.G9.Name = "G9"
        Me.G9.Size = New System.Drawing.Size(462, 70)
        Me.G9.TabIndex = 93
        Me.G9.TabStop = False
        Me.G9.Text = "无功功率(kvar)"
        '
        'Label143
        '
        Me.Label143.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label143.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(5, 22)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(79, 17)
        Me.Label143.TabIndex = 45
        Me.Label143.Text = "L1"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label101.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(191, 22)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(79, 17)
        Me.Label101.TabIndex = 49
        Me.Label101.Text = "L3"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Khaki
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label175.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label175.Location = New System.Drawing.Point(98, 46)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(79, 17)
        Me.Label175.TabIndex = 36
        Me.Label175.Text = "0.0"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.Khaki
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label173.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label173.Location = New System.Drawing.Point(5, 46)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(79, 17)
        Me.Label173.TabIndex = 40
        Me.Label173.Text = "0.0"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label102.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(98, 22)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(79, 17)
        Me.Label102.TabIndex = 47
        Me.Label102.Text = "L2"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.Khaki
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label179.Location = New System.Drawing.Point(315, 46)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(90, 17)
        Me.Label179.TabIndex = 32
        Me.Label179.Text = "0.0"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l11
        '
        Me.l11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.l11.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l11.Location = New System.Drawing.Point(276, 22)
        Me.l11.Name = "l11"
        Me.l11.Size = New System.Drawing.Size(180, 17)
        Me.l11.TabIndex = 33
        Me.l11.Text = "总无功功率"
        Me.l11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.Khaki
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label177.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label177.Location = New System.Drawing.Point(191, 46)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(79, 17)
        Me.Label177.TabIndex = 34
        Me.Label177.Text = "0.0"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G7
        '
        Me.G7.Controls.Add(Me.Label99)
        Me.G7.Controls.Add(Me.Label167)
        Me.G7.Controls.Add(Me.Label159)
        Me.G7.Controls.Add(Me.Label161)
        Me.G7.Controls.Add(Me.Label165)
        Me.G7.Controls.Add(Me.Label169)
        Me.G7.Controls.Add(Me.Label100)
        Me.G7.Controls.Add(Me.Label164)
        Me.G7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.G7.ForeColor = System.Drawing.Color.Blue
        Me.G7.Location = New System.Drawing.Point(12, 136)
        Me.G7.Name = "G7"
        Me.G7.Size = New System.Drawing.Size(462, 70)
        Me.G7.TabIndex = 92
        Me.G7.TabStop = False
        Me.G7.Text = "有功功率(kW)"
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label99.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(276, 22)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(180, 17)
        Me.Label99.TabIndex = 41
        Me.Label99.Text = "总有功功率"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Khaki
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label167.Location = New System.Drawing.Point(98, 45)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(79, 17)
        Me.Label167.TabIndex = 48
        Me.Label167.Text = "0.0"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label159
        '
        Me.Label159.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label159.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label159.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label159.Location = New System.Drawing.Point(191, 21)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(79, 17)
        Me.Label159.TabIndex = 39
        Me.Label159.Text = "L3"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label161.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label161.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label161.Location = New System.Drawing.Point(98, 21)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(79, 17)
        Me.Label161.TabIndex = 35
        Me.Label161.Text = "L2"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label165.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(5, 21)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(79, 17)
        Me.Label165.TabIndex = 31
        Me.Label165.Text = "L1"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Khaki
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label169.Location = New System.Drawing.Point(191, 45)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(79, 17)
        Me.Label169.TabIndex = 46
        Me.Label169.Text = "0.0"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Khaki
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(315, 45)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(90, 17)
        Me.Label100.TabIndex = 42
        Me.Label100.Text = "0"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Khaki
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label164.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label164.Location = New System.Drawing.Point(5, 45)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(79, 17)
        Me.Label164.TabIndex = 32
        Me.Label164.Text = "0.0"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Khaki
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(339, 101)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(85, 17)
        Me.Label97.TabIndex = 91
        Me.Label97.Text = "0"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label98.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(355, 81)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(47, 17)
        Me.Label98.TabIndex = 90
        Me.Label98.Text = "频率"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Khaki
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(226, 101)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(85, 17)
        Me.Label91.TabIndex = 89
        Me.Label91.Text = "0"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Khaki
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(115, 101)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(85, 17)
        Me.Label92.TabIndex = 88
        Me.Label92.Text = "0"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Khaki
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(9, 100)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(85, 17)
        Me.Label93.TabIndex = 87
        Me.Label93.Text = "0"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label94.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(242, 81)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(47, 17)
        Me.Label94.TabIndex = 86
        Me.Label94.Text = "UC"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label95.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(131, 81)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(47, 17)
        Me.Label95.TabIndex = 85
        Me.Label95.Text = "UB"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label96.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(25, 81)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(47, 17)
        Me.Label96.TabIndex = 84
        Me.Label96.Text = "UA"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Khaki
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(226, 52)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(85, 17)
        Me.Label90.TabIndex = 83
        Me.Label90.Text = "0"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Khaki
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(115, 52)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(85, 17)
        Me.Label89.TabIndex = 82
        Me.Label89.Text = "0"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Khaki
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(9, 51)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(85, 17)
        Me.Label88.TabIndex = 81
        Me.Label88.Text = "0"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label87.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(242, 32)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(47, 17)
        Me.Label87.TabIndex = 70
        Me.Label87.Text = "UCA"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label86.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(131, 32)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(47, 17)
        Me.Label86.TabIndex = 69
        Me.Label86.Text = "UBC"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label85.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(25, 32)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(47, 17)
        Me.Label85.TabIndex = 68
        Me.Label85.Text = "UAB"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.Khaki
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label199.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label199.ForeColor = System.Drawing.Color.Black
        Me.Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label199.Location = New System.Drawing.Point(932, 502)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(95, 17)
        Me.Label199.TabIndex = 151
        Me.Label199.Text = "0"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label199.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.Label157)
        Me.GroupBox4.Controls.Add(Me.Label156)
        Me.GroupBox4.Controls.Add(Me.Label154)
        Me.GroupBox4.Controls.Add(Me.Label139)
        Me.GroupBox4.Controls.Add(Me.Label140)
        Me.GroupBox4.Controls.Add(Me.Label141)
        Me.GroupBox4.Controls.Add(Me.Label142)
        Me.GroupBox4.Controls.Add(Me.Label144)
        Me.GroupBox4.Controls.Add(Me.Label145)
        Me.GroupBox4.Controls.Add(Me.Label146)
        Me.GroupBox4.Controls.Add(Me.Label148)
        Me.GroupBox4.Controls.Add(Me.Label150)
        Me.GroupBox4.Controls.Add(Me.Label152)
        Me.GroupBox4.Controls.Add(Me.Label137)
        Me.GroupBox4.Controls.Add(Me.Label138)
        Me.GroupBox4.Controls.Add(Me.Label133)
        Me.GroupBox4.Controls.Add(Me.Label134)
        Me.GroupBox4.Controls.Add(Me.Label131)
        Me.GroupBox4.Controls.Add(Me.Label132)
        Me.GroupBox4.Controls.Add(Me.Label129)
        Me.GroupBox4.Controls.Add(Me.Label130)
        Me.GroupBox4.Controls.Add(Me.Label127)
        Me.GroupBox4.Controls.Add(Me.Label128)
        Me.GroupBox4.Controls.Add(Me.Label125)
        Me.GroupBox4.Controls.Add(Me.Label126)
        Me.GroupBox4.Controls.Add(Me.Label121)
        Me.GroupBox4.Controls.Add(Me.Label122)
        Me.GroupBox4.Controls.Add(Me.Label119)
        Me.GroupBox4.Controls.Add(Me.Label120)
        Me.GroupBox4.Controls.Add(Me.Label117)
        Me.GroupBox4.Controls.Add(Me.Label118)
        Me.GroupBox4.Controls.Add(Me.Label115)
        Me.GroupBox4.Controls.Add(Me.Label116)
        Me.GroupBox4.Controls.Add(Me.Label113)
        Me.GroupBox4.Controls.Add(Me.Label114)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(568, 522)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(598, 604)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "系统"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(463, 220)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 156
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(463, 191)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 155
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(438, 151)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox1.TabIndex = 154
        Me.TextBox1.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox3.Location = New System.Drawing.Point(392, 68)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(21, 18)
        Me.PictureBox3.TabIndex = 153
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox2.Location = New System.Drawing.Point(216, 68)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 18)
        Me.PictureBox2.TabIndex = 152
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox1.Location = New System.Drawing.Point(40, 68)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 18)
        Me.PictureBox1.TabIndex = 151
        Me.PictureBox1.TabStop = False
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label157.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label157.Location = New System.Drawing.Point(370, 40)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(67, 14)
        Me.Label157.TabIndex = 150
        Me.Label157.Text = "电源指示"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label157.Visible = False
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label156.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label156.Location = New System.Drawing.Point(201, 40)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(67, 14)
        Me.Label156.TabIndex = 149
        Me.Label156.Text = "通讯指示"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label154.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(20, 40)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(67, 14)
        Me.Label154.TabIndex = 148
        Me.Label154.Text = "报警指示"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label139.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label139.Location = New System.Drawing.Point(196, 573)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(246, 19)
        Me.Label139.TabIndex = 145
        Me.Label139.Text = "- - -"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label140.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(196, 544)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(246, 19)
        Me.Label140.TabIndex = 146
        Me.Label140.Text = "- - -"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label141.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(196, 515)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(246, 19)
        Me.Label141.TabIndex = 147
        Me.Label141.Text = "- - -"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label142.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(20, 573)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(146, 14)
        Me.Label142.TabIndex = 143
        Me.Label142.Text = "发布日期"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label144
        '
        Me.Label144.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label144.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label144.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label144.Location = New System.Drawing.Point(20, 544)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(146, 14)
        Me.Label144.TabIndex = 144
        Me.Label144.Text = "硬件版本"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label145.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(20, 486)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(146, 14)
        Me.Label145.TabIndex = 142
        Me.Label145.Text = "模块时间"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label146
        '
        Me.Label146.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label146.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(20, 515)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(146, 14)
        Me.Label146.TabIndex = 139
        Me.Label146.Text = "软件版本"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label148.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(196, 486)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(246, 19)
        Me.Label148.TabIndex = 141
        Me.Label148.Text = "XX:XX:XX"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label150
        '
        Me.Label150.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label150.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(20, 457)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(146, 14)
        Me.Label150.TabIndex = 140
        Me.Label150.Text = "模块日期"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label152.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label152.Location = New System.Drawing.Point(196, 457)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(277, 19)
        Me.Label152.TabIndex = 138
        Me.Label152.Text = "XX-XX-XX"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label137.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(196, 425)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(225, 17)
        Me.Label137.TabIndex = 137
        Me.Label137.Text = "---"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label138.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(20, 425)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(146, 17)
        Me.Label138.TabIndex = 136
        Me.Label138.Text = "应用模式"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Khaki
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label133.Location = New System.Drawing.Point(197, 329)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(165, 17)
        Me.Label133.TabIndex = 133
        Me.Label133.Text = "0"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label134.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(20, 329)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(159, 17)
        Me.Label134.TabIndex = 132
        Me.Label134.Text = "等效经济收入"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Khaki
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label131.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(197, 393)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(165, 17)
        Me.Label131.TabIndex = 131
        Me.Label131.Text = "0"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label132.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(20, 393)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(171, 17)
        Me.Label132.TabIndex = 130
        Me.Label132.Text = "等效节约煤"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Khaki
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(197, 297)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(165, 17)
        Me.Label129.TabIndex = 129
        Me.Label129.Text = "0"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label130.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(20, 297)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(159, 17)
        Me.Label130.TabIndex = 128
        Me.Label130.Text = "等效CO2排放"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Khaki
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(197, 361)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(165, 17)
        Me.Label127.TabIndex = 127
        Me.Label127.Text = "0"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label128.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(20, 361)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(171, 17)
        Me.Label128.TabIndex = 126
        Me.Label128.Text = "等效植树量"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.Khaki
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label125.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(197, 169)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(165, 17)
        Me.Label125.TabIndex = 125
        Me.Label125.Text = "0"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label126.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(20, 169)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(156, 17)
        Me.Label126.TabIndex = 124
        Me.Label126.Text = "总累计电能"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Khaki
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(197, 233)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(165, 17)
        Me.Label121.TabIndex = 121
        Me.Label121.Text = "0"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label122.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(20, 233)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(171, 17)
        Me.Label122.TabIndex = 120
        Me.Label122.Text = "机组有功百分比"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Khaki
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(197, 265)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(165, 17)
        Me.Label119.TabIndex = 119
        Me.Label119.Text = "0"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label120.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(20, 265)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(159, 17)
        Me.Label120.TabIndex = 118
        Me.Label120.Text = "储能有功百分比"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Khaki
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(197, 201)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(165, 17)
        Me.Label117.TabIndex = 117
        Me.Label117.Text = "0"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label118.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(20, 201)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(171, 17)
        Me.Label118.TabIndex = 116
        Me.Label118.Text = "PV有功百分比"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Khaki
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(197, 137)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(165, 17)
        Me.Label115.TabIndex = 115
        Me.Label115.Text = "0"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label116.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(19, 137)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(159, 17)
        Me.Label116.TabIndex = 114
        Me.Label116.Text = "总有功功率"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Khaki
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(197, 105)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(165, 17)
        Me.Label113.TabIndex = 113
        Me.Label113.Text = "0"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label114.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(20, 105)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(171, 17)
        Me.Label114.TabIndex = 112
        Me.Label114.Text = "今日用电量"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label192
        '
        Me.Label192.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label192.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label192.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label192.Location = New System.Drawing.Point(724, 513)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(105, 17)
        Me.Label192.TabIndex = 148
        Me.Label192.Text = "故障状态2"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label192.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox13.Controls.Add(Me.ListBox1)
        Me.GroupBox13.Controls.Add(Me.Label62)
        Me.GroupBox13.Controls.Add(Me.ListBox2)
        Me.GroupBox13.Controls.Add(Me.Label163)
        Me.GroupBox13.Controls.Add(Me.ListBox3)
        Me.GroupBox13.Controls.Add(Me.ListBox4)
        Me.GroupBox13.Controls.Add(Me.Label181)
        Me.GroupBox13.Controls.Add(Me.Label182)
        Me.GroupBox13.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Location = New System.Drawing.Point(1, 1141)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(1169, 199)
        Me.GroupBox13.TabIndex = 5
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "报警"
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(3, 47)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(214, 144)
        Me.ListBox1.TabIndex = 12
        Me.ListBox1.Visible = False
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Olive
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(657, 18)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(214, 26)
        Me.Label62.TabIndex = 11
        Me.Label62.Text = "机组报警"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label62.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 14
        Me.ListBox2.Location = New System.Drawing.Point(439, 47)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(214, 144)
        Me.ListBox2.TabIndex = 10
        Me.ListBox2.Visible = False
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.Yellow
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(221, 18)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(214, 26)
        Me.Label163.TabIndex = 9
        Me.Label163.Text = "PV报警"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label163.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 14
        Me.ListBox3.Location = New System.Drawing.Point(657, 47)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(214, 144)
        Me.ListBox3.TabIndex = 8
        Me.ListBox3.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.ItemHeight = 14
        Me.ListBox4.Location = New System.Drawing.Point(221, 47)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(214, 144)
        Me.ListBox4.TabIndex = 5
        Me.ListBox4.Visible = False
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.Red
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label181.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(3, 18)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(214, 26)
        Me.Label181.TabIndex = 2
        Me.Label181.Text = "综合报警"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label181.Visible = False
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.Purple
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label182.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label182.Location = New System.Drawing.Point(439, 18)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(214, 26)
        Me.Label182.TabIndex = 0
        Me.Label182.Text = "变流器报警"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label182.Visible = False
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.SystemColors.Control
        Me.Label193.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label193.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label193.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label193.Location = New System.Drawing.Point(832, 513)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(79, 17)
        Me.Label193.TabIndex = 149
        Me.Label193.Text = "---"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label193.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox2.Controls.Add(Me.Label200)
        Me.GroupBox2.Controls.Add(Me.Label201)
        Me.GroupBox2.Controls.Add(Me.Label178)
        Me.GroupBox2.Controls.Add(Me.Label183)
        Me.GroupBox2.Controls.Add(Me.Label184)
        Me.GroupBox2.Controls.Add(Me.Label185)
        Me.GroupBox2.Controls.Add(Me.Label83)
        Me.GroupBox2.Controls.Add(Me.Label84)
        Me.GroupBox2.Controls.Add(Me.Label81)
        Me.GroupBox2.Controls.Add(Me.Label82)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.Label80)
        Me.GroupBox2.Controls.Add(Me.Label77)
        Me.GroupBox2.Controls.Add(Me.Label78)
        Me.GroupBox2.Controls.Add(Me.Label75)
        Me.GroupBox2.Controls.Add(Me.Label76)
        Me.GroupBox2.Controls.Add(Me.Label73)
        Me.GroupBox2.Controls.Add(Me.Label74)
        Me.GroupBox2.Controls.Add(Me.Label71)
        Me.GroupBox2.Controls.Add(Me.Label72)
        Me.GroupBox2.Controls.Add(Me.Label69)
        Me.GroupBox2.Controls.Add(Me.Label70)
        Me.GroupBox2.Controls.Add(Me.Label67)
        Me.GroupBox2.Controls.Add(Me.Label68)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(568, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(598, 479)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "储能"
        '
        'Label200
        '
        Me.Label200.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label200.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(321, 227)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(146, 17)
        Me.Label200.TabIndex = 152
        Me.Label200.Text = "电网频率"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label201
        '
        Me.Label201.BackColor = System.Drawing.Color.Khaki
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label201.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label201.ForeColor = System.Drawing.Color.Black
        Me.Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label201.Location = New System.Drawing.Point(476, 227)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(97, 17)
        Me.Label201.TabIndex = 153
        Me.Label201.Text = "0"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Me.Label178.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label178.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label178.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label178.Location = New System.Drawing.Point(20, 451)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(146, 17)
        Me.Label178.TabIndex = 140
        Me.Label178.Text = "PCS运行状态"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.SystemColors.Control
        Me.Label183.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label183.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label183.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label183.Location = New System.Drawing.Point(175, 451)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(291, 17)
        Me.Label183.TabIndex = 141
        Me.Label183.Text = "---"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label184
        '
        Me.Label184.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label184.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label184.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label184.Location = New System.Drawing.Point(20, 421)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(146, 17)
        Me.Label184.TabIndex = 138
        Me.Label184.Text = "PCS工作状态"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.SystemColors.Control
        Me.Label185.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label185.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label185.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label185.Location = New System.Drawing.Point(175, 421)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(291, 17)
        Me.Label185.TabIndex = 139
        Me.Label185.Text = "---"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label83.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(321, 359)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(155, 17)
        Me.Label83.TabIndex = 136
        Me.Label83.Text = "SOH"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Khaki
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(477, 359)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(95, 17)
        Me.Label84.TabIndex = 137
        Me.Label84.Text = "0"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label81.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(20, 359)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(168, 17)
        Me.Label81.TabIndex = 134
        Me.Label81.Text = "SOC"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Khaki
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(194, 359)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(97, 17)
        Me.Label82.TabIndex = 135
        Me.Label82.Text = "0"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label79.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(321, 329)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(155, 17)
        Me.Label79.TabIndex = 132
        Me.Label79.Text = "总运行时间"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Khaki
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(477, 329)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(95, 17)
        Me.Label80.TabIndex = 133
        Me.Label80.Text = "0"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label77.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(20, 329)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(168, 17)
        Me.Label77.TabIndex = 130
        Me.Label77.Text = "日运行时间"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Khaki
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(194, 329)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(97, 17)
        Me.Label78.TabIndex = 131
        Me.Label78.Text = "0"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label75.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(321, 295)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(155, 17)
        Me.Label75.TabIndex = 128
        Me.Label75.Text = "总放电量"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Khaki
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(477, 295)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(95, 17)
        Me.Label76.TabIndex = 129
        Me.Label76.Text = "0"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(20, 295)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(168, 17)
        Me.Label73.TabIndex = 126
        Me.Label73.Text = "总充电量"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Khaki
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(194, 295)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(97, 17)
        Me.Label74.TabIndex = 127
        Me.Label74.Text = "0"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label71.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(321, 261)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(155, 17)
        Me.Label71.TabIndex = 124
        Me.Label71.Text = "日放电量"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Khaki
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(477, 261)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(95, 17)
        Me.Label72.TabIndex = 125
        Me.Label72.Text = "0"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label69.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(20, 261)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(168, 17)
        Me.Label69.TabIndex = 122
        Me.Label69.Text = "日充电量"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Khaki
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(194, 261)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(97, 17)
        Me.Label70.TabIndex = 123
        Me.Label70.Text = "0"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label67.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(191, 125)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(117, 17)
        Me.Label67.TabIndex = 121
        Me.Label67.Text = "---"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label68.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(20, 125)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(168, 17)
        Me.Label68.TabIndex = 120
        Me.Label68.Text = "电池状态"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label63.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(20, 227)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(168, 17)
        Me.Label63.TabIndex = 118
        Me.Label63.Text = "无功功率"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Khaki
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(194, 227)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(97, 17)
        Me.Label64.TabIndex = 119
        Me.Label64.Text = "0"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label60.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(321, 193)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(155, 17)
        Me.Label60.TabIndex = 116
        Me.Label60.Text = "有功功率"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Khaki
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(477, 193)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(95, 17)
        Me.Label61.TabIndex = 117
        Me.Label61.Text = "0"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(20, 193)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(168, 17)
        Me.Label58.TabIndex = 114
        Me.Label58.Text = "功率因数"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Khaki
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(194, 193)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(97, 17)
        Me.Label59.TabIndex = 115
        Me.Label59.Text = "0"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(321, 159)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(155, 17)
        Me.Label54.TabIndex = 112
        Me.Label54.Text = "电池功率"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Khaki
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(477, 159)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(95, 17)
        Me.Label55.TabIndex = 113
        Me.Label55.Text = "0"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label52.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(20, 159)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(168, 17)
        Me.Label52.TabIndex = 110
        Me.Label52.Text = "电池电流"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Khaki
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(194, 159)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(97, 17)
        Me.Label53.TabIndex = 111
        Me.Label53.Text = "0"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label50.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(321, 125)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(155, 17)
        Me.Label50.TabIndex = 108
        Me.Label50.Text = "电池电压"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Khaki
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(477, 125)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(95, 17)
        Me.Label51.TabIndex = 109
        Me.Label51.Text = "0"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Khaki
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(329, 91)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(90, 17)
        Me.Label48.TabIndex = 107
        Me.Label48.Text = "0"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label48.Visible = False
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Khaki
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(178, 91)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(90, 17)
        Me.Label47.TabIndex = 106
        Me.Label47.Text = "0"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label47.Visible = False
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Khaki
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(22, 91)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 17)
        Me.Label46.TabIndex = 105
        Me.Label46.Text = "0"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label46.Visible = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Khaki
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(329, 66)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(90, 17)
        Me.Label37.TabIndex = 104
        Me.Label37.Text = "0"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Khaki
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(329, 40)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 17)
        Me.Label38.TabIndex = 103
        Me.Label38.Text = "0"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Khaki
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(178, 66)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(90, 17)
        Me.Label39.TabIndex = 102
        Me.Label39.Text = "0"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Khaki
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(178, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(90, 17)
        Me.Label40.TabIndex = 101
        Me.Label40.Text = "0"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Khaki
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(22, 66)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 17)
        Me.Label41.TabIndex = 100
        Me.Label41.Text = "0"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Khaki
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(22, 40)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 17)
        Me.Label42.TabIndex = 99
        Me.Label42.Text = "0"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label43.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(350, 14)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 17)
        Me.Label43.TabIndex = 98
        Me.Label43.Text = "CA"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label44.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(199, 14)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 17)
        Me.Label44.TabIndex = 97
        Me.Label44.Text = "BC"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label45.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(43, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 17)
        Me.Label45.TabIndex = 96
        Me.Label45.Text = "AB"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label190.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(513, 513)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(105, 17)
        Me.Label190.TabIndex = 146
        Me.Label190.Text = "故障状态1"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label190.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Label171)
        Me.GroupBox1.Controls.Add(Me.Label172)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(1, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(547, 459)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PV"
        '
        'Label171
        '
        Me.Label171.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label171.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label171.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label171.Location = New System.Drawing.Point(257, 303)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(154, 17)
        Me.Label171.TabIndex = 110
        Me.Label171.Text = "输入有功功率"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.Color.Khaki
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label172.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label172.Location = New System.Drawing.Point(417, 303)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(109, 17)
        Me.Label172.TabIndex = 111
        Me.Label172.Text = "0"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(152, 261)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(287, 17)
        Me.Label66.TabIndex = 107
        Me.Label66.Text = "---"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(1, 260)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(112, 17)
        Me.Label65.TabIndex = 106
        Me.Label65.Text = "工作状态"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(3, 417)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(132, 17)
        Me.Label35.TabIndex = 104
        Me.Label35.Text = "当日累计发电"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Khaki
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(137, 417)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(118, 17)
        Me.Label36.TabIndex = 105
        Me.Label36.Text = "0"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(257, 381)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(154, 17)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "输出功率因数"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Khaki
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(417, 381)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(109, 17)
        Me.Label20.TabIndex = 103
        Me.Label20.Text = "0"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(257, 341)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 17)
        Me.Label17.TabIndex = 100
        Me.Label17.Text = "输出频率"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Khaki
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(417, 341)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(109, 17)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "0"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label57.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(2, 341)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(132, 17)
        Me.Label57.TabIndex = 97
        Me.Label57.Text = "输出无功功率"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label56.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(2, 303)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(132, 17)
        Me.Label56.TabIndex = 96
        Me.Label56.Text = "输出有功功率"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Khaki
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(137, 303)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(118, 17)
        Me.Label28.TabIndex = 99
        Me.Label28.Text = "0"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Khaki
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(137, 341)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(118, 17)
        Me.Label26.TabIndex = 98
        Me.Label26.Text = "0"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Khaki
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(280, 211)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 17)
        Me.Label34.TabIndex = 95
        Me.Label34.Text = "0"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Khaki
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(280, 170)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(90, 17)
        Me.Label33.TabIndex = 94
        Me.Label33.Text = "0"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Khaki
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(144, 211)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(90, 17)
        Me.Label32.TabIndex = 93
        Me.Label32.Text = "0"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Khaki
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(144, 170)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 17)
        Me.Label29.TabIndex = 92
        Me.Label29.Text = "0"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Khaki
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(8, 211)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 17)
        Me.Label27.TabIndex = 91
        Me.Label27.Text = "0"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Khaki
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(8, 170)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 17)
        Me.Label25.TabIndex = 90
        Me.Label25.Text = "0"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(301, 139)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 17)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "C"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(165, 139)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 17)
        Me.Label22.TabIndex = 88
        Me.Label22.Text = "B"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(29, 139)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 17)
        Me.Label21.TabIndex = 87
        Me.Label21.Text = "A"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(368, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 17)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "4#"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(257, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 17)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "3#"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(143, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 17)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "2#"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label49.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(2, 381)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(132, 17)
        Me.Label49.TabIndex = 41
        Me.Label49.Text = "累计发电"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(193, 442)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(105, 17)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "累计发电时间"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Khaki
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(8, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 17)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "0"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Khaki
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 17)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "0"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Khaki
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(300, 442)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 17)
        Me.Label30.TabIndex = 82
        Me.Label30.Text = "0"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label30.Visible = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Khaki
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(137, 381)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(118, 17)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "0"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Khaki
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(8, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 17)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "0"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Khaki
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(347, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 17)
        Me.Label16.TabIndex = 82
        Me.Label16.Text = "0"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Khaki
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(122, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 17)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "0"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Khaki
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(122, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 17)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "0"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Khaki
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(122, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 17)
        Me.Label10.TabIndex = 82
        Me.Label10.Text = "0"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Khaki
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(236, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 17)
        Me.Label11.TabIndex = 80
        Me.Label11.Text = "0"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Khaki
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(236, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 17)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "0"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Khaki
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(236, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 17)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "0"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Khaki
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(347, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 17)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Khaki
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(347, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 17)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "0"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(29, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 17)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "1#"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.SystemColors.Control
        Me.Label191.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label191.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(621, 513)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(79, 17)
        Me.Label191.TabIndex = 147
        Me.Label191.Text = "---"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label191.Visible = False
        '
        'Label186
        '
        Me.Label186.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label186.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label186.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label186.Location = New System.Drawing.Point(513, 485)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(105, 17)
        Me.Label186.TabIndex = 142
        Me.Label186.Text = "告警运行状态1"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label186.Visible = False
        '
        'Label188
        '
        Me.Label188.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label188.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label188.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label188.Location = New System.Drawing.Point(724, 485)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(105, 17)
        Me.Label188.TabIndex = 144
        Me.Label188.Text = "告警运行状态2"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label188.Visible = False
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.SystemColors.Control
        Me.Label187.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label187.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(621, 485)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(79, 17)
        Me.Label187.TabIndex = 143
        Me.Label187.Text = "---"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label187.Visible = False
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.SystemColors.Control
        Me.Label189.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label189.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label189.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label189.Location = New System.Drawing.Point(832, 485)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(79, 17)
        Me.Label189.TabIndex = 145
        Me.Label189.Text = "---"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label189.Visible = False
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label124.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(794, 1104)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(159, 17)
        Me.Label124.TabIndex = 122
        Me.Label124.Text = "负载电流"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label124.Visible = False
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Khaki
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(952, 1141)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(80, 17)
        Me.Label135.TabIndex = 135
        Me.Label135.Text = "0"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label135.Visible = False
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Khaki
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label123.Location = New System.Drawing.Point(952, 1104)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(80, 17)
        Me.Label123.TabIndex = 123
        Me.Label123.Text = "0"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label123.Visible = False
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label136.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(794, 1141)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(159, 17)
        Me.Label136.TabIndex = 134
        Me.Label136.Text = "电源电压"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label136.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_Monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1252, 878)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Monitor"
        Me.Text = "Frm_Monitor"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.G10.ResumeLayout(False)
        Me.G8.ResumeLayout(False)
        Me.G9.ResumeLayout(False)
        Me.G7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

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

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
End Class
