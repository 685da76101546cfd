<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_2SyncControl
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
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.MyConAdjust23 = New UserControl.MyConAdjust
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.MyConAdjust16 = New UserControl.MyConAdjust
        Me.MyConAdjust17 = New UserControl.MyConAdjust
        Me.MyConAdjust18 = New UserControl.MyConAdjust
        Me.MyConAdjust19 = New UserControl.MyConAdjust
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.MyConAdjust20 = New UserControl.MyConAdjust
        Me.MyConAdjust21 = New UserControl.MyConAdjust
        Me.MyConAdjust22 = New UserControl.MyConAdjust
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.MyConAdjust11 = New UserControl.MyConAdjust
        Me.MyConAdjust10 = New UserControl.MyConAdjust
        Me.MyConAdjust12 = New UserControl.MyConAdjust
        Me.MyConAdjust13 = New UserControl.MyConAdjust
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.MyConAdjust14 = New UserControl.MyConAdjust
        Me.MyConAdjust9 = New UserControl.MyConAdjust
        Me.MyConAdjust8 = New UserControl.MyConAdjust
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MyConAdjust1 = New UserControl.MyConAdjust
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.MyConAdjust7 = New UserControl.MyConAdjust
        Me.MyConAdjust6 = New UserControl.MyConAdjust
        Me.MyConAdjust5 = New UserControl.MyConAdjust
        Me.MyConAdjust4 = New UserControl.MyConAdjust
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MyConAdjust15 = New UserControl.MyConAdjust
        Me.MyConAdjust3 = New UserControl.MyConAdjust
        Me.MyConAdjust2 = New UserControl.MyConAdjust
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(6, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(813, 970)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel8)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(4, 635)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(805, 330)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "相位同步"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.MyConAdjust23)
        Me.Panel8.Controls.Add(Me.GroupBox8)
        Me.Panel8.Controls.Add(Me.GroupBox9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel8.Location = New System.Drawing.Point(3, 22)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(799, 305)
        Me.Panel8.TabIndex = 0
        '
        'MyConAdjust23
        '
        Me.MyConAdjust23.CBtnText = "设置"
        Me.MyConAdjust23.CName = "稳定时间"
        Me.MyConAdjust23.CNTScale = CType(10, Long)
        Me.MyConAdjust23.CNumIncrement = 0.1
        Me.MyConAdjust23.CNumMax = 20
        Me.MyConAdjust23.CNumMin = 0
        Me.MyConAdjust23.CNumPoint = 1
        Me.MyConAdjust23.CNumRightMove = CType(0, Long)
        Me.MyConAdjust23.CRange = "(0.0-20.0)s"
        Me.MyConAdjust23.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust23.CShow = "0"
        Me.MyConAdjust23.CTrackMax = 200
        Me.MyConAdjust23.CTrackMin = 0
        Me.MyConAdjust23.CTrackValue = CType(0, Long)
        Me.MyConAdjust23.CUnit = "s"
        Me.MyConAdjust23.CView = "CView"
        Me.MyConAdjust23.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust23.Location = New System.Drawing.Point(9, 3)
        Me.MyConAdjust23.Name = "MyConAdjust23"
        Me.MyConAdjust23.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust23.TabIndex = 3
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel9)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(3, 153)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(794, 145)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "继电器控制"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.MyConAdjust16)
        Me.Panel9.Controls.Add(Me.MyConAdjust17)
        Me.Panel9.Controls.Add(Me.MyConAdjust18)
        Me.Panel9.Controls.Add(Me.MyConAdjust19)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel9.Location = New System.Drawing.Point(3, 20)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(788, 122)
        Me.Panel9.TabIndex = 0
        '
        'MyConAdjust16
        '
        Me.MyConAdjust16.CBtnText = "设置"
        Me.MyConAdjust16.CName = "稳定度"
        Me.MyConAdjust16.CNTScale = CType(100, Long)
        Me.MyConAdjust16.CNumIncrement = 0.01
        Me.MyConAdjust16.CNumMax = 1.6
        Me.MyConAdjust16.CNumMin = 0.05
        Me.MyConAdjust16.CNumPoint = 2
        Me.MyConAdjust16.CNumRightMove = CType(0, Long)
        Me.MyConAdjust16.CRange = "(0.05-1.60)s"
        Me.MyConAdjust16.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust16.CShow = "0"
        Me.MyConAdjust16.CTrackMax = 160
        Me.MyConAdjust16.CTrackMin = 5
        Me.MyConAdjust16.CTrackValue = CType(5, Long)
        Me.MyConAdjust16.CUnit = "s"
        Me.MyConAdjust16.CView = "CView"
        Me.MyConAdjust16.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust16.Location = New System.Drawing.Point(3, 31)
        Me.MyConAdjust16.Name = "MyConAdjust16"
        Me.MyConAdjust16.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust16.TabIndex = 3
        '
        'MyConAdjust17
        '
        Me.MyConAdjust17.CBtnText = "设置"
        Me.MyConAdjust17.CName = "响应"
        Me.MyConAdjust17.CNTScale = CType(100, Long)
        Me.MyConAdjust17.CNumIncrement = 0.01
        Me.MyConAdjust17.CNumMax = 4
        Me.MyConAdjust17.CNumMin = 0.01
        Me.MyConAdjust17.CNumPoint = 2
        Me.MyConAdjust17.CNumRightMove = CType(0, Long)
        Me.MyConAdjust17.CRange = "(0.01-4.00)Hz/s"
        Me.MyConAdjust17.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust17.CShow = "0"
        Me.MyConAdjust17.CTrackMax = 400
        Me.MyConAdjust17.CTrackMin = 1
        Me.MyConAdjust17.CTrackValue = CType(25, Long)
        Me.MyConAdjust17.CUnit = "Hz/s"
        Me.MyConAdjust17.CView = "CView"
        Me.MyConAdjust17.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust17.Location = New System.Drawing.Point(3, 3)
        Me.MyConAdjust17.Name = "MyConAdjust17"
        Me.MyConAdjust17.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust17.TabIndex = 2
        '
        'MyConAdjust18
        '
        Me.MyConAdjust18.CBtnText = "设置"
        Me.MyConAdjust18.CName = "增益"
        Me.MyConAdjust18.CNTScale = CType(1, Long)
        Me.MyConAdjust18.CNumIncrement = 1
        Me.MyConAdjust18.CNumMax = 50000
        Me.MyConAdjust18.CNumMin = 0
        Me.MyConAdjust18.CNumPoint = 0
        Me.MyConAdjust18.CNumRightMove = CType(0, Long)
        Me.MyConAdjust18.CRange = "(0-50000)%"
        Me.MyConAdjust18.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust18.CShow = "0"
        Me.MyConAdjust18.CTrackMax = 50000
        Me.MyConAdjust18.CTrackMin = 0
        Me.MyConAdjust18.CTrackValue = CType(0, Long)
        Me.MyConAdjust18.CUnit = "%"
        Me.MyConAdjust18.CView = "CView"
        Me.MyConAdjust18.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust18.Location = New System.Drawing.Point(3, 59)
        Me.MyConAdjust18.Name = "MyConAdjust18"
        Me.MyConAdjust18.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust18.TabIndex = 1
        '
        'MyConAdjust19
        '
        Me.MyConAdjust19.CBtnText = "设置"
        Me.MyConAdjust19.CName = "不工作区"
        Me.MyConAdjust19.CNTScale = CType(10, Long)
        Me.MyConAdjust19.CNumIncrement = 0.1
        Me.MyConAdjust19.CNumMax = 10
        Me.MyConAdjust19.CNumMin = 0
        Me.MyConAdjust19.CNumPoint = 1
        Me.MyConAdjust19.CNumRightMove = CType(0, Long)
        Me.MyConAdjust19.CRange = "(0-10.0)%"
        Me.MyConAdjust19.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust19.CShow = "0"
        Me.MyConAdjust19.CTrackMax = 100
        Me.MyConAdjust19.CTrackMin = 0
        Me.MyConAdjust19.CTrackValue = CType(0, Long)
        Me.MyConAdjust19.CUnit = "%"
        Me.MyConAdjust19.CView = "CView"
        Me.MyConAdjust19.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust19.Location = New System.Drawing.Point(3, 87)
        Me.MyConAdjust19.Name = "MyConAdjust19"
        Me.MyConAdjust19.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust19.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(3, 34)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(794, 115)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "电压控制"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.MyConAdjust20)
        Me.Panel10.Controls.Add(Me.MyConAdjust21)
        Me.Panel10.Controls.Add(Me.MyConAdjust22)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel10.Location = New System.Drawing.Point(3, 20)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(788, 92)
        Me.Panel10.TabIndex = 0
        '
        'MyConAdjust20
        '
        Me.MyConAdjust20.CBtnText = "设置"
        Me.MyConAdjust20.CName = "变化率"
        Me.MyConAdjust20.CNTScale = CType(1, Long)
        Me.MyConAdjust20.CNumIncrement = 1
        Me.MyConAdjust20.CNumMax = 2000
        Me.MyConAdjust20.CNumMin = 0
        Me.MyConAdjust20.CNumPoint = 0
        Me.MyConAdjust20.CNumRightMove = CType(0, Long)
        Me.MyConAdjust20.CRange = "(0-2000)%"
        Me.MyConAdjust20.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust20.CShow = "0"
        Me.MyConAdjust20.CTrackMax = 2000
        Me.MyConAdjust20.CTrackMin = 0
        Me.MyConAdjust20.CTrackValue = CType(0, Long)
        Me.MyConAdjust20.CUnit = "%"
        Me.MyConAdjust20.CView = "CView"
        Me.MyConAdjust20.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust20.Location = New System.Drawing.Point(3, 59)
        Me.MyConAdjust20.Name = "MyConAdjust20"
        Me.MyConAdjust20.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust20.TabIndex = 3
        '
        'MyConAdjust21
        '
        Me.MyConAdjust21.CBtnText = "设置"
        Me.MyConAdjust21.CName = "稳定度"
        Me.MyConAdjust21.CNTScale = CType(1, Long)
        Me.MyConAdjust21.CNumIncrement = 1
        Me.MyConAdjust21.CNumMax = 2000
        Me.MyConAdjust21.CNumMin = 0
        Me.MyConAdjust21.CNumPoint = 0
        Me.MyConAdjust21.CNumRightMove = CType(0, Long)
        Me.MyConAdjust21.CRange = "(0-2000)%"
        Me.MyConAdjust21.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust21.CShow = "0"
        Me.MyConAdjust21.CTrackMax = 2000
        Me.MyConAdjust21.CTrackMin = 0
        Me.MyConAdjust21.CTrackValue = CType(0, Long)
        Me.MyConAdjust21.CUnit = "%"
        Me.MyConAdjust21.CView = "CView"
        Me.MyConAdjust21.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust21.Location = New System.Drawing.Point(3, 31)
        Me.MyConAdjust21.Name = "MyConAdjust21"
        Me.MyConAdjust21.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust21.TabIndex = 3
        '
        'MyConAdjust22
        '
        Me.MyConAdjust22.CBtnText = "设置"
        Me.MyConAdjust22.CName = "增益"
        Me.MyConAdjust22.CNTScale = CType(1, Long)
        Me.MyConAdjust22.CNumIncrement = 1
        Me.MyConAdjust22.CNumMax = 50000
        Me.MyConAdjust22.CNumMin = 0
        Me.MyConAdjust22.CNumPoint = 0
        Me.MyConAdjust22.CNumRightMove = CType(0, Long)
        Me.MyConAdjust22.CRange = "(0-50000)%"
        Me.MyConAdjust22.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust22.CShow = "0"
        Me.MyConAdjust22.CTrackMax = 50000
        Me.MyConAdjust22.CTrackMin = 0
        Me.MyConAdjust22.CTrackValue = CType(0, Long)
        Me.MyConAdjust22.CUnit = "%"
        Me.MyConAdjust22.CView = "CView"
        Me.MyConAdjust22.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust22.Location = New System.Drawing.Point(3, 3)
        Me.MyConAdjust22.Name = "MyConAdjust22"
        Me.MyConAdjust22.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust22.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(4, 333)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(805, 297)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "电压同步"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox5)
        Me.Panel5.Controls.Add(Me.GroupBox6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel5.Location = New System.Drawing.Point(3, 22)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(799, 272)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(3, 122)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(794, 145)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "继电器控制"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MyConAdjust11)
        Me.Panel6.Controls.Add(Me.MyConAdjust10)
        Me.Panel6.Controls.Add(Me.MyConAdjust12)
        Me.Panel6.Controls.Add(Me.MyConAdjust13)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel6.Location = New System.Drawing.Point(3, 20)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(788, 122)
        Me.Panel6.TabIndex = 0
        '
        'MyConAdjust11
        '
        Me.MyConAdjust11.CBtnText = "设置"
        Me.MyConAdjust11.CName = "稳定度"
        Me.MyConAdjust11.CNTScale = CType(100, Long)
        Me.MyConAdjust11.CNumIncrement = 0.01
        Me.MyConAdjust11.CNumMax = 1.6
        Me.MyConAdjust11.CNumMin = 0.05
        Me.MyConAdjust11.CNumPoint = 2
        Me.MyConAdjust11.CNumRightMove = CType(0, Long)
        Me.MyConAdjust11.CRange = "(0.05-1.60)s"
        Me.MyConAdjust11.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust11.CShow = "0"
        Me.MyConAdjust11.CTrackMax = 160
        Me.MyConAdjust11.CTrackMin = 5
        Me.MyConAdjust11.CTrackValue = CType(5, Long)
        Me.MyConAdjust11.CUnit = "s"
        Me.MyConAdjust11.CView = "CView"
        Me.MyConAdjust11.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust11.Location = New System.Drawing.Point(3, 31)
        Me.MyConAdjust11.Name = "MyConAdjust11"
        Me.MyConAdjust11.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust11.TabIndex = 3
        '
        'MyConAdjust10
        '
        Me.MyConAdjust10.CBtnText = "设置"
        Me.MyConAdjust10.CName = "响应"
        Me.MyConAdjust10.CNTScale = CType(100, Long)
        Me.MyConAdjust10.CNumIncrement = 0.01
        Me.MyConAdjust10.CNumMax = 4
        Me.MyConAdjust10.CNumMin = 0.01
        Me.MyConAdjust10.CNumPoint = 2
        Me.MyConAdjust10.CNumRightMove = CType(0, Long)
        Me.MyConAdjust10.CRange = "(0.01-4.00)Hz/s"
        Me.MyConAdjust10.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust10.CShow = "0"
        Me.MyConAdjust10.CTrackMax = 400
        Me.MyConAdjust10.CTrackMin = 1
        Me.MyConAdjust10.CTrackValue = CType(25, Long)
        Me.MyConAdjust10.CUnit = "Hz/s"
        Me.MyConAdjust10.CView = "CView"
        Me.MyConAdjust10.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust10.Location = New System.Drawing.Point(3, 3)
        Me.MyConAdjust10.Name = "MyConAdjust10"
        Me.MyConAdjust10.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust10.TabIndex = 2
        '
        'MyConAdjust12
        '
        Me.MyConAdjust12.CBtnText = "设置"
        Me.MyConAdjust12.CName = "增益"
        Me.MyConAdjust12.CNTScale = CType(1, Long)
        Me.MyConAdjust12.CNumIncrement = 1
        Me.MyConAdjust12.CNumMax = 50000
        Me.MyConAdjust12.CNumMin = 0
        Me.MyConAdjust12.CNumPoint = 0
        Me.MyConAdjust12.CNumRightMove = CType(0, Long)
        Me.MyConAdjust12.CRange = "(0-50000)%"
        Me.MyConAdjust12.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust12.CShow = "0"
        Me.MyConAdjust12.CTrackMax = 50000
        Me.MyConAdjust12.CTrackMin = 0
        Me.MyConAdjust12.CTrackValue = CType(0, Long)
        Me.MyConAdjust12.CUnit = "%"
        Me.MyConAdjust12.CView = "CView"
        Me.MyConAdjust12.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust12.Location = New System.Drawing.Point(3, 59)
        Me.MyConAdjust12.Name = "MyConAdjust12"
        Me.MyConAdjust12.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust12.TabIndex = 1
        '
        'MyConAdjust13
        '
        Me.MyConAdjust13.CBtnText = "设置"
        Me.MyConAdjust13.CName = "不工作区"
        Me.MyConAdjust13.CNTScale = CType(10, Long)
        Me.MyConAdjust13.CNumIncrement = 0.1
        Me.MyConAdjust13.CNumMax = 10
        Me.MyConAdjust13.CNumMin = 0
        Me.MyConAdjust13.CNumPoint = 1
        Me.MyConAdjust13.CNumRightMove = CType(0, Long)
        Me.MyConAdjust13.CRange = "(0-10.0)%"
        Me.MyConAdjust13.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust13.CShow = "0"
        Me.MyConAdjust13.CTrackMax = 100
        Me.MyConAdjust13.CTrackMin = 0
        Me.MyConAdjust13.CTrackValue = CType(0, Long)
        Me.MyConAdjust13.CUnit = "%"
        Me.MyConAdjust13.CView = "CView"
        Me.MyConAdjust13.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust13.Location = New System.Drawing.Point(3, 87)
        Me.MyConAdjust13.Name = "MyConAdjust13"
        Me.MyConAdjust13.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust13.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel7)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(794, 115)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "电压控制"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.MyConAdjust14)
        Me.Panel7.Controls.Add(Me.MyConAdjust9)
        Me.Panel7.Controls.Add(Me.MyConAdjust8)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel7.Location = New System.Drawing.Point(3, 20)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(788, 92)
        Me.Panel7.TabIndex = 0
        '
        'MyConAdjust14
        '
        Me.MyConAdjust14.CBtnText = "设置"
        Me.MyConAdjust14.CName = "变化率"
        Me.MyConAdjust14.CNTScale = CType(1, Long)
        Me.MyConAdjust14.CNumIncrement = 1
        Me.MyConAdjust14.CNumMax = 2000
        Me.MyConAdjust14.CNumMin = 0
        Me.MyConAdjust14.CNumPoint = 0
        Me.MyConAdjust14.CNumRightMove = CType(0, Long)
        Me.MyConAdjust14.CRange = "(0-2000)%"
        Me.MyConAdjust14.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust14.CShow = "0"
        Me.MyConAdjust14.CTrackMax = 2000
        Me.MyConAdjust14.CTrackMin = 0
        Me.MyConAdjust14.CTrackValue = CType(0, Long)
        Me.MyConAdjust14.CUnit = "%"
        Me.MyConAdjust14.CView = "CView"
        Me.MyConAdjust14.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust14.Location = New System.Drawing.Point(3, 59)
        Me.MyConAdjust14.Name = "MyConAdjust14"
        Me.MyConAdjust14.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust14.TabIndex = 3
        '
        'MyConAdjust9
        '
        Me.MyConAdjust9.CBtnText = "设置"
        Me.MyConAdjust9.CName = "稳定度"
        Me.MyConAdjust9.CNTScale = CType(1, Long)
        Me.MyConAdjust9.CNumIncrement = 1
        Me.MyConAdjust9.CNumMax = 2000
        Me.MyConAdjust9.CNumMin = 0
        Me.MyConAdjust9.CNumPoint = 0
        Me.MyConAdjust9.CNumRightMove = CType(0, Long)
        Me.MyConAdjust9.CRange = "(0-2000)%"
        Me.MyConAdjust9.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust9.CShow = "0"
        Me.MyConAdjust9.CTrackMax = 2000
        Me.MyConAdjust9.CTrackMin = 0
        Me.MyConAdjust9.CTrackValue = CType(0, Long)
        Me.MyConAdjust9.CUnit = "%"
        Me.MyConAdjust9.CView = "CView"
        Me.MyConAdjust9.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust9.Location = New System.Drawing.Point(3, 31)
        Me.MyConAdjust9.Name = "MyConAdjust9"
        Me.MyConAdjust9.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust9.TabIndex = 3
        '
        'MyConAdjust8
        '
        Me.MyConAdjust8.CBtnText = "设置"
        Me.MyConAdjust8.CName = "增益"
        Me.MyConAdjust8.CNTScale = CType(1, Long)
        Me.MyConAdjust8.CNumIncrement = 1
        Me.MyConAdjust8.CNumMax = 50000
        Me.MyConAdjust8.CNumMin = 0
        Me.MyConAdjust8.CNumPoint = 0
        Me.MyConAdjust8.CNumRightMove = CType(0, Long)
        Me.MyConAdjust8.CRange = "(0-50000)%"
        Me.MyConAdjust8.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust8.CShow = "0"
        Me.MyConAdjust8.CTrackMax = 50000
        Me.MyConAdjust8.CTrackMin = 0
        Me.MyConAdjust8.CTrackValue = CType(0, Long)
        Me.MyConAdjust8.CUnit = "%"
        Me.MyConAdjust8.CView = "CView"
        Me.MyConAdjust8.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust8.Location = New System.Drawing.Point(3, 3)
        Me.MyConAdjust8.Name = "MyConAdjust8"
        Me.MyConAdjust8.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust8.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(805, 324)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "频率同步"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.MyConAdjust1)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(799, 299)
        Me.Panel2.TabIndex = 0
        '
        'MyConAdjust1
        '
        Me.MyConAdjust1.CBtnText = "设置"
        Me.MyConAdjust1.CName = "差频"
        Me.MyConAdjust1.CNTScale = CType(100, Long)
        Me.MyConAdjust1.CNumIncrement = 0.01
        Me.MyConAdjust1.CNumMax = 1
        Me.MyConAdjust1.CNumMin = 0
        Me.MyConAdjust1.CNumPoint = 2
        Me.MyConAdjust1.CNumRightMove = CType(0, Long)
        Me.MyConAdjust1.CRange = "(0.0-1.00)Hz"
        Me.MyConAdjust1.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust1.CShow = "0"
        Me.MyConAdjust1.CTrackMax = 100
        Me.MyConAdjust1.CTrackMin = 0
        Me.MyConAdjust1.CTrackValue = CType(0, Long)
        Me.MyConAdjust1.CUnit = "Hz"
        Me.MyConAdjust1.CView = "CView"
        Me.MyConAdjust1.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust1.Location = New System.Drawing.Point(13, 2)
        Me.MyConAdjust1.Name = "MyConAdjust1"
        Me.MyConAdjust1.Size = New System.Drawing.Size(772, 30)
        Me.MyConAdjust1.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(707, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(78, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(3, 150)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(794, 143)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "继电器控制"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MyConAdjust7)
        Me.Panel4.Controls.Add(Me.MyConAdjust6)
        Me.Panel4.Controls.Add(Me.MyConAdjust5)
        Me.Panel4.Controls.Add(Me.MyConAdjust4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel4.Location = New System.Drawing.Point(3, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(788, 120)
        Me.Panel4.TabIndex = 0
        '
        'MyConAdjust7
        '
        Me.MyConAdjust7.CBtnText = "设置"
        Me.MyConAdjust7.CName = "不工作区"
        Me.MyConAdjust7.CNTScale = CType(10, Long)
        Me.MyConAdjust7.CNumIncrement = 0.1
        Me.MyConAdjust7.CNumMax = 10
        Me.MyConAdjust7.CNumMin = 0
        Me.MyConAdjust7.CNumPoint = 1
        Me.MyConAdjust7.CNumRightMove = CType(0, Long)
        Me.MyConAdjust7.CRange = "(0-10.0)%"
        Me.MyConAdjust7.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust7.CShow = "0"
        Me.MyConAdjust7.CTrackMax = 100
        Me.MyConAdjust7.CTrackMin = 0
        Me.MyConAdjust7.CTrackValue = CType(0, Long)
        Me.MyConAdjust7.CUnit = "%"
        Me.MyConAdjust7.CView = "CView"
        Me.MyConAdjust7.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust7.Location = New System.Drawing.Point(7, 87)
        Me.MyConAdjust7.Name = "MyConAdjust7"
        Me.MyConAdjust7.Size = New System.Drawing.Size(774, 30)
        Me.MyConAdjust7.TabIndex = 3
        '
        'MyConAdjust6
        '
        Me.MyConAdjust6.CBtnText = "设置"
        Me.MyConAdjust6.CName = "增益"
        Me.MyConAdjust6.CNTScale = CType(1, Long)
        Me.MyConAdjust6.CNumIncrement = 1
        Me.MyConAdjust6.CNumMax = 50000
        Me.MyConAdjust6.CNumMin = 0
        Me.MyConAdjust6.CNumPoint = 0
        Me.MyConAdjust6.CNumRightMove = CType(0, Long)
        Me.MyConAdjust6.CRange = "(0-50000)%"
        Me.MyConAdjust6.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust6.CShow = "0"
        Me.MyConAdjust6.CTrackMax = 50000
        Me.MyConAdjust6.CTrackMin = 0
        Me.MyConAdjust6.CTrackValue = CType(0, Long)
        Me.MyConAdjust6.CUnit = "%"
        Me.MyConAdjust6.CView = "CView"
        Me.MyConAdjust6.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust6.Location = New System.Drawing.Point(7, 59)
        Me.MyConAdjust6.Name = "MyConAdjust6"
        Me.MyConAdjust6.Size = New System.Drawing.Size(775, 30)
        Me.MyConAdjust6.TabIndex = 3
        '
        'MyConAdjust5
        '
        Me.MyConAdjust5.CBtnText = "设置"
        Me.MyConAdjust5.CName = "稳定度"
        Me.MyConAdjust5.CNTScale = CType(100, Long)
        Me.MyConAdjust5.CNumIncrement = 0.01
        Me.MyConAdjust5.CNumMax = 1.6
        Me.MyConAdjust5.CNumMin = 0.05
        Me.MyConAdjust5.CNumPoint = 2
        Me.MyConAdjust5.CNumRightMove = CType(0, Long)
        Me.MyConAdjust5.CRange = "(0.05-1.60)s"
        Me.MyConAdjust5.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust5.CShow = "0"
        Me.MyConAdjust5.CTrackMax = 160
        Me.MyConAdjust5.CTrackMin = 5
        Me.MyConAdjust5.CTrackValue = CType(5, Long)
        Me.MyConAdjust5.CUnit = "s"
        Me.MyConAdjust5.CView = "CView"
        Me.MyConAdjust5.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust5.Location = New System.Drawing.Point(7, 31)
        Me.MyConAdjust5.Name = "MyConAdjust5"
        Me.MyConAdjust5.Size = New System.Drawing.Size(772, 30)
        Me.MyConAdjust5.TabIndex = 2
        '
        'MyConAdjust4
        '
        Me.MyConAdjust4.CBtnText = "设置"
        Me.MyConAdjust4.CName = "响应"
        Me.MyConAdjust4.CNTScale = CType(100, Long)
        Me.MyConAdjust4.CNumIncrement = 0.01
        Me.MyConAdjust4.CNumMax = 4
        Me.MyConAdjust4.CNumMin = 0.01
        Me.MyConAdjust4.CNumPoint = 2
        Me.MyConAdjust4.CNumRightMove = CType(0, Long)
        Me.MyConAdjust4.CRange = "(0.01-4.00)Hz/s"
        Me.MyConAdjust4.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust4.CShow = "0"
        Me.MyConAdjust4.CTrackMax = 400
        Me.MyConAdjust4.CTrackMin = 1
        Me.MyConAdjust4.CTrackValue = CType(25, Long)
        Me.MyConAdjust4.CUnit = "Hz/s"
        Me.MyConAdjust4.CView = "CView"
        Me.MyConAdjust4.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust4.Location = New System.Drawing.Point(7, 3)
        Me.MyConAdjust4.Name = "MyConAdjust4"
        Me.MyConAdjust4.Size = New System.Drawing.Size(772, 30)
        Me.MyConAdjust4.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(3, 31)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(794, 114)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "电压控制"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MyConAdjust15)
        Me.Panel3.Controls.Add(Me.MyConAdjust3)
        Me.Panel3.Controls.Add(Me.MyConAdjust2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.Location = New System.Drawing.Point(3, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(788, 91)
        Me.Panel3.TabIndex = 0
        '
        'MyConAdjust15
        '
        Me.MyConAdjust15.CBtnText = "设置"
        Me.MyConAdjust15.CName = "变化率"
        Me.MyConAdjust15.CNTScale = CType(1, Long)
        Me.MyConAdjust15.CNumIncrement = 1
        Me.MyConAdjust15.CNumMax = 2000
        Me.MyConAdjust15.CNumMin = 0
        Me.MyConAdjust15.CNumPoint = 0
        Me.MyConAdjust15.CNumRightMove = CType(0, Long)
        Me.MyConAdjust15.CRange = "(0-2000)%"
        Me.MyConAdjust15.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust15.CShow = "0"
        Me.MyConAdjust15.CTrackMax = 2000
        Me.MyConAdjust15.CTrackMin = 0
        Me.MyConAdjust15.CTrackValue = CType(0, Long)
        Me.MyConAdjust15.CUnit = "%"
        Me.MyConAdjust15.CView = "CView"
        Me.MyConAdjust15.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust15.Location = New System.Drawing.Point(8, 59)
        Me.MyConAdjust15.Name = "MyConAdjust15"
        Me.MyConAdjust15.Size = New System.Drawing.Size(778, 30)
        Me.MyConAdjust15.TabIndex = 1
        '
        'MyConAdjust3
        '
        Me.MyConAdjust3.CBtnText = "设置"
        Me.MyConAdjust3.CName = "稳定度"
        Me.MyConAdjust3.CNTScale = CType(1, Long)
        Me.MyConAdjust3.CNumIncrement = 1
        Me.MyConAdjust3.CNumMax = 2000
        Me.MyConAdjust3.CNumMin = 0
        Me.MyConAdjust3.CNumPoint = 0
        Me.MyConAdjust3.CNumRightMove = CType(0, Long)
        Me.MyConAdjust3.CRange = "(0-2000)%"
        Me.MyConAdjust3.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust3.CShow = "0"
        Me.MyConAdjust3.CTrackMax = 2000
        Me.MyConAdjust3.CTrackMin = 0
        Me.MyConAdjust3.CTrackValue = CType(0, Long)
        Me.MyConAdjust3.CUnit = "%"
        Me.MyConAdjust3.CView = "CView"
        Me.MyConAdjust3.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust3.Location = New System.Drawing.Point(7, 31)
        Me.MyConAdjust3.Name = "MyConAdjust3"
        Me.MyConAdjust3.Size = New System.Drawing.Size(778, 30)
        Me.MyConAdjust3.TabIndex = 1
        '
        'MyConAdjust2
        '
        Me.MyConAdjust2.CBtnText = "设置"
        Me.MyConAdjust2.CName = "增益"
        Me.MyConAdjust2.CNTScale = CType(1, Long)
        Me.MyConAdjust2.CNumIncrement = 1
        Me.MyConAdjust2.CNumMax = 50000
        Me.MyConAdjust2.CNumMin = 0
        Me.MyConAdjust2.CNumPoint = 0
        Me.MyConAdjust2.CNumRightMove = CType(0, Long)
        Me.MyConAdjust2.CRange = "(0-50000)%"
        Me.MyConAdjust2.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust2.CShow = "0"
        Me.MyConAdjust2.CTrackMax = 50000
        Me.MyConAdjust2.CTrackMin = 0
        Me.MyConAdjust2.CTrackValue = CType(0, Long)
        Me.MyConAdjust2.CUnit = "%"
        Me.MyConAdjust2.CView = "CView"
        Me.MyConAdjust2.CViewStyle = UserControl.MyConAdjust.CVType.CView1
        Me.MyConAdjust2.Location = New System.Drawing.Point(7, 3)
        Me.MyConAdjust2.Name = "MyConAdjust2"
        Me.MyConAdjust2.Size = New System.Drawing.Size(778, 30)
        Me.MyConAdjust2.TabIndex = 0
        '
        'Frm_2SyncControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(827, 976)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_2SyncControl"
        Me.Text = "Frm_SyncControl"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MyConAdjust1 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust2 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust3 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust4 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust5 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust6 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust7 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust9 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust8 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust14 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust15 As UserControl.MyConAdjust
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust11 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust10 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust12 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust13 As UserControl.MyConAdjust
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust16 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust17 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust18 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust19 As UserControl.MyConAdjust
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust20 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust21 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust22 As UserControl.MyConAdjust
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MyConAdjust23 As UserControl.MyConAdjust
End Class
