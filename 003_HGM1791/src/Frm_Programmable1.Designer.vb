<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Programmable1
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
        Me.ComboBox0 = New System.Windows.Forms.ComboBox()
        Me.Label_1 = New System.Windows.Forms.Label()
        Me.Panel0 = New System.Windows.Forms.Panel()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label_5 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_3 = New System.Windows.Forms.Label()
        Me.Label_2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label_4 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.EditConfig9 = New UserControl.EditConfig_()
        Me.EditConfig8 = New UserControl.EditConfig_()
        Me.EditConfig10 = New UserControl.EditConfig_()
        Me.EditConfig6 = New UserControl.EditConfig_()
        Me.EditConfig5 = New UserControl.EditConfig_()
        Me.EditConfig7 = New UserControl.EditConfig_()
        Me.EditConfig4 = New UserControl.EditConfig_()
        Me.EditConfig3 = New UserControl.EditConfig_()
        Me.EditConfig2 = New UserControl.EditConfig_()
        Me.EditConfig1 = New UserControl.EditConfig_()
        Me.Panel_0.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.Panel_0.Location = New System.Drawing.Point(4, 4)
        Me.Panel_0.Name = "Panel_0"
        Me.Panel_0.Size = New System.Drawing.Size(751, 588)
        Me.Panel_0.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox0)
        Me.GroupBox1.Controls.Add(Me.Label_1)
        Me.GroupBox1.Controls.Add(Me.Panel0)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(737, 566)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "可编程1传感器"
        '
        'ComboBox0
        '
        Me.ComboBox0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox0.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox0.FormattingEnabled = True
        Me.ComboBox0.Location = New System.Drawing.Point(154, 23)
        Me.ComboBox0.Name = "ComboBox0"
        Me.ComboBox0.Size = New System.Drawing.Size(220, 22)
        Me.ComboBox0.TabIndex = 23
        '
        'Label_1
        '
        Me.Label_1.AutoSize = True
        Me.Label_1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label_1.ForeColor = System.Drawing.Color.Black
        Me.Label_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_1.Location = New System.Drawing.Point(22, 27)
        Me.Label_1.Name = "Label_1"
        Me.Label_1.Size = New System.Drawing.Size(77, 14)
        Me.Label_1.TabIndex = 22
        Me.Label_1.Text = "传感器选择"
        '
        'Panel0
        '
        Me.Panel0.Controls.Add(Me.ComboBox4)
        Me.Panel0.Controls.Add(Me.GroupBox6)
        Me.Panel0.Controls.Add(Me.Label_5)
        Me.Panel0.Controls.Add(Me.GroupBox5)
        Me.Panel0.Controls.Add(Me.GroupBox2)
        Me.Panel0.Controls.Add(Me.GroupBox3)
        Me.Panel0.Controls.Add(Me.Label_3)
        Me.Panel0.Controls.Add(Me.Label_2)
        Me.Panel0.Controls.Add(Me.Button1)
        Me.Panel0.Controls.Add(Me.Label_4)
        Me.Panel0.Controls.Add(Me.ComboBox1)
        Me.Panel0.Controls.Add(Me.ComboBox2)
        Me.Panel0.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel0.ForeColor = System.Drawing.Color.Black
        Me.Panel0.Location = New System.Drawing.Point(6, 51)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(725, 510)
        Me.Panel0.TabIndex = 20
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(148, 2)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(284, 22)
        Me.ComboBox4.TabIndex = 26
        Me.ComboBox4.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox4)
        Me.GroupBox6.Controls.Add(Me.Panel4)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 393)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(719, 113)
        Me.GroupBox6.TabIndex = 25
        Me.GroupBox6.TabStop = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox4.TabIndex = 18
        Me.CheckBox4.Text = "过低警告"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig9)
        Me.Panel4.Controls.Add(Me.EditConfig8)
        Me.Panel4.Controls.Add(Me.EditConfig10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(713, 93)
        Me.Panel4.TabIndex = 27
        '
        'Label_5
        '
        Me.Label_5.AutoSize = True
        Me.Label_5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label_5.ForeColor = System.Drawing.Color.Black
        Me.Label_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_5.Location = New System.Drawing.Point(397, 60)
        Me.Label_5.Name = "Label_5"
        Me.Label_5.Size = New System.Drawing.Size(77, 14)
        Me.Label_5.TabIndex = 22
        Me.Label_5.Text = "传感器类型"
        Me.Label_5.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 271)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(719, 114)
        Me.GroupBox5.TabIndex = 25
        Me.GroupBox5.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox3.TabIndex = 18
        Me.CheckBox3.Text = "过高警告"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig6)
        Me.Panel3.Controls.Add(Me.EditConfig5)
        Me.Panel3.Controls.Add(Me.EditConfig7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(713, 94)
        Me.Panel3.TabIndex = 27
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 178)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(719, 85)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox2.TabIndex = 18
        Me.CheckBox2.Text = "过低停机"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig4)
        Me.Panel2.Controls.Add(Me.EditConfig3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(713, 65)
        Me.Panel2.TabIndex = 26
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 86)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(719, 84)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox1.TabIndex = 18
        Me.CheckBox1.Text = "过高停机"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EditConfig2)
        Me.Panel1.Controls.Add(Me.EditConfig1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(713, 64)
        Me.Panel1.TabIndex = 26
        '
        'Label_3
        '
        Me.Label_3.AutoSize = True
        Me.Label_3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label_3.ForeColor = System.Drawing.Color.Black
        Me.Label_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_3.Location = New System.Drawing.Point(16, 33)
        Me.Label_3.Name = "Label_3"
        Me.Label_3.Size = New System.Drawing.Size(63, 14)
        Me.Label_3.TabIndex = 11
        Me.Label_3.Text = "曲线类型"
        '
        'Label_2
        '
        Me.Label_2.AutoSize = True
        Me.Label_2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label_2.ForeColor = System.Drawing.Color.Black
        Me.Label_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_2.Location = New System.Drawing.Point(15, 5)
        Me.Label_2.Name = "Label_2"
        Me.Label_2.Size = New System.Drawing.Size(119, 14)
        Me.Label_2.TabIndex = 22
        Me.Label_2.Text = "自定义传感器名称"
        Me.Label_2.Visible = False
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.曲线
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(510, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 24)
        Me.Button1.TabIndex = 15
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label_4
        '
        Me.Label_4.AutoSize = True
        Me.Label_4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label_4.ForeColor = System.Drawing.Color.Black
        Me.Label_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_4.Location = New System.Drawing.Point(15, 60)
        Me.Label_4.Name = "Label_4"
        Me.Label_4.Size = New System.Drawing.Size(63, 14)
        Me.Label_4.TabIndex = 12
        Me.Label_4.Text = "开路动作"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(148, 29)
        Me.ComboBox1.MaxDropDownItems = 25
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(356, 22)
        Me.ComboBox1.TabIndex = 13
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(148, 56)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(220, 22)
        Me.ComboBox2.TabIndex = 14
        '
        'EditConfig9
        '
        Me.EditConfig9.CName = "返回值"
        Me.EditConfig9.CNTScale = CType(1, Long)
        Me.EditConfig9.CNumIncrement = 1.0R
        Me.EditConfig9.CNumMax = 1000.0R
        Me.EditConfig9.CNumMin = 0.0R
        Me.EditConfig9.CNumPoint = 0R
        Me.EditConfig9.CNumRightMove = CType(10, Long)
        Me.EditConfig9.CRange = "(0-1000)kPa"
        Me.EditConfig9.CRangeRightMove = CType(0, Long)
        Me.EditConfig9.CTrackMax = 1000.0R
        Me.EditConfig9.CTrackMin = 0.0R
        Me.EditConfig9.CUnit = "kPa"
        Me.EditConfig9.CValue = CType(0, Long)
        Me.EditConfig9.CView = "CView"
        Me.EditConfig9.CViewStyle = UserControl.EditConfig_.CVType.CViewNormal
        Me.EditConfig9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig9.Location = New System.Drawing.Point(2, 32)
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
        Me.EditConfig8.CNumPoint = 0R
        Me.EditConfig8.CNumRightMove = CType(10, Long)
        Me.EditConfig8.CRange = "(0-1000)kPa"
        Me.EditConfig8.CRangeRightMove = CType(0, Long)
        Me.EditConfig8.CTrackMax = 1000.0R
        Me.EditConfig8.CTrackMin = 0.0R
        Me.EditConfig8.CUnit = "kPa"
        Me.EditConfig8.CValue = CType(0, Long)
        Me.EditConfig8.CView = "CView"
        Me.EditConfig8.CViewStyle = UserControl.EditConfig_.CVType.CViewNormal
        Me.EditConfig8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig8.Location = New System.Drawing.Point(2, 3)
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
        Me.EditConfig10.CNumPoint = 0R
        Me.EditConfig10.CNumRightMove = CType(10, Long)
        Me.EditConfig10.CRange = "(0-3600)s"
        Me.EditConfig10.CRangeRightMove = CType(0, Long)
        Me.EditConfig10.CTrackMax = 3600.0R
        Me.EditConfig10.CTrackMin = 0.0R
        Me.EditConfig10.CUnit = "s"
        Me.EditConfig10.CValue = CType(0, Long)
        Me.EditConfig10.CView = "CView"
        Me.EditConfig10.CViewStyle = UserControl.EditConfig_.CVType.CViewTime
        Me.EditConfig10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig10.Location = New System.Drawing.Point(2, 61)
        Me.EditConfig10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig10.Name = "EditConfig10"
        Me.EditConfig10.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig10.TabIndex = 20
        '
        'EditConfig6
        '
        Me.EditConfig6.CName = "返回值"
        Me.EditConfig6.CNTScale = CType(1, Long)
        Me.EditConfig6.CNumIncrement = 1.0R
        Me.EditConfig6.CNumMax = 1000.0R
        Me.EditConfig6.CNumMin = 0.0R
        Me.EditConfig6.CNumPoint = 0R
        Me.EditConfig6.CNumRightMove = CType(10, Long)
        Me.EditConfig6.CRange = "(0-1000)kPa"
        Me.EditConfig6.CRangeRightMove = CType(0, Long)
        Me.EditConfig6.CTrackMax = 1000.0R
        Me.EditConfig6.CTrackMin = 0.0R
        Me.EditConfig6.CUnit = "kPa"
        Me.EditConfig6.CValue = CType(0, Long)
        Me.EditConfig6.CView = "CView"
        Me.EditConfig6.CViewStyle = UserControl.EditConfig_.CVType.CViewNormal
        Me.EditConfig6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig6.Location = New System.Drawing.Point(1, 32)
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
        Me.EditConfig5.CNumPoint = 0R
        Me.EditConfig5.CNumRightMove = CType(10, Long)
        Me.EditConfig5.CRange = "(0-1000)kPa"
        Me.EditConfig5.CRangeRightMove = CType(0, Long)
        Me.EditConfig5.CTrackMax = 1000.0R
        Me.EditConfig5.CTrackMin = 0.0R
        Me.EditConfig5.CUnit = "kPa"
        Me.EditConfig5.CValue = CType(0, Long)
        Me.EditConfig5.CView = "CView"
        Me.EditConfig5.CViewStyle = UserControl.EditConfig_.CVType.CViewNormal
        Me.EditConfig5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig5.Location = New System.Drawing.Point(1, 3)
        Me.EditConfig5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig5.Name = "EditConfig5"
        Me.EditConfig5.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig5.TabIndex = 26
        '
        'EditConfig7
        '
        Me.EditConfig7.CName = "延时值"
        Me.EditConfig7.CNTScale = CType(1, Long)
        Me.EditConfig7.CNumIncrement = 1.0R
        Me.EditConfig7.CNumMax = 3600.0R
        Me.EditConfig7.CNumMin = 0.0R
        Me.EditConfig7.CNumPoint = 0R
        Me.EditConfig7.CNumRightMove = CType(10, Long)
        Me.EditConfig7.CRange = "(0-3600)s"
        Me.EditConfig7.CRangeRightMove = CType(0, Long)
        Me.EditConfig7.CTrackMax = 3600.0R
        Me.EditConfig7.CTrackMin = 0.0R
        Me.EditConfig7.CUnit = "s"
        Me.EditConfig7.CValue = CType(0, Long)
        Me.EditConfig7.CView = "CView"
        Me.EditConfig7.CViewStyle = UserControl.EditConfig_.CVType.CViewTime
        Me.EditConfig7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig7.Location = New System.Drawing.Point(1, 61)
        Me.EditConfig7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig7.Name = "EditConfig7"
        Me.EditConfig7.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig7.TabIndex = 20
        '
        'EditConfig4
        '
        Me.EditConfig4.CName = "延时值"
        Me.EditConfig4.CNTScale = CType(1, Long)
        Me.EditConfig4.CNumIncrement = 1.0R
        Me.EditConfig4.CNumMax = 3600.0R
        Me.EditConfig4.CNumMin = 0.0R
        Me.EditConfig4.CNumPoint = 0R
        Me.EditConfig4.CNumRightMove = CType(10, Long)
        Me.EditConfig4.CRange = "(0-3600)s"
        Me.EditConfig4.CRangeRightMove = CType(0, Long)
        Me.EditConfig4.CTrackMax = 3600.0R
        Me.EditConfig4.CTrackMin = 0.0R
        Me.EditConfig4.CUnit = "s"
        Me.EditConfig4.CValue = CType(0, Long)
        Me.EditConfig4.CView = "CView"
        Me.EditConfig4.CViewStyle = UserControl.EditConfig_.CVType.CViewTime
        Me.EditConfig4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig4.Location = New System.Drawing.Point(2, 32)
        Me.EditConfig4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig4.Name = "EditConfig4"
        Me.EditConfig4.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig4.TabIndex = 20
        '
        'EditConfig3
        '
        Me.EditConfig3.CName = "设置值"
        Me.EditConfig3.CNTScale = CType(1, Long)
        Me.EditConfig3.CNumIncrement = 1.0R
        Me.EditConfig3.CNumMax = 1000.0R
        Me.EditConfig3.CNumMin = 0.0R
        Me.EditConfig3.CNumPoint = 0R
        Me.EditConfig3.CNumRightMove = CType(10, Long)
        Me.EditConfig3.CRange = "(0-1000)kPa"
        Me.EditConfig3.CRangeRightMove = CType(0, Long)
        Me.EditConfig3.CTrackMax = 1000.0R
        Me.EditConfig3.CTrackMin = 0.0R
        Me.EditConfig3.CUnit = "kPa"
        Me.EditConfig3.CValue = CType(0, Long)
        Me.EditConfig3.CView = "CView"
        Me.EditConfig3.CViewStyle = UserControl.EditConfig_.CVType.CViewNormal
        Me.EditConfig3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig3.Location = New System.Drawing.Point(2, 3)
        Me.EditConfig3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig3.Name = "EditConfig3"
        Me.EditConfig3.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig3.TabIndex = 25
        '
        'EditConfig2
        '
        Me.EditConfig2.CName = "延时值"
        Me.EditConfig2.CNTScale = CType(1, Long)
        Me.EditConfig2.CNumIncrement = 1.0R
        Me.EditConfig2.CNumMax = 3600.0R
        Me.EditConfig2.CNumMin = 0.0R
        Me.EditConfig2.CNumPoint = 0R
        Me.EditConfig2.CNumRightMove = CType(10, Long)
        Me.EditConfig2.CRange = "(0-3600)s"
        Me.EditConfig2.CRangeRightMove = CType(0, Long)
        Me.EditConfig2.CTrackMax = 3600.0R
        Me.EditConfig2.CTrackMin = 0.0R
        Me.EditConfig2.CUnit = "s"
        Me.EditConfig2.CValue = CType(0, Long)
        Me.EditConfig2.CView = "CView"
        Me.EditConfig2.CViewStyle = UserControl.EditConfig_.CVType.CViewTime
        Me.EditConfig2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig2.Location = New System.Drawing.Point(2, 32)
        Me.EditConfig2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig2.Name = "EditConfig2"
        Me.EditConfig2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig2.TabIndex = 20
        '
        'EditConfig1
        '
        Me.EditConfig1.CName = "设置值"
        Me.EditConfig1.CNTScale = CType(1, Long)
        Me.EditConfig1.CNumIncrement = 1.0R
        Me.EditConfig1.CNumMax = 1000.0R
        Me.EditConfig1.CNumMin = 0.0R
        Me.EditConfig1.CNumPoint = 0R
        Me.EditConfig1.CNumRightMove = CType(10, Long)
        Me.EditConfig1.CRange = "(0-1000)kPa"
        Me.EditConfig1.CRangeRightMove = CType(0, Long)
        Me.EditConfig1.CTrackMax = 1000.0R
        Me.EditConfig1.CTrackMin = 0.0R
        Me.EditConfig1.CUnit = "kPa"
        Me.EditConfig1.CValue = CType(0, Long)
        Me.EditConfig1.CView = "CView"
        Me.EditConfig1.CViewStyle = UserControl.EditConfig_.CVType.CViewNormal
        Me.EditConfig1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig1.Location = New System.Drawing.Point(2, 3)
        Me.EditConfig1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig1.Name = "EditConfig1"
        Me.EditConfig1.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig1.TabIndex = 25
        '
        'Frm_Programmable1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 604)
        Me.Controls.Add(Me.Panel_0)
        Me.Name = "Frm_Programmable1"
        Me.Text = "可编程传感器1"
        Me.Panel_0.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel0.ResumeLayout(False)
        Me.Panel0.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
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
    Friend WithEvents Label_5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
End Class
