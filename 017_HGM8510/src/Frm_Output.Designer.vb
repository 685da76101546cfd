<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Output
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboStr_20 = New System.Windows.Forms.ComboBox
        Me.cboStr_10 = New System.Windows.Forms.ComboBox
        Me.cboStr_16 = New System.Windows.Forms.ComboBox
        Me.cboStr_6 = New System.Windows.Forms.ComboBox
        Me.cboStr_19 = New System.Windows.Forms.ComboBox
        Me.cboStr_9 = New System.Windows.Forms.ComboBox
        Me.cboStr_15 = New System.Windows.Forms.ComboBox
        Me.cboStr_5 = New System.Windows.Forms.ComboBox
        Me.cboStr_18 = New System.Windows.Forms.ComboBox
        Me.cboStr_8 = New System.Windows.Forms.ComboBox
        Me.cboStr_14 = New System.Windows.Forms.ComboBox
        Me.cboStr_4 = New System.Windows.Forms.ComboBox
        Me.cboStr_17 = New System.Windows.Forms.ComboBox
        Me.cboStr_7 = New System.Windows.Forms.ComboBox
        Me.cboStr_13 = New System.Windows.Forms.ComboBox
        Me.cboStr_3 = New System.Windows.Forms.ComboBox
        Me.cboStr_12 = New System.Windows.Forms.ComboBox
        Me.cboStr_2 = New System.Windows.Forms.ComboBox
        Me.cboStr_11 = New System.Windows.Forms.ComboBox
        Me.cboStr_1 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox32 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox31 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox30 = New System.Windows.Forms.ComboBox
        Me.ComboBox118 = New System.Windows.Forms.ComboBox
        Me.ComboBox29 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox28 = New System.Windows.Forms.ComboBox
        Me.ComboBox112 = New System.Windows.Forms.ComboBox
        Me.ComboBox27 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox26 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox111 = New System.Windows.Forms.ComboBox
        Me.ComboBox25 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox24 = New System.Windows.Forms.ComboBox
        Me.ComboBox117 = New System.Windows.Forms.ComboBox
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.ComboBox114 = New System.Windows.Forms.ComboBox
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.ComboBox121 = New System.Windows.Forms.ComboBox
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.ComboBox120 = New System.Windows.Forms.ComboBox
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.ComboBox115 = New System.Windows.Forms.ComboBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(15, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 32)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "3"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(1, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 851)
        Me.Panel1.TabIndex = 72
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.cboStr_20)
        Me.GroupBox1.Controls.Add(Me.cboStr_10)
        Me.GroupBox1.Controls.Add(Me.cboStr_16)
        Me.GroupBox1.Controls.Add(Me.cboStr_6)
        Me.GroupBox1.Controls.Add(Me.cboStr_19)
        Me.GroupBox1.Controls.Add(Me.cboStr_9)
        Me.GroupBox1.Controls.Add(Me.cboStr_15)
        Me.GroupBox1.Controls.Add(Me.cboStr_5)
        Me.GroupBox1.Controls.Add(Me.cboStr_18)
        Me.GroupBox1.Controls.Add(Me.cboStr_8)
        Me.GroupBox1.Controls.Add(Me.cboStr_14)
        Me.GroupBox1.Controls.Add(Me.cboStr_4)
        Me.GroupBox1.Controls.Add(Me.cboStr_17)
        Me.GroupBox1.Controls.Add(Me.cboStr_7)
        Me.GroupBox1.Controls.Add(Me.cboStr_13)
        Me.GroupBox1.Controls.Add(Me.cboStr_3)
        Me.GroupBox1.Controls.Add(Me.cboStr_12)
        Me.GroupBox1.Controls.Add(Me.cboStr_2)
        Me.GroupBox1.Controls.Add(Me.cboStr_11)
        Me.GroupBox1.Controls.Add(Me.cboStr_1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox32)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComboBox31)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox30)
        Me.GroupBox1.Controls.Add(Me.ComboBox118)
        Me.GroupBox1.Controls.Add(Me.ComboBox29)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox28)
        Me.GroupBox1.Controls.Add(Me.ComboBox112)
        Me.GroupBox1.Controls.Add(Me.ComboBox27)
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.GroupBox1.Controls.Add(Me.ComboBox26)
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.ComboBox111)
        Me.GroupBox1.Controls.Add(Me.ComboBox25)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox24)
        Me.GroupBox1.Controls.Add(Me.ComboBox117)
        Me.GroupBox1.Controls.Add(Me.ComboBox23)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.ComboBox22)
        Me.GroupBox1.Controls.Add(Me.ComboBox114)
        Me.GroupBox1.Controls.Add(Me.ComboBox21)
        Me.GroupBox1.Controls.Add(Me.ComboBox9)
        Me.GroupBox1.Controls.Add(Me.ComboBox20)
        Me.GroupBox1.Controls.Add(Me.ComboBox121)
        Me.GroupBox1.Controls.Add(Me.ComboBox19)
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.ComboBox18)
        Me.GroupBox1.Controls.Add(Me.ComboBox12)
        Me.GroupBox1.Controls.Add(Me.ComboBox17)
        Me.GroupBox1.Controls.Add(Me.ComboBox120)
        Me.GroupBox1.Controls.Add(Me.ComboBox16)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox15)
        Me.GroupBox1.Controls.Add(Me.ComboBox115)
        Me.GroupBox1.Controls.Add(Me.ComboBox14)
        Me.GroupBox1.Controls.Add(Me.ComboBox11)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox13)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(753, 845)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "开关量输出口设置"
        '
        'cboStr_20
        '
        Me.cboStr_20.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_20.Location = New System.Drawing.Point(507, 807)
        Me.cboStr_20.MaxLength = 10
        Me.cboStr_20.Name = "cboStr_20"
        Me.cboStr_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_20.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_20.TabIndex = 761
        '
        'cboStr_10
        '
        Me.cboStr_10.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_10.Location = New System.Drawing.Point(507, 397)
        Me.cboStr_10.MaxLength = 10
        Me.cboStr_10.Name = "cboStr_10"
        Me.cboStr_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_10.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_10.TabIndex = 761
        '
        'cboStr_16
        '
        Me.cboStr_16.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_16.Location = New System.Drawing.Point(507, 643)
        Me.cboStr_16.MaxLength = 20
        Me.cboStr_16.Name = "cboStr_16"
        Me.cboStr_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_16.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_16.TabIndex = 761
        '
        'cboStr_6
        '
        Me.cboStr_6.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_6.Location = New System.Drawing.Point(507, 233)
        Me.cboStr_6.MaxLength = 20
        Me.cboStr_6.Name = "cboStr_6"
        Me.cboStr_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_6.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_6.TabIndex = 761
        '
        'cboStr_19
        '
        Me.cboStr_19.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_19.Location = New System.Drawing.Point(507, 766)
        Me.cboStr_19.MaxLength = 10
        Me.cboStr_19.Name = "cboStr_19"
        Me.cboStr_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_19.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_19.TabIndex = 761
        '
        'cboStr_9
        '
        Me.cboStr_9.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_9.Location = New System.Drawing.Point(507, 356)
        Me.cboStr_9.MaxLength = 10
        Me.cboStr_9.Name = "cboStr_9"
        Me.cboStr_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_9.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_9.TabIndex = 761
        '
        'cboStr_15
        '
        Me.cboStr_15.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_15.Location = New System.Drawing.Point(507, 602)
        Me.cboStr_15.MaxLength = 20
        Me.cboStr_15.Name = "cboStr_15"
        Me.cboStr_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_15.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_15.TabIndex = 761
        '
        'cboStr_5
        '
        Me.cboStr_5.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_5.Location = New System.Drawing.Point(507, 192)
        Me.cboStr_5.MaxLength = 20
        Me.cboStr_5.Name = "cboStr_5"
        Me.cboStr_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_5.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_5.TabIndex = 761
        '
        'cboStr_18
        '
        Me.cboStr_18.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_18.Location = New System.Drawing.Point(507, 725)
        Me.cboStr_18.MaxLength = 20
        Me.cboStr_18.Name = "cboStr_18"
        Me.cboStr_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_18.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_18.TabIndex = 761
        '
        'cboStr_8
        '
        Me.cboStr_8.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_8.Location = New System.Drawing.Point(507, 315)
        Me.cboStr_8.MaxLength = 20
        Me.cboStr_8.Name = "cboStr_8"
        Me.cboStr_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_8.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_8.TabIndex = 761
        '
        'cboStr_14
        '
        Me.cboStr_14.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_14.Location = New System.Drawing.Point(507, 561)
        Me.cboStr_14.MaxLength = 20
        Me.cboStr_14.Name = "cboStr_14"
        Me.cboStr_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_14.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_14.TabIndex = 761
        '
        'cboStr_4
        '
        Me.cboStr_4.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_4.Location = New System.Drawing.Point(507, 151)
        Me.cboStr_4.MaxLength = 20
        Me.cboStr_4.Name = "cboStr_4"
        Me.cboStr_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_4.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_4.TabIndex = 761
        '
        'cboStr_17
        '
        Me.cboStr_17.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_17.Location = New System.Drawing.Point(507, 684)
        Me.cboStr_17.MaxLength = 20
        Me.cboStr_17.Name = "cboStr_17"
        Me.cboStr_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_17.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_17.TabIndex = 761
        '
        'cboStr_7
        '
        Me.cboStr_7.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_7.Location = New System.Drawing.Point(507, 274)
        Me.cboStr_7.MaxLength = 20
        Me.cboStr_7.Name = "cboStr_7"
        Me.cboStr_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_7.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_7.TabIndex = 761
        '
        'cboStr_13
        '
        Me.cboStr_13.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_13.Location = New System.Drawing.Point(507, 520)
        Me.cboStr_13.MaxLength = 20
        Me.cboStr_13.Name = "cboStr_13"
        Me.cboStr_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_13.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_13.TabIndex = 761
        '
        'cboStr_3
        '
        Me.cboStr_3.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_3.Location = New System.Drawing.Point(507, 110)
        Me.cboStr_3.MaxLength = 20
        Me.cboStr_3.Name = "cboStr_3"
        Me.cboStr_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_3.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_3.TabIndex = 761
        '
        'cboStr_12
        '
        Me.cboStr_12.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_12.Location = New System.Drawing.Point(507, 479)
        Me.cboStr_12.MaxLength = 20
        Me.cboStr_12.Name = "cboStr_12"
        Me.cboStr_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_12.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_12.TabIndex = 761
        '
        'cboStr_2
        '
        Me.cboStr_2.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_2.Location = New System.Drawing.Point(507, 69)
        Me.cboStr_2.MaxLength = 20
        Me.cboStr_2.Name = "cboStr_2"
        Me.cboStr_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_2.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_2.TabIndex = 761
        '
        'cboStr_11
        '
        Me.cboStr_11.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_11.Location = New System.Drawing.Point(507, 438)
        Me.cboStr_11.MaxLength = 20
        Me.cboStr_11.Name = "cboStr_11"
        Me.cboStr_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_11.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_11.TabIndex = 761
        '
        'cboStr_1
        '
        Me.cboStr_1.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_1.Location = New System.Drawing.Point(507, 28)
        Me.cboStr_1.MaxLength = 20
        Me.cboStr_1.Name = "cboStr_1"
        Me.cboStr_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_1.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_1.TabIndex = 761
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(6, 433)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 32)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "11"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(15, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1"
        '
        'ComboBox32
        '
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox32.ForeColor = System.Drawing.Color.Black
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Location = New System.Drawing.Point(157, 438)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox32.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(6, 679)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 32)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "17"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(157, 28)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox1.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(6, 761)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 32)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "19"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(15, 269)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 32)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "7"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(6, 515)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 32)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "13"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(13, 351)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 32)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "9"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(6, 597)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 32)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "15"
        '
        'ComboBox31
        '
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox31.ForeColor = System.Drawing.Color.Black
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Location = New System.Drawing.Point(251, 766)
        Me.ComboBox31.MaxDropDownItems = 25
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox31.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(15, 187)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 32)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "5"
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox30.ForeColor = System.Drawing.Color.Black
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Location = New System.Drawing.Point(251, 438)
        Me.ComboBox30.MaxDropDownItems = 25
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox30.TabIndex = 2
        '
        'ComboBox118
        '
        Me.ComboBox118.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox118.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox118.ForeColor = System.Drawing.Color.Black
        Me.ComboBox118.FormattingEnabled = True
        Me.ComboBox118.Location = New System.Drawing.Point(251, 356)
        Me.ComboBox118.MaxDropDownItems = 25
        Me.ComboBox118.Name = "ComboBox118"
        Me.ComboBox118.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox118.TabIndex = 13
        '
        'ComboBox29
        '
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox29.ForeColor = System.Drawing.Color.Black
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Location = New System.Drawing.Point(251, 684)
        Me.ComboBox29.MaxDropDownItems = 25
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox29.TabIndex = 7
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(251, 28)
        Me.ComboBox2.MaxDropDownItems = 25
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox2.TabIndex = 2
        '
        'ComboBox28
        '
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox28.ForeColor = System.Drawing.Color.Black
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Location = New System.Drawing.Point(251, 602)
        Me.ComboBox28.MaxDropDownItems = 25
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox28.TabIndex = 13
        '
        'ComboBox112
        '
        Me.ComboBox112.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox112.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox112.ForeColor = System.Drawing.Color.Black
        Me.ComboBox112.FormattingEnabled = True
        Me.ComboBox112.Location = New System.Drawing.Point(251, 274)
        Me.ComboBox112.MaxDropDownItems = 25
        Me.ComboBox112.Name = "ComboBox112"
        Me.ComboBox112.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox112.TabIndex = 7
        '
        'ComboBox27
        '
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox27.ForeColor = System.Drawing.Color.Black
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Location = New System.Drawing.Point(251, 520)
        Me.ComboBox27.MaxDropDownItems = 25
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox27.TabIndex = 7
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox10.ForeColor = System.Drawing.Color.Black
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(251, 192)
        Me.ComboBox10.MaxDropDownItems = 25
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox10.TabIndex = 13
        '
        'ComboBox26
        '
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox26.ForeColor = System.Drawing.Color.Black
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Location = New System.Drawing.Point(157, 684)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox26.TabIndex = 8
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(251, 110)
        Me.ComboBox6.MaxDropDownItems = 25
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox6.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(6, 474)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 32)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "12"
        '
        'ComboBox111
        '
        Me.ComboBox111.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox111.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox111.ForeColor = System.Drawing.Color.Black
        Me.ComboBox111.FormattingEnabled = True
        Me.ComboBox111.Location = New System.Drawing.Point(157, 274)
        Me.ComboBox111.Name = "ComboBox111"
        Me.ComboBox111.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox111.TabIndex = 8
        '
        'ComboBox25
        '
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox25.ForeColor = System.Drawing.Color.Black
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Location = New System.Drawing.Point(157, 766)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox25.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(15, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 32)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "2"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox24.ForeColor = System.Drawing.Color.Black
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Location = New System.Drawing.Point(157, 520)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox24.TabIndex = 8
        '
        'ComboBox117
        '
        Me.ComboBox117.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox117.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox117.ForeColor = System.Drawing.Color.Black
        Me.ComboBox117.FormattingEnabled = True
        Me.ComboBox117.Location = New System.Drawing.Point(157, 356)
        Me.ComboBox117.Name = "ComboBox117"
        Me.ComboBox117.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox117.TabIndex = 14
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox23.ForeColor = System.Drawing.Color.Black
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(157, 725)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox23.TabIndex = 11
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(157, 110)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox5.TabIndex = 8
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox22.ForeColor = System.Drawing.Color.Black
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(157, 602)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox22.TabIndex = 14
        '
        'ComboBox114
        '
        Me.ComboBox114.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox114.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox114.ForeColor = System.Drawing.Color.Black
        Me.ComboBox114.FormattingEnabled = True
        Me.ComboBox114.Location = New System.Drawing.Point(157, 315)
        Me.ComboBox114.Name = "ComboBox114"
        Me.ComboBox114.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox114.TabIndex = 11
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox21.ForeColor = System.Drawing.Color.Black
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(251, 807)
        Me.ComboBox21.MaxDropDownItems = 25
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox21.TabIndex = 16
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(157, 192)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox9.TabIndex = 14
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox20.ForeColor = System.Drawing.Color.Black
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(157, 561)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox20.TabIndex = 11
        '
        'ComboBox121
        '
        Me.ComboBox121.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox121.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox121.ForeColor = System.Drawing.Color.Black
        Me.ComboBox121.FormattingEnabled = True
        Me.ComboBox121.Location = New System.Drawing.Point(251, 397)
        Me.ComboBox121.MaxDropDownItems = 25
        Me.ComboBox121.Name = "ComboBox121"
        Me.ComboBox121.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox121.TabIndex = 16
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox19.ForeColor = System.Drawing.Color.Black
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(251, 643)
        Me.ComboBox19.MaxDropDownItems = 25
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox19.TabIndex = 16
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox7.ForeColor = System.Drawing.Color.Black
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(157, 151)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox7.TabIndex = 11
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox18.ForeColor = System.Drawing.Color.Black
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(157, 807)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox18.TabIndex = 17
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox12.ForeColor = System.Drawing.Color.Black
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(251, 233)
        Me.ComboBox12.MaxDropDownItems = 25
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox12.TabIndex = 16
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox17.ForeColor = System.Drawing.Color.Black
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(157, 479)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox17.TabIndex = 5
        '
        'ComboBox120
        '
        Me.ComboBox120.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox120.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox120.ForeColor = System.Drawing.Color.Black
        Me.ComboBox120.FormattingEnabled = True
        Me.ComboBox120.Location = New System.Drawing.Point(157, 397)
        Me.ComboBox120.Name = "ComboBox120"
        Me.ComboBox120.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox120.TabIndex = 17
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox16.ForeColor = System.Drawing.Color.Black
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(251, 725)
        Me.ComboBox16.MaxDropDownItems = 25
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox16.TabIndex = 10
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(157, 69)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox3.TabIndex = 5
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox15.ForeColor = System.Drawing.Color.Black
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(157, 643)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox15.TabIndex = 17
        '
        'ComboBox115
        '
        Me.ComboBox115.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox115.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox115.ForeColor = System.Drawing.Color.Black
        Me.ComboBox115.FormattingEnabled = True
        Me.ComboBox115.Location = New System.Drawing.Point(251, 315)
        Me.ComboBox115.MaxDropDownItems = 25
        Me.ComboBox115.Name = "ComboBox115"
        Me.ComboBox115.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox115.TabIndex = 10
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox14.ForeColor = System.Drawing.Color.Black
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(251, 561)
        Me.ComboBox14.MaxDropDownItems = 25
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox14.TabIndex = 10
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox11.ForeColor = System.Drawing.Color.Black
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(157, 233)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox11.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(6, 720)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 32)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "18"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox8.ForeColor = System.Drawing.Color.Black
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(251, 151)
        Me.ComboBox8.MaxDropDownItems = 25
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox8.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(6, 638)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 32)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "16"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(15, 310)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 32)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "8"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(6, 556)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 32)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "14"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(15, 228)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 32)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "6"
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox13.ForeColor = System.Drawing.Color.Black
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(251, 479)
        Me.ComboBox13.MaxDropDownItems = 25
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox13.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(15, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 32)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "4"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(6, 802)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 32)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "20"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(251, 69)
        Me.ComboBox4.MaxDropDownItems = 25
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox4.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(6, 392)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 32)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "10"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(62, 396)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(84, 25)
        Me.Label37.TabIndex = 830
        Me.Label37.Text = "T (26,37)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(62, 355)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(84, 25)
        Me.Label33.TabIndex = 829
        Me.Label33.Text = "T (25,37)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(62, 314)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 25)
        Me.Label29.TabIndex = 831
        Me.Label29.Text = "T (14-16)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(62, 273)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 25)
        Me.Label25.TabIndex = 833
        Me.Label25.Text = "T (12,13)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(62, 232)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 25)
        Me.Label21.TabIndex = 832
        Me.Label21.Text = "T (10,11)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(62, 191)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(84, 25)
        Me.Label22.TabIndex = 825
        Me.Label22.Text = "T (2,8)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(62, 150)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 25)
        Me.Label23.TabIndex = 824
        Me.Label23.Text = "T (2,7)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(62, 109)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 25)
        Me.Label24.TabIndex = 826
        Me.Label24.Text = "T (2,6)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(62, 68)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 25)
        Me.Label26.TabIndex = 828
        Me.Label26.Text = "T (3,5)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(62, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 25)
        Me.Label27.TabIndex = 827
        Me.Label27.Text = "T (3,4)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(62, 437)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(84, 25)
        Me.Label28.TabIndex = 827
        Me.Label28.Text = "T (27,37)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(62, 478)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 25)
        Me.Label30.TabIndex = 828
        Me.Label30.Text = "T (28,37)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(62, 519)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(84, 25)
        Me.Label31.TabIndex = 826
        Me.Label31.Text = "T (29,37)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(62, 560)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(84, 25)
        Me.Label32.TabIndex = 824
        Me.Label32.Text = "T (30,37)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(62, 601)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 25)
        Me.Label34.TabIndex = 825
        Me.Label34.Text = "T (31,37)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(62, 642)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(84, 25)
        Me.Label35.TabIndex = 832
        Me.Label35.Text = "T (32,37)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(62, 683)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(84, 25)
        Me.Label36.TabIndex = 833
        Me.Label36.Text = "T (33,37)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(62, 724)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(84, 25)
        Me.Label38.TabIndex = 831
        Me.Label38.Text = "T (34,37)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(62, 765)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(84, 25)
        Me.Label39.TabIndex = 829
        Me.Label39.Text = "T (35,37)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(62, 806)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(84, 25)
        Me.Label40.TabIndex = 830
        Me.Label40.Text = "T (36,37)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Output
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(774, 861)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Output"
        Me.Text = "Frm_Output"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_1 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_2 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_5 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_4 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_3 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_6 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_10 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_9 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_8 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox118 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox112 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox111 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox117 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox114 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox121 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox120 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox115 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cboStr_20 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_16 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_19 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_15 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_18 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_14 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_17 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_13 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_12 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
End Class
