<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Engine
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(9, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(772, 923)
        Me.Panel2.TabIndex = 28
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.ComboBox5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.ComboBox4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.ComboBox3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.ComboBox2)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(7, 761)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(762, 147)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ECU类型发动机"
        Me.GroupBox4.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(9, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 14)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "压力采样选择"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(169, 111)
        Me.ComboBox5.MaxDropDownItems = 25
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(219, 22)
        Me.ComboBox5.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(9, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 14)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "温度采样选择"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(169, 83)
        Me.ComboBox4.MaxDropDownItems = 25
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(219, 22)
        Me.ComboBox4.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(9, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 14)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "转速采样选择"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(169, 55)
        Me.ComboBox3.MaxDropDownItems = 25
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(219, 22)
        Me.ComboBox3.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 14)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "充电机电压采样选择"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(169, 27)
        Me.ComboBox2.MaxDropDownItems = 25
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(219, 22)
        Me.ComboBox2.TabIndex = 22
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(7, 552)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(762, 198)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "起动"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.EditConfig_11)
        Me.GroupBox3.Controls.Add(Me.EditConfig_10)
        Me.GroupBox3.Controls.Add(Me.EditConfig_8)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(737, 123)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "起动成功条件内容"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(25, 59)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "起动成功时油压延时"
        Me.EditConfig_11.CNTScale = CType(10, Long)
        Me.EditConfig_11.CNumIncrement = 0.1
        Me.EditConfig_11.CNumMax = 20
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 1
        Me.EditConfig_11.CNumRightMove = CType(10, Long)
        Me.EditConfig_11.CRange = "(0-20.0)s"
        Me.EditConfig_11.CRangeRightMove = CType(0, Long)
        Me.EditConfig_11.CTrackMax = 200
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "s"
        Me.EditConfig_11.CValue = CType(200, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(9, 81)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(671, 29)
        Me.EditConfig_11.TabIndex = 20
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "油压"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 400
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = CType(-30, Long)
        Me.EditConfig_10.CRange = "(0-400)kPa"
        Me.EditConfig_10.CRangeRightMove = CType(0, Long)
        Me.EditConfig_10.CTrackMax = 400
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "kPa"
        Me.EditConfig_10.CValue = CType(30, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(49, 52)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(634, 29)
        Me.EditConfig_10.TabIndex = 20
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "转速"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 3000
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = CType(-30, Long)
        Me.EditConfig_8.CRange = "(0-3000)r/min"
        Me.EditConfig_8.CRangeRightMove = CType(0, Long)
        Me.EditConfig_8.CTrackMax = 3000
        Me.EditConfig_8.CTrackMin = 0
        Me.EditConfig_8.CUnit = "r/min"
        Me.EditConfig_8.CValue = CType(30, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(49, 23)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(642, 29)
        Me.EditConfig_8.TabIndex = 20
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(25, 30)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(292, 29)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 14)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "(1-10)次"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(18, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 14)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "起动次数"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(119, 25)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(159, 23)
        Me.NumericUpDown1.TabIndex = 16
        Me.NumericUpDown1.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.EditConfig_17)
        Me.GroupBox1.Controls.Add(Me.EditConfig_16)
        Me.GroupBox1.Controls.Add(Me.EditConfig_15)
        Me.GroupBox1.Controls.Add(Me.EditConfig_9)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.EditConfig_13)
        Me.GroupBox1.Controls.Add(Me.EditConfig_2)
        Me.GroupBox1.Controls.Add(Me.EditConfig_1)
        Me.GroupBox1.Controls.Add(Me.EditConfig_14)
        Me.GroupBox1.Controls.Add(Me.EditConfig_6)
        Me.GroupBox1.Controls.Add(Me.EditConfig_7)
        Me.GroupBox1.Controls.Add(Me.EditConfig_5)
        Me.GroupBox1.Controls.Add(Me.EditConfig_4)
        Me.GroupBox1.Controls.Add(Me.EditConfig_12)
        Me.GroupBox1.Controls.Add(Me.EditConfig_3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(762, 532)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发动机选项"
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "低限输出转速"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 6000
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CNumRightMove = CType(33, Long)
        Me.EditConfig_17.CRange = "(0-6000)r/min"
        Me.EditConfig_17.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_17.CTrackMax = 6000
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = "r/min"
        Me.EditConfig_17.CValue = CType(30, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(9, 429)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_17.TabIndex = 31
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "高限输出转速"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 6000
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CNumRightMove = CType(33, Long)
        Me.EditConfig_16.CRange = "(0-6000)r/min"
        Me.EditConfig_16.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_16.CTrackMax = 6000
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "r/min"
        Me.EditConfig_16.CValue = CType(30, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(9, 400)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_16.TabIndex = 30
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "ECU调速斜率"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 1000
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CNumRightMove = CType(33, Long)
        Me.EditConfig_15.CRange = "(0-1000)r/s"
        Me.EditConfig_15.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_15.CTrackMax = 1000
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "r/s"
        Me.EditConfig_15.CValue = CType(30, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(9, 371)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_15.TabIndex = 29
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "ECU调速地址"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 255
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = CType(33, Long)
        Me.EditConfig_9.CRange = "(0-255)"
        Me.EditConfig_9.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_9.CTrackMax = 255
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.CUnit = ""
        Me.EditConfig_9.CValue = CType(30, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(9, 342)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_9.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(9, 497)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 14)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "背光亮度"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(169, 493)
        Me.ComboBox6.MaxDropDownItems = 25
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(219, 22)
        Me.ComboBox6.TabIndex = 27
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(12, 461)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(151, 29)
        Me.CheckBox2.TabIndex = 25
        Me.CheckBox2.Text = "ECU报警停机使能"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "ECU调速步长"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 200
        Me.EditConfig_13.CNumMin = 1
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = CType(33, Long)
        Me.EditConfig_13.CRange = "(1-200)r/min"
        Me.EditConfig_13.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_13.CTrackMax = 200
        Me.EditConfig_13.CTrackMin = 1
        Me.EditConfig_13.CUnit = "r/min"
        Me.EditConfig_13.CValue = CType(30, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(9, 313)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_13.TabIndex = 24
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "超速停机阈值"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 6000
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(33, Long)
        Me.EditConfig_2.CRange = "(0-6000)r/min"
        Me.EditConfig_2.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_2.CTrackMax = 6000
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "r/min"
        Me.EditConfig_2.CValue = CType(30, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(9, 284)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_2.TabIndex = 23
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "欠速停机阈值"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 6000
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(33, Long)
        Me.EditConfig_1.CRange = "(0-6000)r/min"
        Me.EditConfig_1.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_1.CTrackMax = 6000
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "r/min"
        Me.EditConfig_1.CValue = CType(30, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(9, 255)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_1.TabIndex = 22
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "发动机额定转速"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 6000
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CNumRightMove = CType(33, Long)
        Me.EditConfig_14.CRange = "(0-6000)r/min"
        Me.EditConfig_14.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_14.CTrackMax = 6000
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "r/min"
        Me.EditConfig_14.CValue = CType(30, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(9, 226)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_14.TabIndex = 21
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "电池过压警告阈值"
        Me.EditConfig_6.CNTScale = CType(10, Long)
        Me.EditConfig_6.CNumIncrement = 0.1
        Me.EditConfig_6.CNumMax = 40
        Me.EditConfig_6.CNumMin = 12
        Me.EditConfig_6.CNumPoint = 1
        Me.EditConfig_6.CNumRightMove = CType(33, Long)
        Me.EditConfig_6.CRange = "(12.0-40.0)V"
        Me.EditConfig_6.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_6.CTrackMax = 400
        Me.EditConfig_6.CTrackMin = 120
        Me.EditConfig_6.CUnit = "V"
        Me.EditConfig_6.CValue = CType(200, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(9, 139)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_6.TabIndex = 20
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "电池欠压警告阈值"
        Me.EditConfig_7.CNTScale = CType(10, Long)
        Me.EditConfig_7.CNumIncrement = 0.1
        Me.EditConfig_7.CNumMax = 30
        Me.EditConfig_7.CNumMin = 4
        Me.EditConfig_7.CNumPoint = 1
        Me.EditConfig_7.CNumRightMove = CType(33, Long)
        Me.EditConfig_7.CRange = "(4.0-30.0)V"
        Me.EditConfig_7.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_7.CTrackMax = 300
        Me.EditConfig_7.CTrackMin = 40
        Me.EditConfig_7.CUnit = "V"
        Me.EditConfig_7.CValue = CType(40, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(9, 168)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_7.TabIndex = 20
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "充电失败电压差"
        Me.EditConfig_5.CNTScale = CType(10, Long)
        Me.EditConfig_5.CNumIncrement = 0.1
        Me.EditConfig_5.CNumMax = 30
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 1
        Me.EditConfig_5.CNumRightMove = CType(33, Long)
        Me.EditConfig_5.CRange = "(0-30.0)V"
        Me.EditConfig_5.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_5.CTrackMax = 300
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = "V"
        Me.EditConfig_5.CValue = CType(30, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(9, 110)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_5.TabIndex = 20
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "速度信号丢失延时"
        Me.EditConfig_4.CNTScale = CType(10, Long)
        Me.EditConfig_4.CNumIncrement = 0.1
        Me.EditConfig_4.CNumMax = 20
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 1
        Me.EditConfig_4.CNumRightMove = CType(33, Long)
        Me.EditConfig_4.CRange = "(0-20.0)s"
        Me.EditConfig_4.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_4.CTrackMax = 200
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(200, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(9, 81)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_4.TabIndex = 20
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "发动机怠速转速"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 6000
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CNumRightMove = CType(33, Long)
        Me.EditConfig_12.CRange = "(0-6000)r/min"
        Me.EditConfig_12.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_12.CTrackMax = 6000
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "r/min"
        Me.EditConfig_12.CValue = CType(30, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(9, 197)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_12.TabIndex = 20
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "发动机齿数"
        Me.EditConfig_3.CNTScale = CType(10, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 300
        Me.EditConfig_3.CNumMin = 10
        Me.EditConfig_3.CNumPoint = 1
        Me.EditConfig_3.CNumRightMove = CType(33, Long)
        Me.EditConfig_3.CRange = "(10.0-300.0)"
        Me.EditConfig_3.CRangeRightMove = CType(-5, Long)
        Me.EditConfig_3.CTrackMax = 3000
        Me.EditConfig_3.CTrackMin = 100
        Me.EditConfig_3.CUnit = ""
        Me.EditConfig_3.CValue = CType(100, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(9, 52)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(705, 29)
        Me.EditConfig_3.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(9, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "发动机类型"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(169, 25)
        Me.ComboBox1.MaxDropDownItems = 25
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(219, 22)
        Me.ComboBox1.TabIndex = 14
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(169, 461)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(151, 29)
        Me.CheckBox4.TabIndex = 32
        Me.CheckBox4.Text = "DPF界面显示使能"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Frm_Engine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 948)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Frm_Engine"
        Me.Text = " "
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
End Class
