<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_JZSet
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.EditConfig_1 = New UserControl.EditConfig_()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EditConfig_23 = New UserControl.EditConfig_()
        Me.EditConfig_22 = New UserControl.EditConfig_()
        Me.EditConfig_21 = New UserControl.EditConfig_()
        Me.EditConfig_20 = New UserControl.EditConfig_()
        Me.EditConfig_19 = New UserControl.EditConfig_()
        Me.EditConfig_18 = New UserControl.EditConfig_()
        Me.EditConfig_17 = New UserControl.EditConfig_()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.EditConfig_16 = New UserControl.EditConfig_()
        Me.EditConfig_15 = New UserControl.EditConfig_()
        Me.EditConfig_14 = New UserControl.EditConfig_()
        Me.EditConfig_13 = New UserControl.EditConfig_()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(814, 501)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox4.Controls.Add(Me.EditConfig_1)
        Me.GroupBox4.Controls.Add(Me.ComboBox1)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.EditConfig_23)
        Me.GroupBox4.Controls.Add(Me.EditConfig_22)
        Me.GroupBox4.Controls.Add(Me.EditConfig_21)
        Me.GroupBox4.Controls.Add(Me.EditConfig_20)
        Me.GroupBox4.Controls.Add(Me.EditConfig_19)
        Me.GroupBox4.Controls.Add(Me.EditConfig_18)
        Me.GroupBox4.Controls.Add(Me.EditConfig_17)
        Me.GroupBox4.Controls.Add(Me.ComboBox10)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.EditConfig_16)
        Me.GroupBox4.Controls.Add(Me.EditConfig_15)
        Me.GroupBox4.Controls.Add(Me.EditConfig_14)
        Me.GroupBox4.Controls.Add(Me.EditConfig_13)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(16, 27)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(775, 446)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "发电机组设置"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "机组预留功率"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1R
        Me.EditConfig_1.CNumMax = 100R
        Me.EditConfig_1.CNumMin = 0R
        Me.EditConfig_1.CNumPoint = 0R
        Me.EditConfig_1.CNumRightMove = 38
        Me.EditConfig_1.CRange = "(0-100)%"
        Me.EditConfig_1.CRangeRightMove = 0
        Me.EditConfig_1.CTrackMax = 100.0R
        Me.EditConfig_1.CTrackMin = 0.0R
        Me.EditConfig_1.CUnit = "%"
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(10, 405)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_1.TabIndex = 64
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(174, 173)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(149, 22)
        Me.ComboBox1.TabIndex = 63
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(12, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 18)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "通讯端口"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditConfig_23
        '
        Me.EditConfig_23.CName = "最小带载功率"
        Me.EditConfig_23.CNTScale = CType(1, Long)
        Me.EditConfig_23.CNumIncrement = 1R
        Me.EditConfig_23.CNumMax = 100R
        Me.EditConfig_23.CNumMin = 0R
        Me.EditConfig_23.CNumPoint = 0R
        Me.EditConfig_23.CNumRightMove = 38
        Me.EditConfig_23.CRange = "(0-100)%"
        Me.EditConfig_23.CRangeRightMove = 0
        Me.EditConfig_23.CTrackMax = 100.0R
        Me.EditConfig_23.CTrackMin = 0.0R
        Me.EditConfig_23.CUnit = "%"
        Me.EditConfig_23.CValue = CType(1, Long)
        Me.EditConfig_23.CView = "CView"
        Me.EditConfig_23.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_23.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_23.Location = New System.Drawing.Point(10, 376)
        Me.EditConfig_23.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_23.TabIndex = 61
        '
        'EditConfig_22
        '
        Me.EditConfig_22.CName = "无功下垂"
        Me.EditConfig_22.CNTScale = CType(10, Long)
        Me.EditConfig_22.CNumIncrement = 0.1R
        Me.EditConfig_22.CNumMax = 200R
        Me.EditConfig_22.CNumMin = 0R
        Me.EditConfig_22.CNumPoint = 1R
        Me.EditConfig_22.CNumRightMove = 38
        Me.EditConfig_22.CRange = "(0-200.0)%"
        Me.EditConfig_22.CRangeRightMove = 0
        Me.EditConfig_22.CTrackMax = 2000.0R
        Me.EditConfig_22.CTrackMin = 0.0R
        Me.EditConfig_22.CUnit = "%"
        Me.EditConfig_22.CValue = CType(1, Long)
        Me.EditConfig_22.CView = "CView"
        Me.EditConfig_22.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_22.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_22.Location = New System.Drawing.Point(10, 347)
        Me.EditConfig_22.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_22.TabIndex = 60
        '
        'EditConfig_21
        '
        Me.EditConfig_21.CName = "电压中心点"
        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1R
        Me.EditConfig_21.CNumMax = 30000R
        Me.EditConfig_21.CNumMin = 30R
        Me.EditConfig_21.CNumPoint = 0R
        Me.EditConfig_21.CNumRightMove = 38
        Me.EditConfig_21.CRange = "(30-30000)V"
        Me.EditConfig_21.CRangeRightMove = 0
        Me.EditConfig_21.CTrackMax = 30000.0R
        Me.EditConfig_21.CTrackMin = 30.0R
        Me.EditConfig_21.CUnit = "V"
        Me.EditConfig_21.CValue = CType(30, Long)
        Me.EditConfig_21.CView = "CView"
        Me.EditConfig_21.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_21.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_21.Location = New System.Drawing.Point(10, 318)
        Me.EditConfig_21.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_21.TabIndex = 59
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "有功下垂"
        Me.EditConfig_20.CNTScale = CType(10, Long)
        Me.EditConfig_20.CNumIncrement = 0.1R
        Me.EditConfig_20.CNumMax = 200R
        Me.EditConfig_20.CNumMin = 0R
        Me.EditConfig_20.CNumPoint = 1R
        Me.EditConfig_20.CNumRightMove = 38
        Me.EditConfig_20.CRange = "(0-200.0)%"
        Me.EditConfig_20.CRangeRightMove = 0
        Me.EditConfig_20.CTrackMax = 2000.0R
        Me.EditConfig_20.CTrackMin = 0.0R
        Me.EditConfig_20.CUnit = "%"
        Me.EditConfig_20.CValue = CType(1, Long)
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_20.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_20.Location = New System.Drawing.Point(10, 289)
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_20.TabIndex = 58
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "频率中心点"
        Me.EditConfig_19.CNTScale = CType(10, Long)
        Me.EditConfig_19.CNumIncrement = 0.1R
        Me.EditConfig_19.CNumMax = 75R
        Me.EditConfig_19.CNumMin = 10R
        Me.EditConfig_19.CNumPoint = 1R
        Me.EditConfig_19.CNumRightMove = 38
        Me.EditConfig_19.CRange = "(10.0-75.0)Hz"
        Me.EditConfig_19.CRangeRightMove = 0
        Me.EditConfig_19.CTrackMax = 750.0R
        Me.EditConfig_19.CTrackMin = 100.0R
        Me.EditConfig_19.CUnit = "Hz"
        Me.EditConfig_19.CValue = CType(100, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_19.Location = New System.Drawing.Point(10, 260)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_19.TabIndex = 57
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "调度开机功率"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1R
        Me.EditConfig_18.CNumMax = 100R
        Me.EditConfig_18.CNumMin = 0R
        Me.EditConfig_18.CNumPoint = 0R
        Me.EditConfig_18.CNumRightMove = 38
        Me.EditConfig_18.CRange = "(0-100)%"
        Me.EditConfig_18.CRangeRightMove = 0
        Me.EditConfig_18.CTrackMax = 100.0R
        Me.EditConfig_18.CTrackMin = 0.0R
        Me.EditConfig_18.CUnit = "%"
        Me.EditConfig_18.CValue = CType(1, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_18.Location = New System.Drawing.Point(10, 231)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_18.TabIndex = 56
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "调度停机功率"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1R
        Me.EditConfig_17.CNumMax = 100R
        Me.EditConfig_17.CNumMin = 0R
        Me.EditConfig_17.CNumPoint = 0R
        Me.EditConfig_17.CNumRightMove = 38
        Me.EditConfig_17.CRange = "(0-100)%"
        Me.EditConfig_17.CRangeRightMove = 0
        Me.EditConfig_17.CTrackMax = 100.0R
        Me.EditConfig_17.CTrackMin = 0.0R
        Me.EditConfig_17.CUnit = "%"
        Me.EditConfig_17.CValue = CType(1, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(10, 202)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_17.TabIndex = 55
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(174, 140)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(149, 22)
        Me.ComboBox10.TabIndex = 54
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(12, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 18)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "通信失败动作"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "通信失败延时"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1R
        Me.EditConfig_16.CNumMax = 3600R
        Me.EditConfig_16.CNumMin = 0R
        Me.EditConfig_16.CNumPoint = 0R
        Me.EditConfig_16.CNumRightMove = 38
        Me.EditConfig_16.CRange = "(0-3600)s"
        Me.EditConfig_16.CRangeRightMove = 0
        Me.EditConfig_16.CTrackMax = 3600.0R
        Me.EditConfig_16.CTrackMin = 0.0R
        Me.EditConfig_16.CUnit = "s"
        Me.EditConfig_16.CValue = CType(1, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(10, 108)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_16.TabIndex = 52
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "机组ID"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1R
        Me.EditConfig_15.CNumMax = 254R
        Me.EditConfig_15.CNumMin = 1R
        Me.EditConfig_15.CNumPoint = 0R
        Me.EditConfig_15.CNumRightMove = 38
        Me.EditConfig_15.CRange = "(1-254)"
        Me.EditConfig_15.CRangeRightMove = 0
        Me.EditConfig_15.CTrackMax = 254.0R
        Me.EditConfig_15.CTrackMin = 1.0R
        Me.EditConfig_15.CUnit = ""
        Me.EditConfig_15.CValue = CType(1, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(10, 79)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_15.TabIndex = 49
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "额定无功"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1R
        Me.EditConfig_14.CNumMax = 6000R
        Me.EditConfig_14.CNumMin = 0R
        Me.EditConfig_14.CNumPoint = 0R
        Me.EditConfig_14.CNumRightMove = 38
        Me.EditConfig_14.CRange = "(0-6000)kvar"
        Me.EditConfig_14.CRangeRightMove = 0
        Me.EditConfig_14.CTrackMax = 6000.0R
        Me.EditConfig_14.CTrackMin = 0.0R
        Me.EditConfig_14.CUnit = "kvar"
        Me.EditConfig_14.CValue = CType(1, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(11, 50)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_14.TabIndex = 37
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "额定有功"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1R
        Me.EditConfig_13.CNumMax = 6000R
        Me.EditConfig_13.CNumMin = 0R
        Me.EditConfig_13.CNumPoint = 0R
        Me.EditConfig_13.CNumRightMove = 38
        Me.EditConfig_13.CRange = "(0-6000)kW"
        Me.EditConfig_13.CRangeRightMove = 0
        Me.EditConfig_13.CTrackMax = 6000.0R
        Me.EditConfig_13.CTrackMin = 0.0R
        Me.EditConfig_13.CUnit = "kW"
        Me.EditConfig_13.CValue = CType(1, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = UserControl.EditConfig_.CVType.CNumView
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(10, 22)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(746, 29)
        Me.EditConfig_13.TabIndex = 36
        '
        'Frm_JZSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 501)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_JZSet"
        Me.Text = "Frm_JZSet"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_23 As UserControl.EditConfig_
    Friend WithEvents EditConfig_22 As UserControl.EditConfig_
    Friend WithEvents EditConfig_21 As UserControl.EditConfig_
    Friend WithEvents EditConfig_20 As UserControl.EditConfig_
    Friend WithEvents EditConfig_19 As UserControl.EditConfig_
    Friend WithEvents EditConfig_18 As UserControl.EditConfig_
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
End Class
