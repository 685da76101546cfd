<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Mains_F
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
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EditConfig_sdgp_ysz = New UserControl.EditConfig_
        Me.EditConfig_sdgp_fhz = New UserControl.EditConfig_
        Me.EditConfig_sdgp_yz = New UserControl.EditConfig_
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.EditConfig_sdqp_ysz = New UserControl.EditConfig_
        Me.EditConfig_sdqp_fhz = New UserControl.EditConfig_
        Me.EditConfig_sdqp_yz = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(725, 267)
        Me.Panel1.TabIndex = 20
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
        Me.CheckBox1.Text = "市电过频"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EditConfig_sdgp_ysz)
        Me.GroupBox1.Controls.Add(Me.EditConfig_sdgp_fhz)
        Me.GroupBox1.Controls.Add(Me.EditConfig_sdgp_yz)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 117)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'EditConfig_sdgp_ysz
        '
        Me.EditConfig_sdgp_ysz.CName = "延时值"
        Me.EditConfig_sdgp_ysz.CNTScale = CType(1, Long)
        Me.EditConfig_sdgp_ysz.CNumIncrement = 1
        Me.EditConfig_sdgp_ysz.CNumMax = 3600
        Me.EditConfig_sdgp_ysz.CNumMin = 0
        Me.EditConfig_sdgp_ysz.CNumPoint = 0
        Me.EditConfig_sdgp_ysz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdgp_ysz.CRange = "(0-3600)s"
        Me.EditConfig_sdgp_ysz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdgp_ysz.CTrackMax = 3600
        Me.EditConfig_sdgp_ysz.CTrackMin = 0
        Me.EditConfig_sdgp_ysz.CUnit = "s"
        Me.EditConfig_sdgp_ysz.CValue = CType(0, Long)
        Me.EditConfig_sdgp_ysz.CView = "CView"
        Me.EditConfig_sdgp_ysz.CViewStyle = UserControl.EditConfig_.CVType.V6Num
        Me.EditConfig_sdgp_ysz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdgp_ysz.Location = New System.Drawing.Point(8, 81)
        Me.EditConfig_sdgp_ysz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdgp_ysz.Name = "EditConfig_sdgp_ysz"
        Me.EditConfig_sdgp_ysz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdgp_ysz.TabIndex = 20
        '
        'EditConfig_sdgp_fhz
        '
        Me.EditConfig_sdgp_fhz.CName = "返回值"
        Me.EditConfig_sdgp_fhz.CNTScale = CType(1, Long)
        Me.EditConfig_sdgp_fhz.CNumIncrement = 1
        Me.EditConfig_sdgp_fhz.CNumMax = 200
        Me.EditConfig_sdgp_fhz.CNumMin = 0
        Me.EditConfig_sdgp_fhz.CNumPoint = 0
        Me.EditConfig_sdgp_fhz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdgp_fhz.CRange = "(0-200)%"
        Me.EditConfig_sdgp_fhz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdgp_fhz.CTrackMax = 200
        Me.EditConfig_sdgp_fhz.CTrackMin = 0
        Me.EditConfig_sdgp_fhz.CUnit = "%"
        Me.EditConfig_sdgp_fhz.CValue = CType(0, Long)
        Me.EditConfig_sdgp_fhz.CView = "CView"
        Me.EditConfig_sdgp_fhz.CViewStyle = UserControl.EditConfig_.CVType.V6Int
        Me.EditConfig_sdgp_fhz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdgp_fhz.Location = New System.Drawing.Point(8, 52)
        Me.EditConfig_sdgp_fhz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdgp_fhz.Name = "EditConfig_sdgp_fhz"
        Me.EditConfig_sdgp_fhz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdgp_fhz.TabIndex = 25
        '
        'EditConfig_sdgp_yz
        '
        Me.EditConfig_sdgp_yz.CName = "设置值"
        Me.EditConfig_sdgp_yz.CNTScale = CType(1, Long)
        Me.EditConfig_sdgp_yz.CNumIncrement = 1
        Me.EditConfig_sdgp_yz.CNumMax = 200
        Me.EditConfig_sdgp_yz.CNumMin = 0
        Me.EditConfig_sdgp_yz.CNumPoint = 0
        Me.EditConfig_sdgp_yz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdgp_yz.CRange = "(0-200)%"
        Me.EditConfig_sdgp_yz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdgp_yz.CTrackMax = 200
        Me.EditConfig_sdgp_yz.CTrackMin = 0
        Me.EditConfig_sdgp_yz.CUnit = "%"
        Me.EditConfig_sdgp_yz.CValue = CType(0, Long)
        Me.EditConfig_sdgp_yz.CView = "CView"
        Me.EditConfig_sdgp_yz.CViewStyle = UserControl.EditConfig_.CVType.V6Int
        Me.EditConfig_sdgp_yz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdgp_yz.Location = New System.Drawing.Point(8, 23)
        Me.EditConfig_sdgp_yz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdgp_yz.Name = "EditConfig_sdgp_yz"
        Me.EditConfig_sdgp_yz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdgp_yz.TabIndex = 25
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
        Me.CheckBox2.Text = "市电欠频"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EditConfig_sdqp_ysz)
        Me.GroupBox2.Controls.Add(Me.EditConfig_sdqp_fhz)
        Me.GroupBox2.Controls.Add(Me.EditConfig_sdqp_yz)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 137)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(720, 115)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        '
        'EditConfig_sdqp_ysz
        '
        Me.EditConfig_sdqp_ysz.CName = "延时值"
        Me.EditConfig_sdqp_ysz.CNTScale = CType(1, Long)
        Me.EditConfig_sdqp_ysz.CNumIncrement = 1
        Me.EditConfig_sdqp_ysz.CNumMax = 3600
        Me.EditConfig_sdqp_ysz.CNumMin = 0
        Me.EditConfig_sdqp_ysz.CNumPoint = 0
        Me.EditConfig_sdqp_ysz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdqp_ysz.CRange = "(0-3600)s"
        Me.EditConfig_sdqp_ysz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdqp_ysz.CTrackMax = 3600
        Me.EditConfig_sdqp_ysz.CTrackMin = 0
        Me.EditConfig_sdqp_ysz.CUnit = "s"
        Me.EditConfig_sdqp_ysz.CValue = CType(0, Long)
        Me.EditConfig_sdqp_ysz.CView = "CView"
        Me.EditConfig_sdqp_ysz.CViewStyle = UserControl.EditConfig_.CVType.V6Num
        Me.EditConfig_sdqp_ysz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdqp_ysz.Location = New System.Drawing.Point(8, 81)
        Me.EditConfig_sdqp_ysz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdqp_ysz.Name = "EditConfig_sdqp_ysz"
        Me.EditConfig_sdqp_ysz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdqp_ysz.TabIndex = 20
        '
        'EditConfig_sdqp_fhz
        '
        Me.EditConfig_sdqp_fhz.CName = "返回值"
        Me.EditConfig_sdqp_fhz.CNTScale = CType(1, Long)
        Me.EditConfig_sdqp_fhz.CNumIncrement = 1
        Me.EditConfig_sdqp_fhz.CNumMax = 200
        Me.EditConfig_sdqp_fhz.CNumMin = 0
        Me.EditConfig_sdqp_fhz.CNumPoint = 0
        Me.EditConfig_sdqp_fhz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdqp_fhz.CRange = "(0-200)%"
        Me.EditConfig_sdqp_fhz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdqp_fhz.CTrackMax = 200
        Me.EditConfig_sdqp_fhz.CTrackMin = 0
        Me.EditConfig_sdqp_fhz.CUnit = "%"
        Me.EditConfig_sdqp_fhz.CValue = CType(0, Long)
        Me.EditConfig_sdqp_fhz.CView = "CView"
        Me.EditConfig_sdqp_fhz.CViewStyle = UserControl.EditConfig_.CVType.V6Int
        Me.EditConfig_sdqp_fhz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdqp_fhz.Location = New System.Drawing.Point(8, 52)
        Me.EditConfig_sdqp_fhz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdqp_fhz.Name = "EditConfig_sdqp_fhz"
        Me.EditConfig_sdqp_fhz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdqp_fhz.TabIndex = 25
        '
        'EditConfig_sdqp_yz
        '
        Me.EditConfig_sdqp_yz.CName = "设置值"
        Me.EditConfig_sdqp_yz.CNTScale = CType(1, Long)
        Me.EditConfig_sdqp_yz.CNumIncrement = 1
        Me.EditConfig_sdqp_yz.CNumMax = 200
        Me.EditConfig_sdqp_yz.CNumMin = 0
        Me.EditConfig_sdqp_yz.CNumPoint = 0
        Me.EditConfig_sdqp_yz.CNumRightMove = CType(10, Long)
        Me.EditConfig_sdqp_yz.CRange = "(0-200)%"
        Me.EditConfig_sdqp_yz.CRangeRightMove = CType(0, Long)
        Me.EditConfig_sdqp_yz.CTrackMax = 200
        Me.EditConfig_sdqp_yz.CTrackMin = 0
        Me.EditConfig_sdqp_yz.CUnit = "%"
        Me.EditConfig_sdqp_yz.CValue = CType(0, Long)
        Me.EditConfig_sdqp_yz.CView = "CView"
        Me.EditConfig_sdqp_yz.CViewStyle = UserControl.EditConfig_.CVType.V6Int
        Me.EditConfig_sdqp_yz.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_sdqp_yz.Location = New System.Drawing.Point(8, 23)
        Me.EditConfig_sdqp_yz.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_sdqp_yz.Name = "EditConfig_sdqp_yz"
        Me.EditConfig_sdqp_yz.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_sdqp_yz.TabIndex = 25
        '
        'Frm_Mains_F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 287)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Mains_F"
        Me.Text = "市电频率"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_sdqp_ysz As UserControl.EditConfig_
    Friend WithEvents EditConfig_sdqp_fhz As UserControl.EditConfig_
    Friend WithEvents EditConfig_sdqp_yz As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_sdgp_ysz As UserControl.EditConfig_
    Friend WithEvents EditConfig_sdgp_fhz As UserControl.EditConfig_
    Friend WithEvents EditConfig_sdgp_yz As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
