<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DM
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Location = New System.Drawing.Point(95, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(728, 438)
        Me.Panel1.TabIndex = 2
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel29)
        Me.GroupBox5.Controls.Add(Me.Panel28)
        Me.GroupBox5.Controls.Add(Me.Panel27)
        Me.GroupBox5.Controls.Add(Me.Panel26)
        Me.GroupBox5.Controls.Add(Me.Panel25)
        Me.GroupBox5.Controls.Add(Me.Panel24)
        Me.GroupBox5.Controls.Add(Me.Panel23)
        Me.GroupBox5.Controls.Add(Me.Panel22)
        Me.GroupBox5.Controls.Add(Me.Panel21)
        Me.GroupBox5.Controls.Add(Me.Panel20)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(353, 420)
        Me.GroupBox5.TabIndex = 82
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "DM1报警"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label177)
        Me.Panel29.Controls.Add(Me.Label178)
        Me.Panel29.Controls.Add(Me.Label179)
        Me.Panel29.Controls.Add(Me.Label207)
        Me.Panel29.Controls.Add(Me.Label208)
        Me.Panel29.Controls.Add(Me.Label209)
        Me.Panel29.Location = New System.Drawing.Point(177, 338)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(172, 78)
        Me.Panel29.TabIndex = 86
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label177.Location = New System.Drawing.Point(4, 5)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(42, 14)
        Me.Label177.TabIndex = 72
        Me.Label177.Text = "SPN10"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label178.Location = New System.Drawing.Point(4, 29)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(28, 14)
        Me.Label178.TabIndex = 73
        Me.Label178.Text = "FMI"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label179.Location = New System.Drawing.Point(4, 53)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(21, 14)
        Me.Label179.TabIndex = 74
        Me.Label179.Text = "OC"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label207.ForeColor = System.Drawing.Color.Sienna
        Me.Label207.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label207.Location = New System.Drawing.Point(82, 5)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(32, 19)
        Me.Label207.TabIndex = 75
        Me.Label207.Text = "- - -"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label208.ForeColor = System.Drawing.Color.Sienna
        Me.Label208.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label208.Location = New System.Drawing.Point(82, 29)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(32, 19)
        Me.Label208.TabIndex = 76
        Me.Label208.Text = "- - -"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label209.ForeColor = System.Drawing.Color.Sienna
        Me.Label209.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label209.Location = New System.Drawing.Point(82, 53)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(32, 19)
        Me.Label209.TabIndex = 77
        Me.Label209.Text = "- - -"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label174)
        Me.Panel28.Controls.Add(Me.Label175)
        Me.Panel28.Controls.Add(Me.Label176)
        Me.Panel28.Controls.Add(Me.Label204)
        Me.Panel28.Controls.Add(Me.Label205)
        Me.Panel28.Controls.Add(Me.Label206)
        Me.Panel28.Location = New System.Drawing.Point(177, 259)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(172, 78)
        Me.Panel28.TabIndex = 85
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label174.Location = New System.Drawing.Point(4, 5)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(35, 14)
        Me.Label174.TabIndex = 66
        Me.Label174.Text = "SPN9"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label175.Location = New System.Drawing.Point(4, 29)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(28, 14)
        Me.Label175.TabIndex = 67
        Me.Label175.Text = "FMI"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label176.ForeColor = System.Drawing.Color.Black
        Me.Label176.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label176.Location = New System.Drawing.Point(4, 53)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(21, 14)
        Me.Label176.TabIndex = 68
        Me.Label176.Text = "OC"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label204.ForeColor = System.Drawing.Color.Sienna
        Me.Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label204.Location = New System.Drawing.Point(82, 5)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(32, 19)
        Me.Label204.TabIndex = 69
        Me.Label204.Text = "- - -"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label205.ForeColor = System.Drawing.Color.Sienna
        Me.Label205.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label205.Location = New System.Drawing.Point(82, 29)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(32, 19)
        Me.Label205.TabIndex = 70
        Me.Label205.Text = "- - -"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label206.ForeColor = System.Drawing.Color.Sienna
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(82, 53)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(32, 19)
        Me.Label206.TabIndex = 71
        Me.Label206.Text = "- - -"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Label171)
        Me.Panel27.Controls.Add(Me.Label172)
        Me.Panel27.Controls.Add(Me.Label173)
        Me.Panel27.Controls.Add(Me.Label201)
        Me.Panel27.Controls.Add(Me.Label202)
        Me.Panel27.Controls.Add(Me.Label203)
        Me.Panel27.Location = New System.Drawing.Point(177, 180)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(172, 78)
        Me.Panel27.TabIndex = 84
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label171.Location = New System.Drawing.Point(4, 5)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(35, 14)
        Me.Label171.TabIndex = 60
        Me.Label171.Text = "SPN8"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label172.Location = New System.Drawing.Point(4, 29)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(28, 14)
        Me.Label172.TabIndex = 61
        Me.Label172.Text = "FMI"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label173.Location = New System.Drawing.Point(4, 53)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(21, 14)
        Me.Label173.TabIndex = 62
        Me.Label173.Text = "OC"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label201.ForeColor = System.Drawing.Color.Sienna
        Me.Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label201.Location = New System.Drawing.Point(82, 5)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(32, 19)
        Me.Label201.TabIndex = 63
        Me.Label201.Text = "- - -"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label202.ForeColor = System.Drawing.Color.Sienna
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(82, 29)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(32, 19)
        Me.Label202.TabIndex = 64
        Me.Label202.Text = "- - -"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label203.ForeColor = System.Drawing.Color.Sienna
        Me.Label203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label203.Location = New System.Drawing.Point(82, 53)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(32, 19)
        Me.Label203.TabIndex = 65
        Me.Label203.Text = "- - -"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label168)
        Me.Panel26.Controls.Add(Me.Label169)
        Me.Panel26.Controls.Add(Me.Label170)
        Me.Panel26.Controls.Add(Me.Label198)
        Me.Panel26.Controls.Add(Me.Label199)
        Me.Panel26.Controls.Add(Me.Label200)
        Me.Panel26.Location = New System.Drawing.Point(177, 101)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(172, 78)
        Me.Panel26.TabIndex = 83
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label168.Location = New System.Drawing.Point(4, 5)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(35, 14)
        Me.Label168.TabIndex = 54
        Me.Label168.Text = "SPN7"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label169.Location = New System.Drawing.Point(4, 29)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(28, 14)
        Me.Label169.TabIndex = 55
        Me.Label169.Text = "FMI"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(4, 53)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(21, 14)
        Me.Label170.TabIndex = 56
        Me.Label170.Text = "OC"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label198.ForeColor = System.Drawing.Color.Sienna
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(82, 5)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(32, 19)
        Me.Label198.TabIndex = 57
        Me.Label198.Text = "- - -"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label199.ForeColor = System.Drawing.Color.Sienna
        Me.Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label199.Location = New System.Drawing.Point(82, 29)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(32, 19)
        Me.Label199.TabIndex = 58
        Me.Label199.Text = "- - -"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label200.ForeColor = System.Drawing.Color.Sienna
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(82, 53)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(32, 19)
        Me.Label200.TabIndex = 59
        Me.Label200.Text = "- - -"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label165)
        Me.Panel25.Controls.Add(Me.Label166)
        Me.Panel25.Controls.Add(Me.Label167)
        Me.Panel25.Controls.Add(Me.Label195)
        Me.Panel25.Controls.Add(Me.Label196)
        Me.Panel25.Controls.Add(Me.Label197)
        Me.Panel25.Location = New System.Drawing.Point(177, 22)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(172, 78)
        Me.Panel25.TabIndex = 82
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(4, 5)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(35, 14)
        Me.Label165.TabIndex = 48
        Me.Label165.Text = "SPN6"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(4, 29)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(28, 14)
        Me.Label166.TabIndex = 49
        Me.Label166.Text = "FMI"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label167.Location = New System.Drawing.Point(4, 53)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(21, 14)
        Me.Label167.TabIndex = 50
        Me.Label167.Text = "OC"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label195.ForeColor = System.Drawing.Color.Sienna
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(82, 5)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(32, 19)
        Me.Label195.TabIndex = 51
        Me.Label195.Text = "- - -"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label196.ForeColor = System.Drawing.Color.Sienna
        Me.Label196.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label196.Location = New System.Drawing.Point(82, 29)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(32, 19)
        Me.Label196.TabIndex = 52
        Me.Label196.Text = "- - -"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label197.ForeColor = System.Drawing.Color.Sienna
        Me.Label197.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label197.Location = New System.Drawing.Point(82, 53)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(32, 19)
        Me.Label197.TabIndex = 53
        Me.Label197.Text = "- - -"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label162)
        Me.Panel24.Controls.Add(Me.Label163)
        Me.Panel24.Controls.Add(Me.Label164)
        Me.Panel24.Controls.Add(Me.Label192)
        Me.Panel24.Controls.Add(Me.Label193)
        Me.Panel24.Controls.Add(Me.Label194)
        Me.Panel24.Location = New System.Drawing.Point(6, 338)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(172, 78)
        Me.Panel24.TabIndex = 81
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label162.Location = New System.Drawing.Point(4, 5)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(35, 14)
        Me.Label162.TabIndex = 42
        Me.Label162.Text = "SPN5"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(4, 29)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(28, 14)
        Me.Label163.TabIndex = 43
        Me.Label163.Text = "FMI"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label164.Location = New System.Drawing.Point(4, 53)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(21, 14)
        Me.Label164.TabIndex = 44
        Me.Label164.Text = "OC"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label192.ForeColor = System.Drawing.Color.Sienna
        Me.Label192.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label192.Location = New System.Drawing.Point(82, 5)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(32, 19)
        Me.Label192.TabIndex = 45
        Me.Label192.Text = "- - -"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label193.ForeColor = System.Drawing.Color.Sienna
        Me.Label193.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label193.Location = New System.Drawing.Point(82, 29)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(32, 19)
        Me.Label193.TabIndex = 46
        Me.Label193.Text = "- - -"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label194.ForeColor = System.Drawing.Color.Sienna
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(82, 53)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(32, 19)
        Me.Label194.TabIndex = 47
        Me.Label194.Text = "- - -"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Label159)
        Me.Panel23.Controls.Add(Me.Label160)
        Me.Panel23.Controls.Add(Me.Label161)
        Me.Panel23.Controls.Add(Me.Label189)
        Me.Panel23.Controls.Add(Me.Label190)
        Me.Panel23.Controls.Add(Me.Label191)
        Me.Panel23.Location = New System.Drawing.Point(6, 259)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(172, 78)
        Me.Panel23.TabIndex = 80
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label159.Location = New System.Drawing.Point(9, 5)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(35, 14)
        Me.Label159.TabIndex = 36
        Me.Label159.Text = "SPN4"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label160.Location = New System.Drawing.Point(9, 29)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(28, 14)
        Me.Label160.TabIndex = 37
        Me.Label160.Text = "FMI"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label161.Location = New System.Drawing.Point(9, 53)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(21, 14)
        Me.Label161.TabIndex = 38
        Me.Label161.Text = "OC"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label189.ForeColor = System.Drawing.Color.Sienna
        Me.Label189.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label189.Location = New System.Drawing.Point(87, 5)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(32, 19)
        Me.Label189.TabIndex = 39
        Me.Label189.Text = "- - -"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label190.ForeColor = System.Drawing.Color.Sienna
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(87, 29)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(32, 19)
        Me.Label190.TabIndex = 40
        Me.Label190.Text = "- - -"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label191.ForeColor = System.Drawing.Color.Sienna
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(87, 53)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(32, 19)
        Me.Label191.TabIndex = 41
        Me.Label191.Text = "- - -"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label156)
        Me.Panel22.Controls.Add(Me.Label157)
        Me.Panel22.Controls.Add(Me.Label158)
        Me.Panel22.Controls.Add(Me.Label186)
        Me.Panel22.Controls.Add(Me.Label187)
        Me.Panel22.Controls.Add(Me.Label188)
        Me.Panel22.Location = New System.Drawing.Point(6, 180)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(172, 78)
        Me.Panel22.TabIndex = 79
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label156.ForeColor = System.Drawing.Color.Black
        Me.Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label156.Location = New System.Drawing.Point(9, 5)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(35, 14)
        Me.Label156.TabIndex = 30
        Me.Label156.Text = "SPN3"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label157.Location = New System.Drawing.Point(9, 29)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(28, 14)
        Me.Label157.TabIndex = 31
        Me.Label157.Text = "FMI"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label158.Location = New System.Drawing.Point(9, 53)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(21, 14)
        Me.Label158.TabIndex = 32
        Me.Label158.Text = "OC"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label186.ForeColor = System.Drawing.Color.Sienna
        Me.Label186.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label186.Location = New System.Drawing.Point(87, 5)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(32, 19)
        Me.Label186.TabIndex = 33
        Me.Label186.Text = "- - -"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label187.ForeColor = System.Drawing.Color.Sienna
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(87, 29)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(32, 19)
        Me.Label187.TabIndex = 34
        Me.Label187.Text = "- - -"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label188.ForeColor = System.Drawing.Color.Sienna
        Me.Label188.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label188.Location = New System.Drawing.Point(87, 53)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(32, 19)
        Me.Label188.TabIndex = 35
        Me.Label188.Text = "- - -"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label153)
        Me.Panel21.Controls.Add(Me.Label154)
        Me.Panel21.Controls.Add(Me.Label155)
        Me.Panel21.Controls.Add(Me.Label183)
        Me.Panel21.Controls.Add(Me.Label184)
        Me.Panel21.Controls.Add(Me.Label185)
        Me.Panel21.Location = New System.Drawing.Point(6, 101)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(172, 78)
        Me.Panel21.TabIndex = 78
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label153.Location = New System.Drawing.Point(9, 5)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(35, 14)
        Me.Label153.TabIndex = 24
        Me.Label153.Text = "SPN2"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(9, 29)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(28, 14)
        Me.Label154.TabIndex = 25
        Me.Label154.Text = "FMI"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label155.Location = New System.Drawing.Point(9, 53)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(21, 14)
        Me.Label155.TabIndex = 26
        Me.Label155.Text = "OC"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label183.ForeColor = System.Drawing.Color.Sienna
        Me.Label183.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label183.Location = New System.Drawing.Point(87, 5)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(32, 19)
        Me.Label183.TabIndex = 27
        Me.Label183.Text = "- - -"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label184.ForeColor = System.Drawing.Color.Sienna
        Me.Label184.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label184.Location = New System.Drawing.Point(87, 29)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(32, 19)
        Me.Label184.TabIndex = 28
        Me.Label184.Text = "- - -"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label185.ForeColor = System.Drawing.Color.Sienna
        Me.Label185.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label185.Location = New System.Drawing.Point(87, 53)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(32, 19)
        Me.Label185.TabIndex = 29
        Me.Label185.Text = "- - -"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label150)
        Me.Panel20.Controls.Add(Me.Label151)
        Me.Panel20.Controls.Add(Me.Label152)
        Me.Panel20.Controls.Add(Me.Label180)
        Me.Panel20.Controls.Add(Me.Label181)
        Me.Panel20.Controls.Add(Me.Label182)
        Me.Panel20.Location = New System.Drawing.Point(6, 22)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(172, 78)
        Me.Panel20.TabIndex = 77
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(9, 5)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(35, 14)
        Me.Label150.TabIndex = 18
        Me.Label150.Text = "SPN1"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(9, 29)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(28, 14)
        Me.Label151.TabIndex = 19
        Me.Label151.Text = "FMI"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label152.Location = New System.Drawing.Point(9, 53)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(21, 14)
        Me.Label152.TabIndex = 20
        Me.Label152.Text = "OC"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label180.ForeColor = System.Drawing.Color.Sienna
        Me.Label180.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label180.Location = New System.Drawing.Point(87, 5)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(32, 19)
        Me.Label180.TabIndex = 21
        Me.Label180.Text = "- - -"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label181.ForeColor = System.Drawing.Color.Sienna
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(87, 29)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(32, 19)
        Me.Label181.TabIndex = 22
        Me.Label181.Text = "- - -"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label182.ForeColor = System.Drawing.Color.Sienna
        Me.Label182.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label182.Location = New System.Drawing.Point(87, 53)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(32, 19)
        Me.Label182.TabIndex = 23
        Me.Label182.Text = "- - -"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_DM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(947, 635)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_DM"
        Me.Text = "Frm_DM"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
End Class
