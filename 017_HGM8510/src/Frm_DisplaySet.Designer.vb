<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DisplaySet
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
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.MAC6D = New System.Windows.Forms.TextBox
        Me.MAC5D = New System.Windows.Forms.TextBox
        Me.MAC4D = New System.Windows.Forms.TextBox
        Me.MAC3D = New System.Windows.Forms.TextBox
        Me.MAC2D = New System.Windows.Forms.TextBox
        Me.MAC1D = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MAC6 = New System.Windows.Forms.TextBox
        Me.MAC5 = New System.Windows.Forms.TextBox
        Me.MAC4 = New System.Windows.Forms.TextBox
        Me.MAC3 = New System.Windows.Forms.TextBox
        Me.MAC2 = New System.Windows.Forms.TextBox
        Me.MAC1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.IpAddr4 = New UserControl.IpAddr
        Me.IpAddr3 = New UserControl.IpAddr
        Me.IpAddr2 = New UserControl.IpAddr
        Me.IpAddr1 = New UserControl.IpAddr
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Location = New System.Drawing.Point(22, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(767, 557)
        Me.Panel1.TabIndex = 19
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Controls.Add(Me.GroupBox3)
        Me.GroupBox6.Controls.Add(Me.GroupBox2)
        Me.GroupBox6.Controls.Add(Me.GroupBox1)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Controls.Add(Me.EditConfig_3)
        Me.GroupBox6.Controls.Add(Me.EditConfig_2)
        Me.GroupBox6.Controls.Add(Me.EditConfig_1)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(752, 537)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "显示模块设置"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox4)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(12, 452)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(729, 75)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "输出口"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(172, 32)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(306, 22)
        Me.ComboBox4.TabIndex = 56
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(20, 32)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(135, 22)
        Me.ComboBox3.TabIndex = 54
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(729, 67)
        Me.GroupBox2.TabIndex = 56
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "RS485"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(496, 26)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(135, 22)
        Me.ComboBox2.TabIndex = 56
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(385, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 19)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "停止位"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(145, 26)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(135, 22)
        Me.ComboBox1.TabIndex = 54
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(12, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 19)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "波特率"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 299)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(727, 144)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.IpAddr4)
        Me.Panel2.Controls.Add(Me.IpAddr3)
        Me.Panel2.Controls.Add(Me.IpAddr2)
        Me.Panel2.Controls.Add(Me.IpAddr1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(721, 119)
        Me.Panel2.TabIndex = 52
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.MAC6D)
        Me.Panel5.Controls.Add(Me.MAC5D)
        Me.Panel5.Controls.Add(Me.MAC4D)
        Me.Panel5.Controls.Add(Me.MAC3D)
        Me.Panel5.Controls.Add(Me.MAC2D)
        Me.Panel5.Controls.Add(Me.MAC1D)
        Me.Panel5.Controls.Add(Me.TextBox16)
        Me.Panel5.Controls.Add(Me.TextBox17)
        Me.Panel5.Controls.Add(Me.TextBox18)
        Me.Panel5.Controls.Add(Me.TextBox19)
        Me.Panel5.Controls.Add(Me.TextBox20)
        Me.Panel5.Controls.Add(Me.TextBox21)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(127, 90)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(248, 25)
        Me.Panel5.TabIndex = 56
        '
        'MAC6D
        '
        Me.MAC6D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC6D.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC6D.Location = New System.Drawing.Point(199, 5)
        Me.MAC6D.MaxLength = 2
        Me.MAC6D.Name = "MAC6D"
        Me.MAC6D.Size = New System.Drawing.Size(27, 16)
        Me.MAC6D.TabIndex = 15
        Me.MAC6D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC5D
        '
        Me.MAC5D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC5D.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC5D.Location = New System.Drawing.Point(159, 5)
        Me.MAC5D.MaxLength = 2
        Me.MAC5D.Name = "MAC5D"
        Me.MAC5D.Size = New System.Drawing.Size(27, 16)
        Me.MAC5D.TabIndex = 15
        Me.MAC5D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC4D
        '
        Me.MAC4D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC4D.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC4D.Location = New System.Drawing.Point(120, 5)
        Me.MAC4D.MaxLength = 2
        Me.MAC4D.Name = "MAC4D"
        Me.MAC4D.Size = New System.Drawing.Size(27, 16)
        Me.MAC4D.TabIndex = 15
        Me.MAC4D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC3D
        '
        Me.MAC3D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC3D.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC3D.Location = New System.Drawing.Point(81, 5)
        Me.MAC3D.MaxLength = 2
        Me.MAC3D.Name = "MAC3D"
        Me.MAC3D.Size = New System.Drawing.Size(27, 16)
        Me.MAC3D.TabIndex = 15
        Me.MAC3D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC2D
        '
        Me.MAC2D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC2D.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC2D.Location = New System.Drawing.Point(42, 5)
        Me.MAC2D.MaxLength = 2
        Me.MAC2D.Name = "MAC2D"
        Me.MAC2D.Size = New System.Drawing.Size(27, 16)
        Me.MAC2D.TabIndex = 15
        Me.MAC2D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC1D
        '
        Me.MAC1D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC1D.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC1D.Location = New System.Drawing.Point(3, 5)
        Me.MAC1D.MaxLength = 2
        Me.MAC1D.Name = "MAC1D"
        Me.MAC1D.Size = New System.Drawing.Size(27, 16)
        Me.MAC1D.TabIndex = 15
        Me.MAC1D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox16.Location = New System.Drawing.Point(190, 6)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(6, 13)
        Me.TextBox16.TabIndex = 13
        Me.TextBox16.Text = "-"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox17.Location = New System.Drawing.Point(111, 6)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(6, 13)
        Me.TextBox17.TabIndex = 14
        Me.TextBox17.Text = "-"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox18.Location = New System.Drawing.Point(150, 6)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(6, 13)
        Me.TextBox18.TabIndex = 13
        Me.TextBox18.Text = "-"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox19.Location = New System.Drawing.Point(73, 6)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(6, 13)
        Me.TextBox19.TabIndex = 13
        Me.TextBox19.Text = "-"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox20.Location = New System.Drawing.Point(34, 6)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(6, 13)
        Me.TextBox20.TabIndex = 12
        Me.TextBox20.Text = "-"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox21.Location = New System.Drawing.Point(2, 2)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(229, 21)
        Me.TextBox21.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MAC6)
        Me.Panel3.Controls.Add(Me.MAC5)
        Me.Panel3.Controls.Add(Me.MAC4)
        Me.Panel3.Controls.Add(Me.MAC3)
        Me.Panel3.Controls.Add(Me.MAC2)
        Me.Panel3.Controls.Add(Me.MAC1)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.TextBox8)
        Me.Panel3.Controls.Add(Me.TextBox10)
        Me.Panel3.Controls.Add(Me.TextBox7)
        Me.Panel3.Controls.Add(Me.TextBox6)
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Location = New System.Drawing.Point(127, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(248, 29)
        Me.Panel3.TabIndex = 54
        '
        'MAC6
        '
        Me.MAC6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC6.Location = New System.Drawing.Point(199, 5)
        Me.MAC6.MaxLength = 2
        Me.MAC6.Name = "MAC6"
        Me.MAC6.Size = New System.Drawing.Size(27, 16)
        Me.MAC6.TabIndex = 15
        Me.MAC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC5
        '
        Me.MAC5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC5.Location = New System.Drawing.Point(159, 5)
        Me.MAC5.MaxLength = 2
        Me.MAC5.Name = "MAC5"
        Me.MAC5.Size = New System.Drawing.Size(27, 16)
        Me.MAC5.TabIndex = 15
        Me.MAC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC4
        '
        Me.MAC4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC4.Location = New System.Drawing.Point(120, 5)
        Me.MAC4.MaxLength = 2
        Me.MAC4.Name = "MAC4"
        Me.MAC4.Size = New System.Drawing.Size(27, 16)
        Me.MAC4.TabIndex = 15
        Me.MAC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC3
        '
        Me.MAC3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC3.Location = New System.Drawing.Point(81, 5)
        Me.MAC3.MaxLength = 2
        Me.MAC3.Name = "MAC3"
        Me.MAC3.Size = New System.Drawing.Size(27, 16)
        Me.MAC3.TabIndex = 15
        Me.MAC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC2
        '
        Me.MAC2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC2.Location = New System.Drawing.Point(42, 5)
        Me.MAC2.MaxLength = 2
        Me.MAC2.Name = "MAC2"
        Me.MAC2.Size = New System.Drawing.Size(27, 16)
        Me.MAC2.TabIndex = 15
        Me.MAC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC1
        '
        Me.MAC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC1.Location = New System.Drawing.Point(3, 5)
        Me.MAC1.MaxLength = 2
        Me.MAC1.Name = "MAC1"
        Me.MAC1.Size = New System.Drawing.Size(27, 16)
        Me.MAC1.TabIndex = 15
        Me.MAC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox2.Location = New System.Drawing.Point(190, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(6, 13)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Text = "-"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox8.Location = New System.Drawing.Point(111, 6)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(6, 13)
        Me.TextBox8.TabIndex = 14
        Me.TextBox8.Text = "-"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox10.Location = New System.Drawing.Point(150, 6)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(6, 13)
        Me.TextBox10.TabIndex = 13
        Me.TextBox10.Text = "-"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox7.Location = New System.Drawing.Point(73, 6)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(6, 13)
        Me.TextBox7.TabIndex = 13
        Me.TextBox7.Text = "-"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox6.Location = New System.Drawing.Point(34, 6)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(6, 13)
        Me.TextBox6.TabIndex = 12
        Me.TextBox6.Text = "-"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox3.Location = New System.Drawing.Point(2, 2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(229, 21)
        Me.TextBox3.TabIndex = 7
        '
        'IpAddr4
        '
        Me.IpAddr4.Addr1 = CType(192, Long)
        Me.IpAddr4.Addr2 = CType(168, Long)
        Me.IpAddr4.Addr3 = CType(0, Long)
        Me.IpAddr4.Addr4 = CType(1, Long)
        Me.IpAddr4.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.IpAddr4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IpAddr4.IpAddress = "192.168.0.1"
        Me.IpAddr4.Location = New System.Drawing.Point(493, 33)
        Me.IpAddr4.Name = "IpAddr4"
        Me.IpAddr4.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr4.TabIndex = 53
        '
        'IpAddr3
        '
        Me.IpAddr3.Addr1 = CType(192, Long)
        Me.IpAddr3.Addr2 = CType(168, Long)
        Me.IpAddr3.Addr3 = CType(0, Long)
        Me.IpAddr3.Addr4 = CType(1, Long)
        Me.IpAddr3.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.IpAddr3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IpAddr3.IpAddress = "192.168.0.1"
        Me.IpAddr3.Location = New System.Drawing.Point(493, 4)
        Me.IpAddr3.Name = "IpAddr3"
        Me.IpAddr3.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr3.TabIndex = 53
        '
        'IpAddr2
        '
        Me.IpAddr2.Addr1 = CType(192, Long)
        Me.IpAddr2.Addr2 = CType(168, Long)
        Me.IpAddr2.Addr3 = CType(0, Long)
        Me.IpAddr2.Addr4 = CType(1, Long)
        Me.IpAddr2.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.IpAddr2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IpAddr2.IpAddress = "192.168.0.1"
        Me.IpAddr2.Location = New System.Drawing.Point(128, 32)
        Me.IpAddr2.Name = "IpAddr2"
        Me.IpAddr2.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr2.TabIndex = 53
        '
        'IpAddr1
        '
        Me.IpAddr1.Addr1 = CType(192, Long)
        Me.IpAddr1.Addr2 = CType(168, Long)
        Me.IpAddr1.Addr3 = CType(0, Long)
        Me.IpAddr1.Addr4 = CType(1, Long)
        Me.IpAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.IpAddr1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IpAddr1.IpAddress = "192.168.0.1"
        Me.IpAddr1.Location = New System.Drawing.Point(128, 5)
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr1.TabIndex = 53
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(385, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 19)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "DNS地址"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(385, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 19)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "子网掩码"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(14, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 19)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "MAC地址"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(14, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 19)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "默认网关"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(14, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 19)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "IP地址"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Location = New System.Drawing.Point(10, 0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(86, 18)
        Me.CheckBox2.TabIndex = 20
        Me.CheckBox2.Text = "网络设置"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.EditConfig_4)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 192)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(726, 98)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(25, 194)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(116, 18)
        Me.CheckBox1.TabIndex = 27
        Me.CheckBox1.Text = "开机界面使能"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(14, 62)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(142, 29)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "设置开机界面图片"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "开机界面延时"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 3600
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = CType(-10, Long)
        Me.EditConfig_4.CRange = "(0-3600)s"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 3600
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(1, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.CVText
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(12, 28)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(680, 29)
        Me.EditConfig_4.TabIndex = 0
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "亮度"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 10
        Me.EditConfig_3.CNumMin = 1
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(5, Long)
        Me.EditConfig_3.CRange = "(1-10)"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 10
        Me.EditConfig_3.CTrackMin = 1
        Me.EditConfig_3.CUnit = ""
        Me.EditConfig_3.CValue = CType(2, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.CVNumeric
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(25, 84)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_3.TabIndex = 0
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "背光时间"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 3600
        Me.EditConfig_2.CNumMin = 1
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(5, Long)
        Me.EditConfig_2.CRange = "(1-3600)s"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 3600
        Me.EditConfig_2.CTrackMin = 1
        Me.EditConfig_2.CUnit = "s"
        Me.EditConfig_2.CValue = CType(300, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CVText
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(25, 57)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_2.TabIndex = 0
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "模块地址"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 254
        Me.EditConfig_1.CNumMin = 1
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(5, Long)
        Me.EditConfig_1.CRange = "(1-254)"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 254
        Me.EditConfig_1.CTrackMin = 1
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CVNumeric
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(25, 29)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_1.TabIndex = 0
        '
        'Frm_DisplaySet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(815, 658)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_DisplaySet"
        Me.Text = "Frm_Moudle"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents IpAddr1 As UserControl.IpAddr
    Friend WithEvents IpAddr4 As UserControl.IpAddr
    Friend WithEvents IpAddr3 As UserControl.IpAddr
    Friend WithEvents IpAddr2 As UserControl.IpAddr
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MAC6 As System.Windows.Forms.TextBox
    Friend WithEvents MAC5 As System.Windows.Forms.TextBox
    Friend WithEvents MAC4 As System.Windows.Forms.TextBox
    Friend WithEvents MAC3 As System.Windows.Forms.TextBox
    Friend WithEvents MAC2 As System.Windows.Forms.TextBox
    Friend WithEvents MAC1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MAC6D As System.Windows.Forms.TextBox
    Friend WithEvents MAC5D As System.Windows.Forms.TextBox
    Friend WithEvents MAC4D As System.Windows.Forms.TextBox
    Friend WithEvents MAC3D As System.Windows.Forms.TextBox
    Friend WithEvents MAC2D As System.Windows.Forms.TextBox
    Friend WithEvents MAC1D As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
End Class
