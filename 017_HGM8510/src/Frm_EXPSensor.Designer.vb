<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EXPSensor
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
		Me.Panel_0 = New System.Windows.Forms.Panel()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.GroupBox4 = New System.Windows.Forms.GroupBox()
		Me.Panel5 = New System.Windows.Forms.Panel()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.Label_2 = New System.Windows.Forms.Label()
		Me.ComboBox1 = New System.Windows.Forms.ComboBox()
		Me.ComboBox2 = New System.Windows.Forms.ComboBox()
		Me.Label_3 = New System.Windows.Forms.Label()
		Me.Label_4 = New System.Windows.Forms.Label()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.ComboBox0 = New System.Windows.Forms.ComboBox()
		Me.Label_1 = New System.Windows.Forms.Label()
		Me.Panel0 = New System.Windows.Forms.Panel()
		Me.GroupBox6 = New System.Windows.Forms.GroupBox()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.EditConfig9 = New UserControl.EditConfig_()
		Me.EditConfig8 = New UserControl.EditConfig_()
		Me.EditConfig10 = New UserControl.EditConfig_()
		Me.ComboBox6 = New System.Windows.Forms.ComboBox()
		Me.CheckBox4 = New System.Windows.Forms.CheckBox()
		Me.GroupBox5 = New System.Windows.Forms.GroupBox()
		Me.CheckBox3 = New System.Windows.Forms.CheckBox()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.EditConfig6 = New UserControl.EditConfig_()
		Me.EditConfig5 = New UserControl.EditConfig_()
		Me.ComboBox5 = New System.Windows.Forms.ComboBox()
		Me.EditConfig7 = New UserControl.EditConfig_()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.EditConfig4 = New UserControl.EditConfig_()
		Me.ComboBox3 = New System.Windows.Forms.ComboBox()
		Me.EditConfig_2 = New UserControl.EditConfig_()
		Me.EditConfig3 = New UserControl.EditConfig_()
		Me.CheckBox2 = New System.Windows.Forms.CheckBox()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.ComboBox4 = New System.Windows.Forms.ComboBox()
		Me.EditConfig2 = New UserControl.EditConfig_()
		Me.EditConfig_1 = New UserControl.EditConfig_()
		Me.EditConfig1 = New UserControl.EditConfig_()
		Me.CheckBox1 = New System.Windows.Forms.CheckBox()
		Me.Panel_0.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.Panel5.SuspendLayout()
		Me.Panel0.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel_0
		'
		Me.Panel_0.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Panel_0.Controls.Add(Me.GroupBox1)
		Me.Panel_0.Location = New System.Drawing.Point(4, 5)
		Me.Panel_0.Name = "Panel_0"
		Me.Panel_0.Size = New System.Drawing.Size(751, 731)
		Me.Panel_0.TabIndex = 20
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.GroupBox4)
		Me.GroupBox1.Controls.Add(Me.Panel0)
		Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
		Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
		Me.GroupBox1.Location = New System.Drawing.Point(7, 5)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(737, 722)
		Me.GroupBox1.TabIndex = 17
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "可编程1传感器"
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.Panel5)
		Me.GroupBox4.Controls.Add(Me.ComboBox0)
		Me.GroupBox4.Controls.Add(Me.Label_1)
		Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.GroupBox4.Location = New System.Drawing.Point(9, 19)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(719, 130)
		Me.GroupBox4.TabIndex = 24
		Me.GroupBox4.TabStop = False
		'
		'Panel5
		'
		Me.Panel5.Controls.Add(Me.TextBox1)
		Me.Panel5.Controls.Add(Me.Label_2)
		Me.Panel5.Controls.Add(Me.ComboBox1)
		Me.Panel5.Controls.Add(Me.ComboBox2)
		Me.Panel5.Controls.Add(Me.Label_3)
		Me.Panel5.Controls.Add(Me.Label_4)
		Me.Panel5.Controls.Add(Me.Button1)
		Me.Panel5.Location = New System.Drawing.Point(5, 41)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Size = New System.Drawing.Size(708, 85)
		Me.Panel5.TabIndex = 24
		'
		'TextBox1
		'
		Me.TextBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBox1.Location = New System.Drawing.Point(145, 2)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(284, 23)
		Me.TextBox1.TabIndex = 23
		'
		'Label_2
		'
		Me.Label_2.AutoSize = True
		Me.Label_2.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label_2.ForeColor = System.Drawing.Color.Black
		Me.Label_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label_2.Location = New System.Drawing.Point(12, 6)
		Me.Label_2.Name = "Label_2"
		Me.Label_2.Size = New System.Drawing.Size(119, 14)
		Me.Label_2.TabIndex = 22
		Me.Label_2.Text = "自定义传感器名称"
		'
		'ComboBox1
		'
		Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox1.FormattingEnabled = True
		Me.ComboBox1.Location = New System.Drawing.Point(145, 30)
		Me.ComboBox1.MaxDropDownItems = 25
		Me.ComboBox1.Name = "ComboBox1"
		Me.ComboBox1.Size = New System.Drawing.Size(185, 22)
		Me.ComboBox1.TabIndex = 13
		'
		'ComboBox2
		'
		Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox2.FormattingEnabled = True
		Me.ComboBox2.Location = New System.Drawing.Point(145, 57)
		Me.ComboBox2.Name = "ComboBox2"
		Me.ComboBox2.Size = New System.Drawing.Size(185, 22)
		Me.ComboBox2.TabIndex = 14
		'
		'Label_3
		'
		Me.Label_3.AutoSize = True
		Me.Label_3.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label_3.ForeColor = System.Drawing.Color.Black
		Me.Label_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label_3.Location = New System.Drawing.Point(12, 34)
		Me.Label_3.Name = "Label_3"
		Me.Label_3.Size = New System.Drawing.Size(63, 14)
		Me.Label_3.TabIndex = 11
		Me.Label_3.Text = "曲线类型"
		'
		'Label_4
		'
		Me.Label_4.AutoSize = True
		Me.Label_4.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label_4.ForeColor = System.Drawing.Color.Black
		Me.Label_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label_4.Location = New System.Drawing.Point(12, 61)
		Me.Label_4.Name = "Label_4"
		Me.Label_4.Size = New System.Drawing.Size(63, 14)
		Me.Label_4.TabIndex = 12
		Me.Label_4.Text = "开路动作"
		'
		'Button1
		'
		Me.Button1.Image = My.Resources.Resources.曲线
		Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Button1.Location = New System.Drawing.Point(335, 29)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(38, 24)
		Me.Button1.TabIndex = 15
		Me.Button1.UseVisualStyleBackColor = True
		'
		'ComboBox0
		'
		Me.ComboBox0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox0.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox0.FormattingEnabled = True
		Me.ComboBox0.Location = New System.Drawing.Point(150, 15)
		Me.ComboBox0.Name = "ComboBox0"
		Me.ComboBox0.Size = New System.Drawing.Size(185, 22)
		Me.ComboBox0.TabIndex = 23
		'
		'Label_1
		'
		Me.Label_1.AutoSize = True
		Me.Label_1.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label_1.ForeColor = System.Drawing.Color.Black
		Me.Label_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label_1.Location = New System.Drawing.Point(17, 19)
		Me.Label_1.Name = "Label_1"
		Me.Label_1.Size = New System.Drawing.Size(77, 14)
		Me.Label_1.TabIndex = 22
		Me.Label_1.Text = "传感器选择"
		'
		'Panel0
		'
		Me.Panel0.Controls.Add(Me.GroupBox6)
		Me.Panel0.Controls.Add(Me.GroupBox5)
		Me.Panel0.Controls.Add(Me.GroupBox2)
		Me.Panel0.Controls.Add(Me.GroupBox3)
		Me.Panel0.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.Panel0.ForeColor = System.Drawing.Color.Black
		Me.Panel0.Location = New System.Drawing.Point(6, 151)
		Me.Panel0.Name = "Panel0"
		Me.Panel0.Size = New System.Drawing.Size(725, 566)
		Me.Panel0.TabIndex = 20
		'
		'GroupBox6
		'
		Me.GroupBox6.Controls.Add(Me.Panel4)
		Me.GroupBox6.Controls.Add(Me.CheckBox4)
		Me.GroupBox6.Location = New System.Drawing.Point(3, 427)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(719, 136)
		Me.GroupBox6.TabIndex = 25
		Me.GroupBox6.TabStop = False
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.Label3)
		Me.Panel4.Controls.Add(Me.EditConfig9)
		Me.Panel4.Controls.Add(Me.EditConfig8)
		Me.Panel4.Controls.Add(Me.EditConfig10)
		Me.Panel4.Controls.Add(Me.ComboBox6)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel4.Location = New System.Drawing.Point(3, 17)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(713, 116)
		Me.Panel4.TabIndex = 27
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label3.Location = New System.Drawing.Point(14, 7)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(35, 14)
		Me.Label3.TabIndex = 40
		Me.Label3.Text = "动作"
		'
		'EditConfig9
		'
		Me.EditConfig9.CName = "返回值"
		Me.EditConfig9.CNTScale = CType(1, Long)
		Me.EditConfig9.CNumIncrement = 1.0R
		Me.EditConfig9.CNumMax = 1000.0R
		Me.EditConfig9.CNumMin = 0.0R
		Me.EditConfig9.CNumPoint = 0.0R
		Me.EditConfig9.CNumRightMove = CType(10, Long)
		Me.EditConfig9.CRange = "(0-1000)kPa"
		Me.EditConfig9.CRangeRightMove = CType(0, Long)
		Me.EditConfig9.CTrackMax = 1000.0R
		Me.EditConfig9.CTrackMin = 0.0R
		Me.EditConfig9.CUnit = "kPa"
		Me.EditConfig9.CValue = CType(0, Long)
		Me.EditConfig9.CView = "CView"
		Me.EditConfig9.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig9.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig9.Location = New System.Drawing.Point(11, 55)
		Me.EditConfig9.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig9.Name = "EditConfig9"
		Me.EditConfig9.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig9.TabIndex = 26
		'
		'EditConfig8
		'
		Me.EditConfig8.CName = "设置值"
		Me.EditConfig8.CNTScale = CType(1, Long)
		Me.EditConfig8.CNumIncrement = 1.0R
		Me.EditConfig8.CNumMax = 1000.0R
		Me.EditConfig8.CNumMin = 0.0R
		Me.EditConfig8.CNumPoint = 0.0R
		Me.EditConfig8.CNumRightMove = CType(10, Long)
		Me.EditConfig8.CRange = "(0-1000)kPa"
		Me.EditConfig8.CRangeRightMove = CType(0, Long)
		Me.EditConfig8.CTrackMax = 1000.0R
		Me.EditConfig8.CTrackMin = 0.0R
		Me.EditConfig8.CUnit = "kPa"
		Me.EditConfig8.CValue = CType(0, Long)
		Me.EditConfig8.CView = "CView"
		Me.EditConfig8.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig8.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig8.Location = New System.Drawing.Point(11, 28)
		Me.EditConfig8.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig8.Name = "EditConfig8"
		Me.EditConfig8.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig8.TabIndex = 26
		'
		'EditConfig10
		'
		Me.EditConfig10.CName = "延时值"
		Me.EditConfig10.CNTScale = CType(1, Long)
		Me.EditConfig10.CNumIncrement = 1.0R
		Me.EditConfig10.CNumMax = 3600.0R
		Me.EditConfig10.CNumMin = 0.0R
		Me.EditConfig10.CNumPoint = 0.0R
		Me.EditConfig10.CNumRightMove = CType(10, Long)
		Me.EditConfig10.CRange = "(0-3600)s"
		Me.EditConfig10.CRangeRightMove = CType(0, Long)
		Me.EditConfig10.CTrackMax = 3600.0R
		Me.EditConfig10.CTrackMin = 0.0R
		Me.EditConfig10.CUnit = "s"
		Me.EditConfig10.CValue = CType(0, Long)
		Me.EditConfig10.CView = "CView"
		Me.EditConfig10.CViewStyle = UserControl.EditConfig_.CVType.CTime
		Me.EditConfig10.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig10.Location = New System.Drawing.Point(11, 82)
		Me.EditConfig10.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig10.Name = "EditConfig10"
		Me.EditConfig10.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig10.TabIndex = 20
		'
		'ComboBox6
		'
		Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox6.FormattingEnabled = True
		Me.ComboBox6.Location = New System.Drawing.Point(147, 3)
		Me.ComboBox6.Name = "ComboBox6"
		Me.ComboBox6.Size = New System.Drawing.Size(185, 22)
		Me.ComboBox6.TabIndex = 41
		'
		'CheckBox4
		'
		Me.CheckBox4.AutoSize = True
		Me.CheckBox4.Checked = True
		Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox4.Font = New System.Drawing.Font("宋体", 12.0!)
		Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
		Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.CheckBox4.Location = New System.Drawing.Point(10, 0)
		Me.CheckBox4.Name = "CheckBox4"
		Me.CheckBox4.Size = New System.Drawing.Size(99, 20)
		Me.CheckBox4.TabIndex = 18
		Me.CheckBox4.Text = "过低报警2"
		Me.CheckBox4.UseVisualStyleBackColor = True
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me.CheckBox3)
		Me.GroupBox5.Controls.Add(Me.Panel3)
		Me.GroupBox5.Location = New System.Drawing.Point(3, 286)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(719, 136)
		Me.GroupBox5.TabIndex = 25
		Me.GroupBox5.TabStop = False
		'
		'CheckBox3
		'
		Me.CheckBox3.AutoSize = True
		Me.CheckBox3.Checked = True
		Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox3.Font = New System.Drawing.Font("宋体", 12.0!)
		Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
		Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.CheckBox3.Location = New System.Drawing.Point(10, 0)
		Me.CheckBox3.Name = "CheckBox3"
		Me.CheckBox3.Size = New System.Drawing.Size(99, 20)
		Me.CheckBox3.TabIndex = 18
		Me.CheckBox3.Text = "过低报警1"
		Me.CheckBox3.UseVisualStyleBackColor = True
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.Label2)
		Me.Panel3.Controls.Add(Me.EditConfig6)
		Me.Panel3.Controls.Add(Me.EditConfig5)
		Me.Panel3.Controls.Add(Me.ComboBox5)
		Me.Panel3.Controls.Add(Me.EditConfig7)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel3.Location = New System.Drawing.Point(3, 17)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(713, 116)
		Me.Panel3.TabIndex = 27
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label2.Location = New System.Drawing.Point(14, 7)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(35, 14)
		Me.Label2.TabIndex = 40
		Me.Label2.Text = "动作"
		'
		'EditConfig6
		'
		Me.EditConfig6.CName = "返回值"
		Me.EditConfig6.CNTScale = CType(1, Long)
		Me.EditConfig6.CNumIncrement = 1.0R
		Me.EditConfig6.CNumMax = 1000.0R
		Me.EditConfig6.CNumMin = 0.0R
		Me.EditConfig6.CNumPoint = 0.0R
		Me.EditConfig6.CNumRightMove = CType(10, Long)
		Me.EditConfig6.CRange = "(0-1000)kPa"
		Me.EditConfig6.CRangeRightMove = CType(0, Long)
		Me.EditConfig6.CTrackMax = 1000.0R
		Me.EditConfig6.CTrackMin = 0.0R
		Me.EditConfig6.CUnit = "kPa"
		Me.EditConfig6.CValue = CType(0, Long)
		Me.EditConfig6.CView = "CView"
		Me.EditConfig6.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig6.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig6.Location = New System.Drawing.Point(10, 55)
		Me.EditConfig6.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig6.Name = "EditConfig6"
		Me.EditConfig6.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig6.TabIndex = 26
		'
		'EditConfig5
		'
		Me.EditConfig5.CName = "设置值"
		Me.EditConfig5.CNTScale = CType(1, Long)
		Me.EditConfig5.CNumIncrement = 1.0R
		Me.EditConfig5.CNumMax = 1000.0R
		Me.EditConfig5.CNumMin = 0.0R
		Me.EditConfig5.CNumPoint = 0.0R
		Me.EditConfig5.CNumRightMove = CType(10, Long)
		Me.EditConfig5.CRange = "(0-1000)kPa"
		Me.EditConfig5.CRangeRightMove = CType(0, Long)
		Me.EditConfig5.CTrackMax = 1000.0R
		Me.EditConfig5.CTrackMin = 0.0R
		Me.EditConfig5.CUnit = "kPa"
		Me.EditConfig5.CValue = CType(0, Long)
		Me.EditConfig5.CView = "CView"
		Me.EditConfig5.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig5.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig5.Location = New System.Drawing.Point(10, 28)
		Me.EditConfig5.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig5.Name = "EditConfig5"
		Me.EditConfig5.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig5.TabIndex = 26
		'
		'ComboBox5
		'
		Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox5.FormattingEnabled = True
		Me.ComboBox5.Location = New System.Drawing.Point(147, 3)
		Me.ComboBox5.Name = "ComboBox5"
		Me.ComboBox5.Size = New System.Drawing.Size(185, 22)
		Me.ComboBox5.TabIndex = 41
		'
		'EditConfig7
		'
		Me.EditConfig7.CName = "延时值"
		Me.EditConfig7.CNTScale = CType(1, Long)
		Me.EditConfig7.CNumIncrement = 1.0R
		Me.EditConfig7.CNumMax = 3600.0R
		Me.EditConfig7.CNumMin = 0.0R
		Me.EditConfig7.CNumPoint = 0.0R
		Me.EditConfig7.CNumRightMove = CType(10, Long)
		Me.EditConfig7.CRange = "(0-3600)s"
		Me.EditConfig7.CRangeRightMove = CType(0, Long)
		Me.EditConfig7.CTrackMax = 3600.0R
		Me.EditConfig7.CTrackMin = 0.0R
		Me.EditConfig7.CUnit = "s"
		Me.EditConfig7.CValue = CType(0, Long)
		Me.EditConfig7.CView = "CView"
		Me.EditConfig7.CViewStyle = UserControl.EditConfig_.CVType.CTime
		Me.EditConfig7.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig7.Location = New System.Drawing.Point(10, 82)
		Me.EditConfig7.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig7.Name = "EditConfig7"
		Me.EditConfig7.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig7.TabIndex = 20
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.Panel2)
		Me.GroupBox2.Controls.Add(Me.CheckBox2)
		Me.GroupBox2.Location = New System.Drawing.Point(3, 145)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(719, 136)
		Me.GroupBox2.TabIndex = 24
		Me.GroupBox2.TabStop = False
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.Label1)
		Me.Panel2.Controls.Add(Me.EditConfig4)
		Me.Panel2.Controls.Add(Me.ComboBox3)
		Me.Panel2.Controls.Add(Me.EditConfig_2)
		Me.Panel2.Controls.Add(Me.EditConfig3)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel2.Location = New System.Drawing.Point(3, 17)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(713, 116)
		Me.Panel2.TabIndex = 26
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label1.Location = New System.Drawing.Point(14, 7)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(35, 14)
		Me.Label1.TabIndex = 40
		Me.Label1.Text = "动作"
		'
		'EditConfig4
		'
		Me.EditConfig4.CName = "延时值"
		Me.EditConfig4.CNTScale = CType(1, Long)
		Me.EditConfig4.CNumIncrement = 1.0R
		Me.EditConfig4.CNumMax = 3600.0R
		Me.EditConfig4.CNumMin = 0.0R
		Me.EditConfig4.CNumPoint = 0.0R
		Me.EditConfig4.CNumRightMove = CType(10, Long)
		Me.EditConfig4.CRange = "(0-3600)s"
		Me.EditConfig4.CRangeRightMove = CType(0, Long)
		Me.EditConfig4.CTrackMax = 3600.0R
		Me.EditConfig4.CTrackMin = 0.0R
		Me.EditConfig4.CUnit = "s"
		Me.EditConfig4.CValue = CType(0, Long)
		Me.EditConfig4.CView = "CView"
		Me.EditConfig4.CViewStyle = UserControl.EditConfig_.CVType.CTime
		Me.EditConfig4.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig4.Location = New System.Drawing.Point(11, 82)
		Me.EditConfig4.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig4.Name = "EditConfig4"
		Me.EditConfig4.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig4.TabIndex = 20
		'
		'ComboBox3
		'
		Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox3.FormattingEnabled = True
		Me.ComboBox3.Location = New System.Drawing.Point(147, 3)
		Me.ComboBox3.Name = "ComboBox3"
		Me.ComboBox3.Size = New System.Drawing.Size(185, 22)
		Me.ComboBox3.TabIndex = 41
		'
		'EditConfig_2
		'
		Me.EditConfig_2.CName = "返回值"
		Me.EditConfig_2.CNTScale = CType(1, Long)
		Me.EditConfig_2.CNumIncrement = 1.0R
		Me.EditConfig_2.CNumMax = 1000.0R
		Me.EditConfig_2.CNumMin = 0.0R
		Me.EditConfig_2.CNumPoint = 0.0R
		Me.EditConfig_2.CNumRightMove = CType(10, Long)
		Me.EditConfig_2.CRange = "(0-1000)kPa"
		Me.EditConfig_2.CRangeRightMove = CType(0, Long)
		Me.EditConfig_2.CTrackMax = 1000.0R
		Me.EditConfig_2.CTrackMin = 0.0R
		Me.EditConfig_2.CUnit = "kPa"
		Me.EditConfig_2.CValue = CType(0, Long)
		Me.EditConfig_2.CView = "CView"
		Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig_2.Location = New System.Drawing.Point(11, 55)
		Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig_2.Name = "EditConfig_2"
		Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig_2.TabIndex = 25
		'
		'EditConfig3
		'
		Me.EditConfig3.CName = "设置值"
		Me.EditConfig3.CNTScale = CType(1, Long)
		Me.EditConfig3.CNumIncrement = 1.0R
		Me.EditConfig3.CNumMax = 1000.0R
		Me.EditConfig3.CNumMin = 0.0R
		Me.EditConfig3.CNumPoint = 0.0R
		Me.EditConfig3.CNumRightMove = CType(10, Long)
		Me.EditConfig3.CRange = "(0-1000)kPa"
		Me.EditConfig3.CRangeRightMove = CType(0, Long)
		Me.EditConfig3.CTrackMax = 1000.0R
		Me.EditConfig3.CTrackMin = 0.0R
		Me.EditConfig3.CUnit = "kPa"
		Me.EditConfig3.CValue = CType(0, Long)
		Me.EditConfig3.CView = "CView"
		Me.EditConfig3.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig3.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig3.Location = New System.Drawing.Point(11, 28)
		Me.EditConfig3.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig3.Name = "EditConfig3"
		Me.EditConfig3.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig3.TabIndex = 25
		'
		'CheckBox2
		'
		Me.CheckBox2.AutoSize = True
		Me.CheckBox2.Checked = True
		Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox2.Font = New System.Drawing.Font("宋体", 12.0!)
		Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
		Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.CheckBox2.Location = New System.Drawing.Point(10, 0)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.Size = New System.Drawing.Size(99, 20)
		Me.CheckBox2.TabIndex = 18
		Me.CheckBox2.Text = "过高报警2"
		Me.CheckBox2.UseVisualStyleBackColor = True
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.Panel1)
		Me.GroupBox3.Controls.Add(Me.CheckBox1)
		Me.GroupBox3.Location = New System.Drawing.Point(3, 4)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(719, 136)
		Me.GroupBox3.TabIndex = 24
		Me.GroupBox3.TabStop = False
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.Label4)
		Me.Panel1.Controls.Add(Me.ComboBox4)
		Me.Panel1.Controls.Add(Me.EditConfig2)
		Me.Panel1.Controls.Add(Me.EditConfig_1)
		Me.Panel1.Controls.Add(Me.EditConfig1)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(3, 17)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(713, 116)
		Me.Panel1.TabIndex = 26
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label4.Location = New System.Drawing.Point(14, 7)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(35, 14)
		Me.Label4.TabIndex = 40
		Me.Label4.Text = "动作"
		'
		'ComboBox4
		'
		Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox4.FormattingEnabled = True
		Me.ComboBox4.Location = New System.Drawing.Point(147, 3)
		Me.ComboBox4.Name = "ComboBox4"
		Me.ComboBox4.Size = New System.Drawing.Size(185, 22)
		Me.ComboBox4.TabIndex = 41
		'
		'EditConfig2
		'
		Me.EditConfig2.CName = "延时值"
		Me.EditConfig2.CNTScale = CType(1, Long)
		Me.EditConfig2.CNumIncrement = 1.0R
		Me.EditConfig2.CNumMax = 3600.0R
		Me.EditConfig2.CNumMin = 0.0R
		Me.EditConfig2.CNumPoint = 0.0R
		Me.EditConfig2.CNumRightMove = CType(10, Long)
		Me.EditConfig2.CRange = "(0-3600)s"
		Me.EditConfig2.CRangeRightMove = CType(0, Long)
		Me.EditConfig2.CTrackMax = 3600.0R
		Me.EditConfig2.CTrackMin = 0.0R
		Me.EditConfig2.CUnit = "s"
		Me.EditConfig2.CValue = CType(0, Long)
		Me.EditConfig2.CView = "CView"
		Me.EditConfig2.CViewStyle = UserControl.EditConfig_.CVType.CTime
		Me.EditConfig2.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig2.Location = New System.Drawing.Point(11, 82)
		Me.EditConfig2.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig2.Name = "EditConfig2"
		Me.EditConfig2.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig2.TabIndex = 20
		'
		'EditConfig_1
		'
		Me.EditConfig_1.CName = "返回值"
		Me.EditConfig_1.CNTScale = CType(1, Long)
		Me.EditConfig_1.CNumIncrement = 1.0R
		Me.EditConfig_1.CNumMax = 1000.0R
		Me.EditConfig_1.CNumMin = 0.0R
		Me.EditConfig_1.CNumPoint = 0.0R
		Me.EditConfig_1.CNumRightMove = CType(10, Long)
		Me.EditConfig_1.CRange = "(0-1000)kPa"
		Me.EditConfig_1.CRangeRightMove = CType(0, Long)
		Me.EditConfig_1.CTrackMax = 1000.0R
		Me.EditConfig_1.CTrackMin = 0.0R
		Me.EditConfig_1.CUnit = "kPa"
		Me.EditConfig_1.CValue = CType(0, Long)
		Me.EditConfig_1.CView = "CView"
		Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig_1.Location = New System.Drawing.Point(11, 55)
		Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig_1.Name = "EditConfig_1"
		Me.EditConfig_1.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig_1.TabIndex = 25
		'
		'EditConfig1
		'
		Me.EditConfig1.CName = "设置值"
		Me.EditConfig1.CNTScale = CType(1, Long)
		Me.EditConfig1.CNumIncrement = 1.0R
		Me.EditConfig1.CNumMax = 1000.0R
		Me.EditConfig1.CNumMin = 0.0R
		Me.EditConfig1.CNumPoint = 0.0R
		Me.EditConfig1.CNumRightMove = CType(10, Long)
		Me.EditConfig1.CRange = "(0-1000)kPa"
		Me.EditConfig1.CRangeRightMove = CType(0, Long)
		Me.EditConfig1.CTrackMax = 1000.0R
		Me.EditConfig1.CTrackMin = 0.0R
		Me.EditConfig1.CUnit = "kPa"
		Me.EditConfig1.CValue = CType(0, Long)
		Me.EditConfig1.CView = "CView"
		Me.EditConfig1.CViewStyle = UserControl.EditConfig_.CVType.CView
		Me.EditConfig1.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig1.Location = New System.Drawing.Point(11, 28)
		Me.EditConfig1.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig1.Name = "EditConfig1"
		Me.EditConfig1.Size = New System.Drawing.Size(675, 29)
		Me.EditConfig1.TabIndex = 25
		'
		'CheckBox1
		'
		Me.CheckBox1.AutoSize = True
		Me.CheckBox1.Checked = True
		Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!)
		Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
		Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.CheckBox1.Location = New System.Drawing.Point(10, 0)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.Size = New System.Drawing.Size(99, 20)
		Me.CheckBox1.TabIndex = 18
		Me.CheckBox1.Text = "过高报警1"
		Me.CheckBox1.UseVisualStyleBackColor = True
		'
		'Frm_EXPSensor
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.ClientSize = New System.Drawing.Size(760, 740)
		Me.Controls.Add(Me.Panel_0)
		Me.Name = "Frm_EXPSensor"
		Me.Text = "可编程传感器1"
		Me.Panel_0.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		Me.Panel5.ResumeLayout(False)
		Me.Panel5.PerformLayout()
		Me.Panel0.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox6.PerformLayout()
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox5.PerformLayout()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_0 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_1 As System.Windows.Forms.Label
    Friend WithEvents Panel0 As System.Windows.Forms.Panel
    Friend WithEvents Label_3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label_4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig4 As UserControl.EditConfig_
    Friend WithEvents EditConfig3 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig2 As UserControl.EditConfig_
    Friend WithEvents EditConfig1 As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig9 As UserControl.EditConfig_
    Friend WithEvents EditConfig8 As UserControl.EditConfig_
    Friend WithEvents EditConfig10 As UserControl.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig6 As UserControl.EditConfig_
    Friend WithEvents EditConfig5 As UserControl.EditConfig_
    Friend WithEvents EditConfig7 As UserControl.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
End Class
