<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Mains_V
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
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.EditConfig_sdqy_ysz = New UserControl.EditConfig_
        Me.EditConfig_sdqy_fhz = New UserControl.EditConfig_
        Me.EditConfig_sdqy_yz = New UserControl.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EditConfig_sdgy_ysz = New UserControl.EditConfig_
        Me.EditConfig_sdgy_fhz = New UserControl.EditConfig_
        Me.EditConfig_sdgy_yz = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(725, 482)
        Me.Panel1.TabIndex = 19
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(11, 134)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox2.TabIndex = 18
        Me.CheckBox2.Text = "市电欠压"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EditConfig_sdqy_ysz)
        Me.GroupBox2.Controls.Add(Me.EditConfig_sdqy_fhz)
        Me.GroupBox2.Controls.Add(Me.EditConfig_sdqy_yz)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(720, 115)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        '
        'EditConfig_sdqy_ysz
        '
        Me.EditConfig_sdqy_ysz.CName = "延时值"
        Me.EditConfig_sdqy_ysz.CNTScale = CType(1, Long)
        Me.EditConfig_sdqy_ysz.CNumIncrement = 1
        Me.EditConfig_sdqy_ysz.CNumMax = 3600
        Me.EditConfig_sdqy_ysz.CNumMin = 0
        Me.EditConfig_sdqy_ysz.CNumPoint = 0
        Me.EditConfig_sdqy_ysz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdqy_ysz.CRange = "(0-3600)s"
        Me.EditConfig_sdqy_ysz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdqy_ysz.CTrackMax = 3600
        Me.EditConfig_sdqy_ysz.CTrackMin = 0
        Me.EditConfig_sdqy_ysz.CUnit = "s"
        Me.EditConfig_sdqy_ysz.CValue = CType(0, Long)
        Me.EditConfig_sdqy_ysz.CView = "CView"
        Me.EditConfig_sdqy_ysz.CViewStyle = UserControl.EditConfig_.CVType.SetTime
        Me.EditConfig_sdqy_ysz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdqy_ysz.Location = New System.Drawing.Point(8, 81)
        Me.EditConfig_sdqy_ysz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdqy_ysz.Name = "EditConfig_sdqy_ysz"
        Me.EditConfig_sdqy_ysz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdqy_ysz.TabIndex = 20
        '
        'EditConfig_sdqy_fhz
        '
        Me.EditConfig_sdqy_fhz.CName = "返回值"
        Me.EditConfig_sdqy_fhz.CNTScale = CType(1, Long)
        Me.EditConfig_sdqy_fhz.CNumIncrement = 1
        Me.EditConfig_sdqy_fhz.CNumMax = 200
        Me.EditConfig_sdqy_fhz.CNumMin = 0
        Me.EditConfig_sdqy_fhz.CNumPoint = 0
        Me.EditConfig_sdqy_fhz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdqy_fhz.CRange = "(0-200)%"
        Me.EditConfig_sdqy_fhz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdqy_fhz.CTrackMax = 200
        Me.EditConfig_sdqy_fhz.CTrackMin = 0
        Me.EditConfig_sdqy_fhz.CUnit = "%"
        Me.EditConfig_sdqy_fhz.CValue = CType(0, Long)
        Me.EditConfig_sdqy_fhz.CView = "CView"
        Me.EditConfig_sdqy_fhz.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_sdqy_fhz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdqy_fhz.Location = New System.Drawing.Point(8, 52)
        Me.EditConfig_sdqy_fhz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdqy_fhz.Name = "EditConfig_sdqy_fhz"
        Me.EditConfig_sdqy_fhz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdqy_fhz.TabIndex = 25
        '
        'EditConfig_sdqy_yz
        '
        Me.EditConfig_sdqy_yz.CName = "设置值"
        Me.EditConfig_sdqy_yz.CNTScale = CType(1, Long)
        Me.EditConfig_sdqy_yz.CNumIncrement = 1
        Me.EditConfig_sdqy_yz.CNumMax = 200
        Me.EditConfig_sdqy_yz.CNumMin = 0
        Me.EditConfig_sdqy_yz.CNumPoint = 0
        Me.EditConfig_sdqy_yz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdqy_yz.CRange = "(0-200)%"
        Me.EditConfig_sdqy_yz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdqy_yz.CTrackMax = 200
        Me.EditConfig_sdqy_yz.CTrackMin = 0
        Me.EditConfig_sdqy_yz.CUnit = "%"
        Me.EditConfig_sdqy_yz.CValue = CType(0, Long)
        Me.EditConfig_sdqy_yz.CView = "CView"
        Me.EditConfig_sdqy_yz.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_sdqy_yz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdqy_yz.Location = New System.Drawing.Point(8, 23)
        Me.EditConfig_sdqy_yz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdqy_yz.Name = "EditConfig_sdqy_yz"
        Me.EditConfig_sdqy_yz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdqy_yz.TabIndex = 25
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(11, 2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox1.TabIndex = 18
        Me.CheckBox1.Text = "市电过压"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EditConfig_sdgy_ysz)
        Me.GroupBox1.Controls.Add(Me.EditConfig_sdgy_fhz)
        Me.GroupBox1.Controls.Add(Me.EditConfig_sdgy_yz)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 117)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'EditConfig_sdgy_ysz
        '
        Me.EditConfig_sdgy_ysz.CName = "延时值"
        Me.EditConfig_sdgy_ysz.CNTScale = CType(1, Long)
        Me.EditConfig_sdgy_ysz.CNumIncrement = 1
        Me.EditConfig_sdgy_ysz.CNumMax = 3600
        Me.EditConfig_sdgy_ysz.CNumMin = 0
        Me.EditConfig_sdgy_ysz.CNumPoint = 0
        Me.EditConfig_sdgy_ysz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdgy_ysz.CRange = "(0-3600)s"
        Me.EditConfig_sdgy_ysz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdgy_ysz.CTrackMax = 3600
        Me.EditConfig_sdgy_ysz.CTrackMin = 0
        Me.EditConfig_sdgy_ysz.CUnit = "s"
        Me.EditConfig_sdgy_ysz.CValue = CType(0, Long)
        Me.EditConfig_sdgy_ysz.CView = "CView"
        Me.EditConfig_sdgy_ysz.CViewStyle = UserControl.EditConfig_.CVType.SetTime
        Me.EditConfig_sdgy_ysz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdgy_ysz.Location = New System.Drawing.Point(8, 81)
        Me.EditConfig_sdgy_ysz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdgy_ysz.Name = "EditConfig_sdgy_ysz"
        Me.EditConfig_sdgy_ysz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdgy_ysz.TabIndex = 20
        '
        'EditConfig_sdgy_fhz
        '
        Me.EditConfig_sdgy_fhz.CName = "返回值"
        Me.EditConfig_sdgy_fhz.CNTScale = CType(1, Long)
        Me.EditConfig_sdgy_fhz.CNumIncrement = 1
        Me.EditConfig_sdgy_fhz.CNumMax = 200
        Me.EditConfig_sdgy_fhz.CNumMin = 0
        Me.EditConfig_sdgy_fhz.CNumPoint = 0
        Me.EditConfig_sdgy_fhz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdgy_fhz.CRange = "(0-200)%"
        Me.EditConfig_sdgy_fhz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdgy_fhz.CTrackMax = 200
        Me.EditConfig_sdgy_fhz.CTrackMin = 0
        Me.EditConfig_sdgy_fhz.CUnit = "%"
        Me.EditConfig_sdgy_fhz.CValue = CType(0, Long)
        Me.EditConfig_sdgy_fhz.CView = "CView"
        Me.EditConfig_sdgy_fhz.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_sdgy_fhz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdgy_fhz.Location = New System.Drawing.Point(8, 52)
        Me.EditConfig_sdgy_fhz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdgy_fhz.Name = "EditConfig_sdgy_fhz"
        Me.EditConfig_sdgy_fhz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdgy_fhz.TabIndex = 25
        '
        'EditConfig_sdgy_yz
        '
        Me.EditConfig_sdgy_yz.CName = "设置值"
        Me.EditConfig_sdgy_yz.CNTScale = CType(1, Long)
        Me.EditConfig_sdgy_yz.CNumIncrement = 1
        Me.EditConfig_sdgy_yz.CNumMax = 200
        Me.EditConfig_sdgy_yz.CNumMin = 0
        Me.EditConfig_sdgy_yz.CNumPoint = 0
        Me.EditConfig_sdgy_yz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdgy_yz.CRange = "(0-200)%"
        Me.EditConfig_sdgy_yz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdgy_yz.CTrackMax = 200
        Me.EditConfig_sdgy_yz.CTrackMin = 0
        Me.EditConfig_sdgy_yz.CUnit = "%"
        Me.EditConfig_sdgy_yz.CValue = CType(0, Long)
        Me.EditConfig_sdgy_yz.CView = "CView"
        Me.EditConfig_sdgy_yz.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_sdgy_yz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdgy_yz.Location = New System.Drawing.Point(8, 23)
        Me.EditConfig_sdgy_yz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdgy_yz.Name = "EditConfig_sdgy_yz"
        Me.EditConfig_sdgy_yz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdgy_yz.TabIndex = 25
        '
        'Frm_Mains_V
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 500)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Mains_V"
        Me.Text = "Frm_Mains_Voltage"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_sdgy_fhz As UserControl.EditConfig_
    Friend WithEvents EditConfig_sdgy_yz As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_sdgy_ysz As UserControl.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_sdqy_ysz As UserControl.EditConfig_
    Friend WithEvents EditConfig_sdqy_fhz As UserControl.EditConfig_
    Friend WithEvents EditConfig_sdqy_yz As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
