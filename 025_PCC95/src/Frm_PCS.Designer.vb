<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PCS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PCS))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.IpAddr1 = New UserControl.IpAddr
        Me.Label4 = New System.Windows.Forms.Label
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.ComboBox0 = New System.Windows.Forms.ComboBox
        Me.Label0 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_15)
        Me.Panel3.Controls.Add(Me.EditConfig_14)
        Me.Panel3.Controls.Add(Me.EditConfig_13)
        Me.Panel3.Controls.Add(Me.EditConfig_12)
        Me.Panel3.Controls.Add(Me.EditConfig_9)
        Me.Panel3.Controls.Add(Me.EditConfig_11)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "一次调压死区"
        Me.EditConfig_15.CNTScale = CType(1000, Long)
        Me.EditConfig_15.CNumIncrement = 0.001
        Me.EditConfig_15.CNumMax = 0.1
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 3
        Me.EditConfig_15.CNumRightMove = CType(30, Long)
        Me.EditConfig_15.CRange = "(0-0.100)Vnom"
        Me.EditConfig_15.CRangeRightMove = CType(30, Long)
        Me.EditConfig_15.CTrackMax = 100
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "Vnom"
        Me.EditConfig_15.CValue = CType(100, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_15, "EditConfig_15")
        Me.EditConfig_15.Name = "EditConfig_15"
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "一次调频死区"
        Me.EditConfig_14.CNTScale = CType(100, Long)
        Me.EditConfig_14.CNumIncrement = 0.01
        Me.EditConfig_14.CNumMax = 5
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 2
        Me.EditConfig_14.CNumRightMove = CType(30, Long)
        Me.EditConfig_14.CRange = "(0-5.00)Hz"
        Me.EditConfig_14.CRangeRightMove = CType(30, Long)
        Me.EditConfig_14.CTrackMax = 500
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "Hz"
        Me.EditConfig_14.CValue = CType(500, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_14, "EditConfig_14")
        Me.EditConfig_14.Name = "EditConfig_14"
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "一次调压系数"
        Me.EditConfig_13.CNTScale = CType(10000, Long)
        Me.EditConfig_13.CNumIncrement = 0.0001
        Me.EditConfig_13.CNumMax = 0.3
        Me.EditConfig_13.CNumMin = 0.025
        Me.EditConfig_13.CNumPoint = 4
        Me.EditConfig_13.CNumRightMove = CType(30, Long)
        Me.EditConfig_13.CRange = "(0.0250-0.3000)"
        Me.EditConfig_13.CRangeRightMove = CType(30, Long)
        Me.EditConfig_13.CTrackMax = 3000
        Me.EditConfig_13.CTrackMin = 250
        Me.EditConfig_13.CUnit = ""
        Me.EditConfig_13.CValue = CType(1000, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_13, "EditConfig_13")
        Me.EditConfig_13.Name = "EditConfig_13"
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "一次调频系数"
        Me.EditConfig_12.CNTScale = CType(10000, Long)
        Me.EditConfig_12.CNumIncrement = 0.0001
        Me.EditConfig_12.CNumMax = 0.1
        Me.EditConfig_12.CNumMin = 0.005
        Me.EditConfig_12.CNumPoint = 4
        Me.EditConfig_12.CNumRightMove = CType(30, Long)
        Me.EditConfig_12.CRange = "(0.0050-0.1000)"
        Me.EditConfig_12.CRangeRightMove = CType(30, Long)
        Me.EditConfig_12.CTrackMax = 1000
        Me.EditConfig_12.CTrackMin = 50
        Me.EditConfig_12.CUnit = ""
        Me.EditConfig_12.CValue = CType(1000, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_12, "EditConfig_12")
        Me.EditConfig_12.Name = "EditConfig_12"
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "阻尼系数kD"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 500
        Me.EditConfig_9.CNumMin = 10
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = CType(30, Long)
        Me.EditConfig_9.CRange = "(10-500)"
        Me.EditConfig_9.CRangeRightMove = CType(30, Long)
        Me.EditConfig_9.CTrackMax = 500
        Me.EditConfig_9.CTrackMin = 10
        Me.EditConfig_9.CUnit = ""
        Me.EditConfig_9.CValue = CType(100, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_9, "EditConfig_9")
        Me.EditConfig_9.Name = "EditConfig_9"
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "时间常数H"
        Me.EditConfig_11.CNTScale = CType(10, Long)
        Me.EditConfig_11.CNumIncrement = 0.1
        Me.EditConfig_11.CNumMax = 13.1
        Me.EditConfig_11.CNumMin = 1
        Me.EditConfig_11.CNumPoint = 1
        Me.EditConfig_11.CNumRightMove = CType(30, Long)
        Me.EditConfig_11.CRange = "(1.0-13.1)s"
        Me.EditConfig_11.CRangeRightMove = CType(30, Long)
        Me.EditConfig_11.CTrackMax = 131
        Me.EditConfig_11.CTrackMin = 10
        Me.EditConfig_11.CUnit = "s"
        Me.EditConfig_11.CValue = CType(10, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_11, "EditConfig_11")
        Me.EditConfig_11.Name = "EditConfig_11"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Panel7)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.EditConfig_5)
        Me.Panel7.Controls.Add(Me.EditConfig_4)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "次级电压"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 1000
        Me.EditConfig_5.CNumMin = 30
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = CType(30, Long)
        Me.EditConfig_5.CRange = "(30-1000)V"
        Me.EditConfig_5.CRangeRightMove = CType(30, Long)
        Me.EditConfig_5.CTrackMax = 1000
        Me.EditConfig_5.CTrackMin = 30
        Me.EditConfig_5.CUnit = "V"
        Me.EditConfig_5.CValue = CType(100, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_5, "EditConfig_5")
        Me.EditConfig_5.Name = "EditConfig_5"
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "初级电压"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 30000
        Me.EditConfig_4.CNumMin = 30
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = CType(30, Long)
        Me.EditConfig_4.CRange = "(30-30000)V"
        Me.EditConfig_4.CRangeRightMove = CType(30, Long)
        Me.EditConfig_4.CTrackMax = 30000
        Me.EditConfig_4.CTrackMin = 30
        Me.EditConfig_4.CUnit = "V"
        Me.EditConfig_4.CValue = CType(100, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_4, "EditConfig_4")
        Me.EditConfig_4.Name = "EditConfig_4"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.NumericUpDown1)
        Me.Panel2.Controls.Add(Me.CheckBox4)
        Me.Panel2.Controls.Add(Me.CheckBox3)
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel2.Controls.Add(Me.IpAddr1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        Me.Panel2.Controls.Add(Me.EditConfig_7)
        Me.Panel2.Controls.Add(Me.ComboBox6)
        Me.Panel2.Controls.Add(Me.ComboBox4)
        Me.Panel2.Controls.Add(Me.ComboBox5)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.ComboBox3)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.EditConfig_8)
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.EditConfig_10)
        Me.Panel2.Controls.Add(Me.EditConfig_6)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.ComboBox0)
        Me.Panel2.Controls.Add(Me.Label0)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Name = "Label8"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'IpAddr1
        '
        Me.IpAddr1.Addr1 = CType(192, Long)
        Me.IpAddr1.Addr2 = CType(168, Long)
        Me.IpAddr1.Addr3 = CType(0, Long)
        Me.IpAddr1.Addr4 = CType(1, Long)
        Me.IpAddr1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.IpAddr1, "IpAddr1")
        Me.IpAddr1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IpAddr1.IpAddress = "192.168.0.1"
        Me.IpAddr1.Name = "IpAddr1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "PCS开机延时"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 3600
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(30, Long)
        Me.EditConfig_1.CRange = "(0-3600)s"
        Me.EditConfig_1.CRangeRightMove = CType(30, Long)
        Me.EditConfig_1.CTrackMax = 3600
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "s"
        Me.EditConfig_1.CValue = CType(118, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.DView
        resources.ApplyResources(Me.EditConfig_1, "EditConfig_1")
        Me.EditConfig_1.Name = "EditConfig_1"
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "通信失败延时"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = CType(30, Long)
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = CType(30, Long)
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = CType(118, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = UserControl.EditConfig_.CVType.DView
        resources.ApplyResources(Me.EditConfig_7, "EditConfig_7")
        Me.EditConfig_7.Name = "EditConfig_7"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Name = "ComboBox6"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Name = "ComboBox5"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "RS485通信ID"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 254
        Me.EditConfig_8.CNumMin = 1
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = CType(30, Long)
        Me.EditConfig_8.CRange = "(1-254)"
        Me.EditConfig_8.CRangeRightMove = CType(30, Long)
        Me.EditConfig_8.CTrackMax = 254
        Me.EditConfig_8.CTrackMin = 1
        Me.EditConfig_8.CUnit = ""
        Me.EditConfig_8.CValue = CType(118, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_8, "EditConfig_8")
        Me.EditConfig_8.Name = "EditConfig_8"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "额定有功功率"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 6000
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(30, Long)
        Me.EditConfig_2.CRange = "(0-6000)kW"
        Me.EditConfig_2.CRangeRightMove = CType(30, Long)
        Me.EditConfig_2.CTrackMax = 6000
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "kW"
        Me.EditConfig_2.CValue = CType(850, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_2, "EditConfig_2")
        Me.EditConfig_2.Name = "EditConfig_2"
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "额定无功功率"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 6000
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = CType(30, Long)
        Me.EditConfig_10.CRange = "(0-6000)kvar"
        Me.EditConfig_10.CRangeRightMove = CType(30, Long)
        Me.EditConfig_10.CTrackMax = 6000
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "kvar"
        Me.EditConfig_10.CValue = CType(850, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_10, "EditConfig_10")
        Me.EditConfig_10.Name = "EditConfig_10"
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "额定频率"
        Me.EditConfig_6.CNTScale = CType(10, Long)
        Me.EditConfig_6.CNumIncrement = 0.1
        Me.EditConfig_6.CNumMax = 75
        Me.EditConfig_6.CNumMin = 10
        Me.EditConfig_6.CNumPoint = 1
        Me.EditConfig_6.CNumRightMove = CType(30, Long)
        Me.EditConfig_6.CRange = "(10.0-75.0)Hz"
        Me.EditConfig_6.CRangeRightMove = CType(30, Long)
        Me.EditConfig_6.CTrackMax = 750
        Me.EditConfig_6.CTrackMin = 100
        Me.EditConfig_6.CUnit = "Hz"
        Me.EditConfig_6.CValue = CType(100, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_6, "EditConfig_6")
        Me.EditConfig_6.Name = "EditConfig_6"
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "额定电压"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 30000
        Me.EditConfig_3.CNumMin = 30
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(30, Long)
        Me.EditConfig_3.CRange = "(30-30000)V"
        Me.EditConfig_3.CRangeRightMove = CType(30, Long)
        Me.EditConfig_3.CTrackMax = 30000
        Me.EditConfig_3.CTrackMin = 30
        Me.EditConfig_3.CUnit = "V"
        Me.EditConfig_3.CValue = CType(230, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_3, "EditConfig_3")
        Me.EditConfig_3.Name = "EditConfig_3"
        '
        'ComboBox0
        '
        Me.ComboBox0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox0, "ComboBox0")
        Me.ComboBox0.FormattingEnabled = True
        Me.ComboBox0.Name = "ComboBox0"
        '
        'Label0
        '
        resources.ApplyResources(Me.Label0, "Label0")
        Me.Label0.ForeColor = System.Drawing.Color.Black
        Me.Label0.Name = "Label0"
        '
        'Frm_PCS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_PCS"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents ComboBox0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents IpAddr1 As UserControl.IpAddr
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
End Class
