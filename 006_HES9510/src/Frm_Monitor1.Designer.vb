<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Monitor1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.G1 = New System.Windows.Forms.GroupBox()
        Me.G4 = New System.Windows.Forms.GroupBox()
        Me.G10 = New System.Windows.Forms.GroupBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.l12 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.G8 = New System.Windows.Forms.GroupBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.l10 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.G9 = New System.Windows.Forms.GroupBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.l11 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.G5 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.G7 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.G3 = New System.Windows.Forms.GroupBox()
        Me.label38 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.label39 = New System.Windows.Forms.Label()
        Me.l6 = New System.Windows.Forms.Label()
        Me.l5 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.label40 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.l7 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.label37 = New System.Windows.Forms.Label()
        Me.label36 = New System.Windows.Forms.Label()
        Me.label35 = New System.Windows.Forms.Label()
        Me.Lbl_Txt6 = New System.Windows.Forms.Label()
        Me.Lbl_Txt5 = New System.Windows.Forms.Label()
        Me.Lbl_Txt4 = New System.Windows.Forms.Label()
        Me.label34 = New System.Windows.Forms.Label()
        Me.label33 = New System.Windows.Forms.Label()
        Me.Lbl_Txt1 = New System.Windows.Forms.Label()
        Me.label41 = New System.Windows.Forms.Label()
        Me.Lbl_Txt3 = New System.Windows.Forms.Label()
        Me.l8 = New System.Windows.Forms.Label()
        Me.Lbl_Txt2 = New System.Windows.Forms.Label()
        Me.label32 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.G1.SuspendLayout()
        Me.G4.SuspendLayout()
        Me.G10.SuspendLayout()
        Me.G8.SuspendLayout()
        Me.G9.SuspendLayout()
        Me.G5.SuspendLayout()
        Me.G7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.G3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.G1)
        Me.Panel1.Location = New System.Drawing.Point(1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(838, 880)
        Me.Panel1.TabIndex = 57
        '
        'G1
        '
        Me.G1.Controls.Add(Me.G4)
        Me.G1.Controls.Add(Me.GroupBox1)
        Me.G1.Controls.Add(Me.G3)
        Me.G1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.G1.ForeColor = System.Drawing.Color.Blue
        Me.G1.Location = New System.Drawing.Point(6, 3)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(826, 876)
        Me.G1.TabIndex = 57
        Me.G1.TabStop = False
        Me.G1.Text = "电参量显示"
        '
        'G4
        '
        Me.G4.Controls.Add(Me.G10)
        Me.G4.Controls.Add(Me.G8)
        Me.G4.Controls.Add(Me.G9)
        Me.G4.Controls.Add(Me.G5)
        Me.G4.Controls.Add(Me.G7)
        Me.G4.Controls.Add(Me.Label204)
        Me.G4.Controls.Add(Me.Label203)
        Me.G4.Controls.Add(Me.Label206)
        Me.G4.Controls.Add(Me.Label205)
        Me.G4.Controls.Add(Me.Label202)
        Me.G4.Controls.Add(Me.Label201)
        Me.G4.ForeColor = System.Drawing.Color.Blue
        Me.G4.Location = New System.Drawing.Point(7, 259)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(385, 495)
        Me.G4.TabIndex = 6
        Me.G4.TabStop = False
        Me.G4.Text = "负载"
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
        Me.G10.Location = New System.Drawing.Point(4, 326)
        Me.G10.Name = "G10"
        Me.G10.Size = New System.Drawing.Size(375, 70)
        Me.G10.TabIndex = 52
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
        Me.Label168.Location = New System.Drawing.Point(93, 22)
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
        Me.Label160.Location = New System.Drawing.Point(181, 46)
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
        Me.Label166.Location = New System.Drawing.Point(181, 22)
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
        Me.Label162.Location = New System.Drawing.Point(269, 46)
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
        Me.l12.Location = New System.Drawing.Point(269, 22)
        Me.l12.Name = "l12"
        Me.l12.Size = New System.Drawing.Size(103, 17)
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
        Me.Label158.Location = New System.Drawing.Point(93, 46)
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
        Me.G8.Location = New System.Drawing.Point(5, 250)
        Me.G8.Name = "G8"
        Me.G8.Size = New System.Drawing.Size(375, 70)
        Me.G8.TabIndex = 51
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
        Me.Label153.Location = New System.Drawing.Point(269, 46)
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
        Me.l10.Location = New System.Drawing.Point(269, 22)
        Me.l10.Name = "l10"
        Me.l10.Size = New System.Drawing.Size(103, 17)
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
        Me.Label151.Location = New System.Drawing.Point(181, 46)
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
        Me.Label174.Location = New System.Drawing.Point(181, 22)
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
        Me.Label149.Location = New System.Drawing.Point(93, 46)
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
        Me.Label176.Location = New System.Drawing.Point(93, 22)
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
        Me.G9.Controls.Add(Me.Label1)
        Me.G9.Controls.Add(Me.Label175)
        Me.G9.Controls.Add(Me.Label173)
        Me.G9.Controls.Add(Me.Label2)
        Me.G9.Controls.Add(Me.Label179)
        Me.G9.Controls.Add(Me.l11)
        Me.G9.Controls.Add(Me.Label177)
        Me.G9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.G9.ForeColor = System.Drawing.Color.Blue
        Me.G9.Location = New System.Drawing.Point(5, 174)
        Me.G9.Name = "G9"
        Me.G9.Size = New System.Drawing.Size(375, 70)
        Me.G9.TabIndex = 50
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(181, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 17)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "L3"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Khaki
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label175.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label175.Location = New System.Drawing.Point(93, 46)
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
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(93, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 17)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "L2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.Khaki
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label179.Location = New System.Drawing.Point(269, 46)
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
        Me.l11.Location = New System.Drawing.Point(269, 22)
        Me.l11.Name = "l11"
        Me.l11.Size = New System.Drawing.Size(90, 17)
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
        Me.Label177.Location = New System.Drawing.Point(181, 46)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(79, 17)
        Me.Label177.TabIndex = 34
        Me.Label177.Text = "0.0"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G5
        '
        Me.G5.Controls.Add(Me.Label3)
        Me.G5.Controls.Add(Me.Label4)
        Me.G5.Controls.Add(Me.Label5)
        Me.G5.Controls.Add(Me.Label6)
        Me.G5.Controls.Add(Me.Label7)
        Me.G5.Controls.Add(Me.Label8)
        Me.G5.Controls.Add(Me.Label9)
        Me.G5.Controls.Add(Me.Label10)
        Me.G5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.G5.ForeColor = System.Drawing.Color.Blue
        Me.G5.Location = New System.Drawing.Point(5, 22)
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(375, 70)
        Me.G5.TabIndex = 6
        Me.G5.TabStop = False
        Me.G5.Text = "电流(A)"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Khaki
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(275, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 17)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "0"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Khaki
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(181, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 17)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "0"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Khaki
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(5, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 17)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "0"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(280, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 17)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "IN"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(186, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 17)
        Me.Label7.TabIndex = 73
        Me.Label7.Text = "I3"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(98, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 17)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "I2"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(10, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 17)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "I1"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Khaki
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(93, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 17)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "0"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G7
        '
        Me.G7.Controls.Add(Me.Label45)
        Me.G7.Controls.Add(Me.Label167)
        Me.G7.Controls.Add(Me.Label159)
        Me.G7.Controls.Add(Me.Label161)
        Me.G7.Controls.Add(Me.Label165)
        Me.G7.Controls.Add(Me.Label169)
        Me.G7.Controls.Add(Me.Label46)
        Me.G7.Controls.Add(Me.Label164)
        Me.G7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.G7.ForeColor = System.Drawing.Color.Blue
        Me.G7.Location = New System.Drawing.Point(5, 98)
        Me.G7.Name = "G7"
        Me.G7.Size = New System.Drawing.Size(375, 70)
        Me.G7.TabIndex = 5
        Me.G7.TabStop = False
        Me.G7.Text = "有功功率(kW)"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label45.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(269, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(90, 17)
        Me.Label45.TabIndex = 41
        Me.Label45.Text = "总有功功率"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Khaki
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label167.Location = New System.Drawing.Point(93, 45)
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
        Me.Label159.Location = New System.Drawing.Point(181, 21)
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
        Me.Label161.Location = New System.Drawing.Point(93, 21)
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
        Me.Label169.Location = New System.Drawing.Point(181, 45)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(79, 17)
        Me.Label169.TabIndex = 46
        Me.Label169.Text = "0.0"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Khaki
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(269, 45)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 17)
        Me.Label46.TabIndex = 42
        Me.Label46.Text = "0"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Label204
        '
        Me.Label204.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label204.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label204.Location = New System.Drawing.Point(181, 408)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(197, 17)
        Me.Label204.TabIndex = 41
        Me.Label204.Text = "接地故障电流百分比"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label203
        '
        Me.Label203.BackColor = System.Drawing.Color.Khaki
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label203.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label203.ForeColor = System.Drawing.Color.Black
        Me.Label203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label203.Location = New System.Drawing.Point(185, 429)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(79, 17)
        Me.Label203.TabIndex = 42
        Me.Label203.Text = "0"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label206.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(10, 408)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(166, 17)
        Me.Label206.TabIndex = 41
        Me.Label206.Text = "不平衡电流"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.Khaki
        Me.Label205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label205.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label205.ForeColor = System.Drawing.Color.Black
        Me.Label205.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label205.Location = New System.Drawing.Point(11, 429)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(79, 17)
        Me.Label205.TabIndex = 42
        Me.Label205.Text = "0"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label202.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(10, 449)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(366, 17)
        Me.Label202.TabIndex = 41
        Me.Label202.Text = "不平衡电流百分比"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label201
        '
        Me.Label201.BackColor = System.Drawing.Color.Khaki
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label201.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label201.ForeColor = System.Drawing.Color.Black
        Me.Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label201.Location = New System.Drawing.Point(11, 470)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(79, 17)
        Me.Label201.TabIndex = 42
        Me.Label201.Text = "0"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.Label72)
        Me.GroupBox1.Controls.Add(Me.Label73)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.Label78)
        Me.GroupBox1.Controls.Add(Me.Label79)
        Me.GroupBox1.Controls.Add(Me.Label80)
        Me.GroupBox1.Controls.Add(Me.Label81)
        Me.GroupBox1.Controls.Add(Me.Label82)
        Me.GroupBox1.Controls.Add(Me.Label83)
        Me.GroupBox1.Controls.Add(Me.Label84)
        Me.GroupBox1.Controls.Add(Me.Label85)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(402, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(417, 850)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "新能源"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(223, 182)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(180, 17)
        Me.Label23.TabIndex = 41
        Me.Label23.Text = "无功功率输出百分比"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label156)
        Me.GroupBox5.Controls.Add(Me.Label157)
        Me.GroupBox5.Controls.Add(Me.Label163)
        Me.GroupBox5.Controls.Add(Me.Label172)
        Me.GroupBox5.Controls.Add(Me.Label178)
        Me.GroupBox5.Controls.Add(Me.Label181)
        Me.GroupBox5.Controls.Add(Me.Label182)
        Me.GroupBox5.Controls.Add(Me.Label183)
        Me.GroupBox5.Controls.Add(Me.Label184)
        Me.GroupBox5.Controls.Add(Me.Label185)
        Me.GroupBox5.Controls.Add(Me.Label186)
        Me.GroupBox5.Controls.Add(Me.Label187)
        Me.GroupBox5.Controls.Add(Me.Label188)
        Me.GroupBox5.Controls.Add(Me.Label189)
        Me.GroupBox5.Controls.Add(Me.Label190)
        Me.GroupBox5.Controls.Add(Me.Label191)
        Me.GroupBox5.Controls.Add(Me.Label192)
        Me.GroupBox5.Controls.Add(Me.Label193)
        Me.GroupBox5.Controls.Add(Me.Label194)
        Me.GroupBox5.Controls.Add(Me.Label195)
        Me.GroupBox5.Controls.Add(Me.Label196)
        Me.GroupBox5.Controls.Add(Me.Label197)
        Me.GroupBox5.Controls.Add(Me.Label198)
        Me.GroupBox5.Controls.Add(Me.Label199)
        Me.GroupBox5.Controls.Add(Me.Label200)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(6, 705)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(406, 140)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "PV 4"
        '
        'Label156
        '
        Me.Label156.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label156.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label156.Location = New System.Drawing.Point(340, 15)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(36, 17)
        Me.Label156.TabIndex = 67
        Me.Label156.Text = "4#"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label157
        '
        Me.Label157.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label157.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label157.Location = New System.Drawing.Point(237, 15)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(36, 17)
        Me.Label157.TabIndex = 67
        Me.Label157.Text = "3#"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.OliveDrab
        Me.Label163.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label163.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(6, 94)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(392, 1)
        Me.Label163.TabIndex = 67
        Me.Label163.Text = "----------------------"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label172.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label172.Location = New System.Drawing.Point(131, 15)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(36, 17)
        Me.Label172.TabIndex = 67
        Me.Label172.Text = "2#"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Me.Label178.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label178.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label178.Location = New System.Drawing.Point(211, 118)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(105, 17)
        Me.Label178.TabIndex = 41
        Me.Label178.Text = "输出无功功率"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label181
        '
        Me.Label181.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(3, 118)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(105, 17)
        Me.Label181.TabIndex = 41
        Me.Label181.Text = "累计发电"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label182
        '
        Me.Label182.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label182.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label182.Location = New System.Drawing.Point(211, 98)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(105, 17)
        Me.Label182.TabIndex = 41
        Me.Label182.Text = "输出有功功率"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label183.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label183.Location = New System.Drawing.Point(3, 98)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(105, 17)
        Me.Label183.TabIndex = 41
        Me.Label183.Text = "累计发电时间"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.Color.Khaki
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label184.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label184.Location = New System.Drawing.Point(4, 34)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(79, 17)
        Me.Label184.TabIndex = 80
        Me.Label184.Text = "0"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.Khaki
        Me.Label185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label185.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label185.ForeColor = System.Drawing.Color.Black
        Me.Label185.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label185.Location = New System.Drawing.Point(4, 54)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(79, 17)
        Me.Label185.TabIndex = 72
        Me.Label185.Text = "0"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.Khaki
        Me.Label186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label186.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label186.ForeColor = System.Drawing.Color.Black
        Me.Label186.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label186.Location = New System.Drawing.Point(319, 98)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(79, 17)
        Me.Label186.TabIndex = 82
        Me.Label186.Text = "0"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.Khaki
        Me.Label187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label187.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(319, 118)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(79, 17)
        Me.Label187.TabIndex = 82
        Me.Label187.Text = "0"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label188
        '
        Me.Label188.BackColor = System.Drawing.Color.Khaki
        Me.Label188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label188.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label188.ForeColor = System.Drawing.Color.Black
        Me.Label188.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label188.Location = New System.Drawing.Point(110, 98)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(79, 17)
        Me.Label188.TabIndex = 82
        Me.Label188.Text = "0"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.Khaki
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label189.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label189.ForeColor = System.Drawing.Color.Black
        Me.Label189.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label189.Location = New System.Drawing.Point(110, 118)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(79, 17)
        Me.Label189.TabIndex = 82
        Me.Label189.Text = "0"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.BackColor = System.Drawing.Color.Khaki
        Me.Label190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label190.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label190.ForeColor = System.Drawing.Color.Black
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(4, 74)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(79, 17)
        Me.Label190.TabIndex = 82
        Me.Label190.Text = "0"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.Color.Khaki
        Me.Label191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label191.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label191.ForeColor = System.Drawing.Color.Black
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(319, 74)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(79, 17)
        Me.Label191.TabIndex = 82
        Me.Label191.Text = "0"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label192
        '
        Me.Label192.BackColor = System.Drawing.Color.Khaki
        Me.Label192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label192.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label192.ForeColor = System.Drawing.Color.Black
        Me.Label192.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label192.Location = New System.Drawing.Point(110, 34)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(79, 17)
        Me.Label192.TabIndex = 80
        Me.Label192.Text = "0"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.Khaki
        Me.Label193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label193.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label193.Location = New System.Drawing.Point(110, 54)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(79, 17)
        Me.Label193.TabIndex = 72
        Me.Label193.Text = "0"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.Khaki
        Me.Label194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label194.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label194.ForeColor = System.Drawing.Color.Black
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(110, 74)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(79, 17)
        Me.Label194.TabIndex = 82
        Me.Label194.Text = "0"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.Khaki
        Me.Label195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label195.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label195.ForeColor = System.Drawing.Color.Black
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(216, 34)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(79, 17)
        Me.Label195.TabIndex = 80
        Me.Label195.Text = "0"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.Khaki
        Me.Label196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label196.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label196.ForeColor = System.Drawing.Color.Black
        Me.Label196.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label196.Location = New System.Drawing.Point(216, 54)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(79, 17)
        Me.Label196.TabIndex = 72
        Me.Label196.Text = "0"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.BackColor = System.Drawing.Color.Khaki
        Me.Label197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label197.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label197.ForeColor = System.Drawing.Color.Black
        Me.Label197.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label197.Location = New System.Drawing.Point(216, 74)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(79, 17)
        Me.Label197.TabIndex = 82
        Me.Label197.Text = "0"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.Color.Khaki
        Me.Label198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label198.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label198.ForeColor = System.Drawing.Color.Black
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(319, 34)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(79, 17)
        Me.Label198.TabIndex = 80
        Me.Label198.Text = "0"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.Khaki
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label199.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label199.ForeColor = System.Drawing.Color.Black
        Me.Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label199.Location = New System.Drawing.Point(319, 54)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(79, 17)
        Me.Label199.TabIndex = 72
        Me.Label199.Text = "0"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label200.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(25, 15)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(36, 17)
        Me.Label200.TabIndex = 67
        Me.Label200.Text = "1#"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label123)
        Me.GroupBox4.Controls.Add(Me.Label125)
        Me.GroupBox4.Controls.Add(Me.Label126)
        Me.GroupBox4.Controls.Add(Me.Label127)
        Me.GroupBox4.Controls.Add(Me.Label128)
        Me.GroupBox4.Controls.Add(Me.Label130)
        Me.GroupBox4.Controls.Add(Me.Label131)
        Me.GroupBox4.Controls.Add(Me.Label132)
        Me.GroupBox4.Controls.Add(Me.Label133)
        Me.GroupBox4.Controls.Add(Me.Label134)
        Me.GroupBox4.Controls.Add(Me.Label135)
        Me.GroupBox4.Controls.Add(Me.Label136)
        Me.GroupBox4.Controls.Add(Me.Label137)
        Me.GroupBox4.Controls.Add(Me.Label138)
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
        Me.GroupBox4.Controls.Add(Me.Label154)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(6, 559)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(406, 140)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "PV 3"
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label123.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label123.Location = New System.Drawing.Point(340, 15)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(36, 17)
        Me.Label123.TabIndex = 67
        Me.Label123.Text = "4#"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label125.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(237, 15)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(36, 17)
        Me.Label125.TabIndex = 67
        Me.Label125.Text = "3#"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.OliveDrab
        Me.Label126.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label126.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(6, 94)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(392, 1)
        Me.Label126.TabIndex = 67
        Me.Label126.Text = "----------------------"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label127.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(131, 15)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(36, 17)
        Me.Label127.TabIndex = 67
        Me.Label127.Text = "2#"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(211, 118)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(105, 17)
        Me.Label128.TabIndex = 41
        Me.Label128.Text = "输出无功功率"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(3, 118)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(105, 17)
        Me.Label130.TabIndex = 41
        Me.Label130.Text = "累计发电"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(211, 98)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(105, 17)
        Me.Label131.TabIndex = 41
        Me.Label131.Text = "输出有功功率"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(3, 98)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(105, 17)
        Me.Label132.TabIndex = 41
        Me.Label132.Text = "累计发电时间"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Khaki
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label133.Location = New System.Drawing.Point(4, 34)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(79, 17)
        Me.Label133.TabIndex = 80
        Me.Label133.Text = "0"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.Khaki
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(4, 54)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(79, 17)
        Me.Label134.TabIndex = 72
        Me.Label134.Text = "0"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Khaki
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(319, 98)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(79, 17)
        Me.Label135.TabIndex = 82
        Me.Label135.Text = "0"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.Khaki
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label136.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(319, 118)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(79, 17)
        Me.Label136.TabIndex = 82
        Me.Label136.Text = "0"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Khaki
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(110, 98)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(79, 17)
        Me.Label137.TabIndex = 82
        Me.Label137.Text = "0"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Khaki
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(110, 118)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(79, 17)
        Me.Label138.TabIndex = 82
        Me.Label138.Text = "0"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Khaki
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label139.Location = New System.Drawing.Point(4, 74)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(79, 17)
        Me.Label139.TabIndex = 82
        Me.Label139.Text = "0"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.Khaki
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(319, 74)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(79, 17)
        Me.Label140.TabIndex = 82
        Me.Label140.Text = "0"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Khaki
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label141.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(110, 34)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(79, 17)
        Me.Label141.TabIndex = 80
        Me.Label141.Text = "0"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Khaki
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label142.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(110, 54)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(79, 17)
        Me.Label142.TabIndex = 72
        Me.Label142.Text = "0"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.Khaki
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label144.Location = New System.Drawing.Point(110, 74)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(79, 17)
        Me.Label144.TabIndex = 82
        Me.Label144.Text = "0"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Khaki
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label145.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(216, 34)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(79, 17)
        Me.Label145.TabIndex = 80
        Me.Label145.Text = "0"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Khaki
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label146.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(216, 54)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(79, 17)
        Me.Label146.TabIndex = 72
        Me.Label146.Text = "0"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Khaki
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label148.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(216, 74)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(79, 17)
        Me.Label148.TabIndex = 82
        Me.Label148.Text = "0"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Khaki
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label150.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(319, 34)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(79, 17)
        Me.Label150.TabIndex = 80
        Me.Label150.Text = "0"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Khaki
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label152.Location = New System.Drawing.Point(319, 54)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(79, 17)
        Me.Label152.TabIndex = 72
        Me.Label152.Text = "0"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Me.Label154.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label154.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(25, 15)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(36, 17)
        Me.Label154.TabIndex = 67
        Me.Label154.Text = "1#"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Controls.Add(Me.Label94)
        Me.GroupBox3.Controls.Add(Me.Label95)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.Label100)
        Me.GroupBox3.Controls.Add(Me.Label101)
        Me.GroupBox3.Controls.Add(Me.Label102)
        Me.GroupBox3.Controls.Add(Me.Label106)
        Me.GroupBox3.Controls.Add(Me.Label107)
        Me.GroupBox3.Controls.Add(Me.Label108)
        Me.GroupBox3.Controls.Add(Me.Label111)
        Me.GroupBox3.Controls.Add(Me.Label112)
        Me.GroupBox3.Controls.Add(Me.Label113)
        Me.GroupBox3.Controls.Add(Me.Label114)
        Me.GroupBox3.Controls.Add(Me.Label115)
        Me.GroupBox3.Controls.Add(Me.Label116)
        Me.GroupBox3.Controls.Add(Me.Label117)
        Me.GroupBox3.Controls.Add(Me.Label118)
        Me.GroupBox3.Controls.Add(Me.Label119)
        Me.GroupBox3.Controls.Add(Me.Label120)
        Me.GroupBox3.Controls.Add(Me.Label121)
        Me.GroupBox3.Controls.Add(Me.Label122)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(6, 413)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(406, 140)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PV 2"
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label63.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(340, 15)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(36, 17)
        Me.Label63.TabIndex = 67
        Me.Label63.Text = "4#"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(237, 15)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(36, 17)
        Me.Label66.TabIndex = 67
        Me.Label66.Text = "3#"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.OliveDrab
        Me.Label89.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label89.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(6, 94)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(392, 1)
        Me.Label89.TabIndex = 67
        Me.Label89.Text = "----------------------"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label90.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(131, 15)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(36, 17)
        Me.Label90.TabIndex = 67
        Me.Label90.Text = "2#"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(211, 118)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(105, 17)
        Me.Label94.TabIndex = 41
        Me.Label94.Text = "输出无功功率"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(3, 118)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(105, 17)
        Me.Label95.TabIndex = 41
        Me.Label95.Text = "累计发电"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(211, 98)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(105, 17)
        Me.Label96.TabIndex = 41
        Me.Label96.Text = "输出有功功率"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(3, 98)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(105, 17)
        Me.Label100.TabIndex = 41
        Me.Label100.Text = "累计发电时间"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Khaki
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(4, 34)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(79, 17)
        Me.Label101.TabIndex = 80
        Me.Label101.Text = "0"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Khaki
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(4, 54)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(79, 17)
        Me.Label102.TabIndex = 72
        Me.Label102.Text = "0"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Khaki
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(319, 98)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(79, 17)
        Me.Label106.TabIndex = 82
        Me.Label106.Text = "0"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Khaki
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(319, 118)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(79, 17)
        Me.Label107.TabIndex = 82
        Me.Label107.Text = "0"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Khaki
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(110, 98)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(79, 17)
        Me.Label108.TabIndex = 82
        Me.Label108.Text = "0"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Khaki
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(110, 118)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(79, 17)
        Me.Label111.TabIndex = 82
        Me.Label111.Text = "0"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Khaki
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(4, 74)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(79, 17)
        Me.Label112.TabIndex = 82
        Me.Label112.Text = "0"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Khaki
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(319, 74)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(79, 17)
        Me.Label113.TabIndex = 82
        Me.Label113.Text = "0"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Khaki
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(110, 34)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(79, 17)
        Me.Label114.TabIndex = 80
        Me.Label114.Text = "0"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Khaki
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(110, 54)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(79, 17)
        Me.Label115.TabIndex = 72
        Me.Label115.Text = "0"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Khaki
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(110, 74)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(79, 17)
        Me.Label116.TabIndex = 82
        Me.Label116.Text = "0"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Khaki
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(216, 34)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(79, 17)
        Me.Label117.TabIndex = 80
        Me.Label117.Text = "0"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Khaki
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(216, 54)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(79, 17)
        Me.Label118.TabIndex = 72
        Me.Label118.Text = "0"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Khaki
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(216, 74)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(79, 17)
        Me.Label119.TabIndex = 82
        Me.Label119.Text = "0"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Khaki
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(319, 34)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(79, 17)
        Me.Label120.TabIndex = 80
        Me.Label120.Text = "0"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Khaki
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(319, 54)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(79, 17)
        Me.Label121.TabIndex = 72
        Me.Label121.Text = "0"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label122.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(25, 15)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(36, 17)
        Me.Label122.TabIndex = 67
        Me.Label122.Text = "1#"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label91)
        Me.GroupBox2.Controls.Add(Me.Label86)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label92)
        Me.GroupBox2.Controls.Add(Me.Label110)
        Me.GroupBox2.Controls.Add(Me.Label97)
        Me.GroupBox2.Controls.Add(Me.Label93)
        Me.GroupBox2.Controls.Add(Me.Label98)
        Me.GroupBox2.Controls.Add(Me.Label103)
        Me.GroupBox2.Controls.Add(Me.Label99)
        Me.GroupBox2.Controls.Add(Me.Label104)
        Me.GroupBox2.Controls.Add(Me.Label109)
        Me.GroupBox2.Controls.Add(Me.Label105)
        Me.GroupBox2.Controls.Add(Me.Label87)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(6, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(406, 140)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PV 1"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(340, 15)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(36, 17)
        Me.Label59.TabIndex = 67
        Me.Label59.Text = "4#"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label53.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(237, 15)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 17)
        Me.Label53.TabIndex = 67
        Me.Label53.Text = "3#"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.OliveDrab
        Me.Label62.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label62.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(6, 94)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(392, 1)
        Me.Label62.TabIndex = 67
        Me.Label62.Text = "----------------------"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label48.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(131, 15)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(36, 17)
        Me.Label48.TabIndex = 67
        Me.Label48.Text = "2#"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(211, 118)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(105, 17)
        Me.Label57.TabIndex = 41
        Me.Label57.Text = "输出无功功率"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(3, 118)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(105, 17)
        Me.Label49.TabIndex = 41
        Me.Label49.Text = "累计发电"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(211, 98)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(105, 17)
        Me.Label56.TabIndex = 41
        Me.Label56.Text = "输出有功功率"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(3, 98)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(105, 17)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "累计发电时间"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Khaki
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(4, 34)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(79, 17)
        Me.Label91.TabIndex = 80
        Me.Label91.Text = "0"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Khaki
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(4, 54)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(79, 17)
        Me.Label86.TabIndex = 72
        Me.Label86.Text = "0"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Khaki
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(319, 98)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 17)
        Me.Label28.TabIndex = 82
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
        Me.Label26.Location = New System.Drawing.Point(319, 118)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(79, 17)
        Me.Label26.TabIndex = 82
        Me.Label26.Text = "0"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Khaki
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(110, 98)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 17)
        Me.Label30.TabIndex = 82
        Me.Label30.Text = "0"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Khaki
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(110, 118)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 17)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "0"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Khaki
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(4, 74)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(79, 17)
        Me.Label92.TabIndex = 82
        Me.Label92.Text = "0"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Khaki
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(319, 74)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(79, 17)
        Me.Label110.TabIndex = 82
        Me.Label110.Text = "0"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Khaki
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(110, 34)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(79, 17)
        Me.Label97.TabIndex = 80
        Me.Label97.Text = "0"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Khaki
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(110, 54)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(79, 17)
        Me.Label93.TabIndex = 72
        Me.Label93.Text = "0"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Khaki
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(110, 74)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(79, 17)
        Me.Label98.TabIndex = 82
        Me.Label98.Text = "0"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Khaki
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(216, 34)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(79, 17)
        Me.Label103.TabIndex = 80
        Me.Label103.Text = "0"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Khaki
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(216, 54)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(79, 17)
        Me.Label99.TabIndex = 72
        Me.Label99.Text = "0"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Khaki
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(216, 74)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(79, 17)
        Me.Label104.TabIndex = 82
        Me.Label104.Text = "0"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Khaki
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(319, 34)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(79, 17)
        Me.Label109.TabIndex = 80
        Me.Label109.Text = "0"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Khaki
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(319, 54)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(79, 17)
        Me.Label105.TabIndex = 72
        Me.Label105.Text = "0"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label87.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(25, 15)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(36, 17)
        Me.Label87.TabIndex = 67
        Me.Label87.Text = "1#"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(223, 223)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(177, 17)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "无功功率目标百分比"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(10, 223)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(172, 17)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "有功功率目标百分比"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(10, 182)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(172, 17)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "有功功率输出百分比"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Khaki
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(10, 121)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 17)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "220"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Khaki
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(223, 244)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(79, 17)
        Me.Label43.TabIndex = 42
        Me.Label43.Text = "0"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Khaki
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(223, 203)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(79, 17)
        Me.Label44.TabIndex = 42
        Me.Label44.Text = "0"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Khaki
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(11, 244)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(79, 17)
        Me.Label47.TabIndex = 42
        Me.Label47.Text = "0"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Khaki
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(10, 203)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(79, 17)
        Me.Label51.TabIndex = 42
        Me.Label51.Text = "0"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Khaki
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(117, 121)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(79, 17)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "220"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label55.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(117, 100)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(79, 17)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "L2相序"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(10, 100)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(79, 17)
        Me.Label58.TabIndex = 49
        Me.Label58.Text = "L1相序"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Khaki
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(223, 121)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(79, 17)
        Me.Label61.TabIndex = 48
        Me.Label61.Text = "380"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label67.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(223, 100)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(79, 17)
        Me.Label67.TabIndex = 47
        Me.Label67.Text = "L3相序"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Khaki
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(223, 80)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(79, 17)
        Me.Label69.TabIndex = 46
        Me.Label69.Text = "220"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Khaki
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(117, 80)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(79, 17)
        Me.Label70.TabIndex = 45
        Me.Label70.Text = "220.0"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Khaki
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(10, 80)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(79, 17)
        Me.Label71.TabIndex = 44
        Me.Label71.Text = "0"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label72.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(223, 59)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(79, 17)
        Me.Label72.TabIndex = 43
        Me.Label72.Text = "L3-1"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(117, 59)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(79, 17)
        Me.Label73.TabIndex = 42
        Me.Label73.Text = "L2-3"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label76.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(10, 59)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(79, 17)
        Me.Label76.TabIndex = 41
        Me.Label76.Text = "L1-2"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Khaki
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(223, 39)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(79, 17)
        Me.Label78.TabIndex = 38
        Me.Label78.Text = "0"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Khaki
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(117, 39)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(79, 17)
        Me.Label79.TabIndex = 36
        Me.Label79.Text = "0"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label80.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(10, 18)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(79, 17)
        Me.Label80.TabIndex = 33
        Me.Label80.Text = "L1"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Khaki
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(10, 162)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(79, 17)
        Me.Label81.TabIndex = 40
        Me.Label81.Text = "0.0"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label82.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(223, 18)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(79, 17)
        Me.Label82.TabIndex = 37
        Me.Label82.Text = "L3"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label83.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(3, 141)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(92, 17)
        Me.Label83.TabIndex = 39
        Me.Label83.Text = "频率"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label84.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(117, 18)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(79, 17)
        Me.Label84.TabIndex = 35
        Me.Label84.Text = "L2"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Khaki
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(10, 39)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(79, 17)
        Me.Label85.TabIndex = 34
        Me.Label85.Text = "0"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G3
        '
        Me.G3.Controls.Add(Me.label38)
        Me.G3.Controls.Add(Me.Label88)
        Me.G3.Controls.Add(Me.label39)
        Me.G3.Controls.Add(Me.l6)
        Me.G3.Controls.Add(Me.l5)
        Me.G3.Controls.Add(Me.Label74)
        Me.G3.Controls.Add(Me.label40)
        Me.G3.Controls.Add(Me.Label124)
        Me.G3.Controls.Add(Me.Label129)
        Me.G3.Controls.Add(Me.l7)
        Me.G3.Controls.Add(Me.Label77)
        Me.G3.Controls.Add(Me.label37)
        Me.G3.Controls.Add(Me.label36)
        Me.G3.Controls.Add(Me.label35)
        Me.G3.Controls.Add(Me.Lbl_Txt6)
        Me.G3.Controls.Add(Me.Lbl_Txt5)
        Me.G3.Controls.Add(Me.Lbl_Txt4)
        Me.G3.Controls.Add(Me.label34)
        Me.G3.Controls.Add(Me.label33)
        Me.G3.Controls.Add(Me.Lbl_Txt1)
        Me.G3.Controls.Add(Me.label41)
        Me.G3.Controls.Add(Me.Lbl_Txt3)
        Me.G3.Controls.Add(Me.l8)
        Me.G3.Controls.Add(Me.Lbl_Txt2)
        Me.G3.Controls.Add(Me.label32)
        Me.G3.Controls.Add(Me.Label75)
        Me.G3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.G3.ForeColor = System.Drawing.Color.Blue
        Me.G3.Location = New System.Drawing.Point(7, 22)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(385, 230)
        Me.G3.TabIndex = 0
        Me.G3.TabStop = False
        Me.G3.Text = "母排"
        '
        'label38
        '
        Me.label38.BackColor = System.Drawing.Color.Khaki
        Me.label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label38.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label38.ForeColor = System.Drawing.Color.Black
        Me.label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label38.Location = New System.Drawing.Point(10, 121)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(79, 17)
        Me.label38.TabIndex = 34
        Me.label38.Text = "220"
        Me.label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Khaki
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(248, 203)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(79, 17)
        Me.Label88.TabIndex = 82
        Me.Label88.Text = "0"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label88.Visible = False
        '
        'label39
        '
        Me.label39.BackColor = System.Drawing.Color.Khaki
        Me.label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label39.ForeColor = System.Drawing.Color.Black
        Me.label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label39.Location = New System.Drawing.Point(129, 121)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(79, 17)
        Me.label39.TabIndex = 51
        Me.label39.Text = "220"
        Me.label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l6
        '
        Me.l6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.l6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l6.Location = New System.Drawing.Point(129, 100)
        Me.l6.Name = "l6"
        Me.l6.Size = New System.Drawing.Size(79, 17)
        Me.l6.TabIndex = 50
        Me.l6.Text = "L2相序"
        Me.l6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l5
        '
        Me.l5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.l5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l5.Location = New System.Drawing.Point(10, 100)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(79, 17)
        Me.l5.TabIndex = 49
        Me.l5.Text = "L1相序"
        Me.l5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(248, 182)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(79, 17)
        Me.Label74.TabIndex = 73
        Me.Label74.Text = "I3"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label74.Visible = False
        '
        'label40
        '
        Me.label40.BackColor = System.Drawing.Color.Khaki
        Me.label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label40.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label40.ForeColor = System.Drawing.Color.Black
        Me.label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label40.Location = New System.Drawing.Point(248, 121)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(79, 17)
        Me.label40.TabIndex = 48
        Me.label40.Text = "380"
        Me.label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label124.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(127, 182)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(79, 17)
        Me.Label124.TabIndex = 71
        Me.Label124.Text = "I2"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label124.Visible = False
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label129.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(10, 182)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(79, 17)
        Me.Label129.TabIndex = 67
        Me.Label129.Text = "I1"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label129.Visible = False
        '
        'l7
        '
        Me.l7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.l7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l7.Location = New System.Drawing.Point(248, 100)
        Me.l7.Name = "l7"
        Me.l7.Size = New System.Drawing.Size(79, 17)
        Me.l7.TabIndex = 47
        Me.l7.Text = "L3相序"
        Me.l7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Khaki
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(129, 203)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(79, 17)
        Me.Label77.TabIndex = 72
        Me.Label77.Text = "0"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label77.Visible = False
        '
        'label37
        '
        Me.label37.BackColor = System.Drawing.Color.Khaki
        Me.label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label37.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label37.ForeColor = System.Drawing.Color.Black
        Me.label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label37.Location = New System.Drawing.Point(248, 80)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(79, 17)
        Me.label37.TabIndex = 46
        Me.label37.Text = "220"
        Me.label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label36
        '
        Me.label36.BackColor = System.Drawing.Color.Khaki
        Me.label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label36.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label36.ForeColor = System.Drawing.Color.Black
        Me.label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label36.Location = New System.Drawing.Point(129, 80)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(79, 17)
        Me.label36.TabIndex = 45
        Me.label36.Text = "220.0"
        Me.label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label35
        '
        Me.label35.BackColor = System.Drawing.Color.Khaki
        Me.label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label35.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label35.ForeColor = System.Drawing.Color.Black
        Me.label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label35.Location = New System.Drawing.Point(10, 80)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(79, 17)
        Me.label35.TabIndex = 44
        Me.label35.Text = "0"
        Me.label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt6
        '
        Me.Lbl_Txt6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt6.Location = New System.Drawing.Point(248, 59)
        Me.Lbl_Txt6.Name = "Lbl_Txt6"
        Me.Lbl_Txt6.Size = New System.Drawing.Size(79, 17)
        Me.Lbl_Txt6.TabIndex = 43
        Me.Lbl_Txt6.Text = "L3-1"
        Me.Lbl_Txt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt5
        '
        Me.Lbl_Txt5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt5.Location = New System.Drawing.Point(129, 59)
        Me.Lbl_Txt5.Name = "Lbl_Txt5"
        Me.Lbl_Txt5.Size = New System.Drawing.Size(79, 17)
        Me.Lbl_Txt5.TabIndex = 42
        Me.Lbl_Txt5.Text = "L2-3"
        Me.Lbl_Txt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt4
        '
        Me.Lbl_Txt4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt4.Location = New System.Drawing.Point(10, 59)
        Me.Lbl_Txt4.Name = "Lbl_Txt4"
        Me.Lbl_Txt4.Size = New System.Drawing.Size(79, 17)
        Me.Lbl_Txt4.TabIndex = 41
        Me.Lbl_Txt4.Text = "L1-2"
        Me.Lbl_Txt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label34
        '
        Me.label34.BackColor = System.Drawing.Color.Khaki
        Me.label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label34.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label34.ForeColor = System.Drawing.Color.Black
        Me.label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label34.Location = New System.Drawing.Point(248, 39)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(79, 17)
        Me.label34.TabIndex = 38
        Me.label34.Text = "0"
        Me.label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label33
        '
        Me.label33.BackColor = System.Drawing.Color.Khaki
        Me.label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label33.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label33.ForeColor = System.Drawing.Color.Black
        Me.label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label33.Location = New System.Drawing.Point(129, 39)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(79, 17)
        Me.label33.TabIndex = 36
        Me.label33.Text = "0"
        Me.label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt1
        '
        Me.Lbl_Txt1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt1.Location = New System.Drawing.Point(10, 18)
        Me.Lbl_Txt1.Name = "Lbl_Txt1"
        Me.Lbl_Txt1.Size = New System.Drawing.Size(79, 17)
        Me.Lbl_Txt1.TabIndex = 33
        Me.Lbl_Txt1.Text = "L1"
        Me.Lbl_Txt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label41
        '
        Me.label41.BackColor = System.Drawing.Color.Khaki
        Me.label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label41.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label41.ForeColor = System.Drawing.Color.Black
        Me.label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label41.Location = New System.Drawing.Point(10, 162)
        Me.label41.Name = "label41"
        Me.label41.Size = New System.Drawing.Size(79, 17)
        Me.label41.TabIndex = 40
        Me.label41.Text = "0.0"
        Me.label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt3
        '
        Me.Lbl_Txt3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt3.Location = New System.Drawing.Point(248, 18)
        Me.Lbl_Txt3.Name = "Lbl_Txt3"
        Me.Lbl_Txt3.Size = New System.Drawing.Size(79, 17)
        Me.Lbl_Txt3.TabIndex = 37
        Me.Lbl_Txt3.Text = "L3"
        Me.Lbl_Txt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l8
        '
        Me.l8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.l8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l8.Location = New System.Drawing.Point(3, 141)
        Me.l8.Name = "l8"
        Me.l8.Size = New System.Drawing.Size(98, 17)
        Me.l8.TabIndex = 39
        Me.l8.Text = "频率"
        Me.l8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt2
        '
        Me.Lbl_Txt2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt2.Location = New System.Drawing.Point(129, 18)
        Me.Lbl_Txt2.Name = "Lbl_Txt2"
        Me.Lbl_Txt2.Size = New System.Drawing.Size(79, 17)
        Me.Lbl_Txt2.TabIndex = 35
        Me.Lbl_Txt2.Text = "L2"
        Me.Lbl_Txt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label32
        '
        Me.label32.BackColor = System.Drawing.Color.Khaki
        Me.label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label32.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label32.ForeColor = System.Drawing.Color.Black
        Me.label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label32.Location = New System.Drawing.Point(10, 39)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(79, 17)
        Me.label32.TabIndex = 34
        Me.label32.Text = "0"
        Me.label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Khaki
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(10, 203)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(79, 17)
        Me.Label75.TabIndex = 80
        Me.Label75.Text = "0"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label75.Visible = False
        '
        'Frm_Monitor1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 884)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Monitor1"
        Me.Text = "Frm_Electric"
        Me.Panel1.ResumeLayout(False)
        Me.G1.ResumeLayout(False)
        Me.G4.ResumeLayout(False)
        Me.G10.ResumeLayout(False)
        Me.G8.ResumeLayout(False)
        Me.G9.ResumeLayout(False)
        Me.G5.ResumeLayout(False)
        Me.G7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.G3.ResumeLayout(False)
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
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
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents label41 As System.Windows.Forms.Label
End Class
