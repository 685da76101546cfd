<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_JNJPSet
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_27 As UserControl.EditConfig_
    Friend WithEvents EditConfig_26 As UserControl.EditConfig_
    Friend WithEvents EditConfig_25 As UserControl.EditConfig_
    Friend WithEvents EditConfig_24 As UserControl.EditConfig_

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.EditConfig_27 = New UserControl.EditConfig_
        Me.EditConfig_26 = New UserControl.EditConfig_
        Me.EditConfig_25 = New UserControl.EditConfig_
        Me.EditConfig_24 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(750, 270)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox5.Controls.Add(Me.EditConfig_27)
        Me.GroupBox5.Controls.Add(Me.EditConfig_26)
        Me.GroupBox5.Controls.Add(Me.EditConfig_25)
        Me.GroupBox5.Controls.Add(Me.EditConfig_24)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(23, 32)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(715, 159)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "节能减排设置"
        '
        'EditConfig_27
        '
        Me.EditConfig_27.CName = "等效经济因子"
        Me.EditConfig_27.CNTScale = CType(1000L, Long)
        Me.EditConfig_27.CNumIncrement = 0.001
        Me.EditConfig_27.CNumMax = 9.999R
        Me.EditConfig_27.CNumMin = 0.0R
        Me.EditConfig_27.CNumPoint = 3
        Me.EditConfig_27.CNumRightMove = CType(20L, Long)
        Me.EditConfig_27.CRange = "(0-9.999)"
        Me.EditConfig_27.CRangeRightMove = CType(0L, Long)
        Me.EditConfig_27.CTrackMax = 9999.0R
        Me.EditConfig_27.CTrackMin = 0.0R
        Me.EditConfig_27.CUnit = ""
        Me.EditConfig_27.CValue = CType(254L, Long)
        Me.EditConfig_27.CView = "CView"
        Me.EditConfig_27.CViewStyle = UserControl.EditConfig_.CVType.Single
        Me.EditConfig_27.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_27.Location = New System.Drawing.Point(19, 112)
        Me.EditConfig_27.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_27.TabIndex = 53
        '
        'EditConfig_26
        '
        Me.EditConfig_26.CName = "节约标煤因子"
        Me.EditConfig_26.CNTScale = CType(1000L, Long)
        Me.EditConfig_26.CNumIncrement = 0.001
        Me.EditConfig_26.CNumMax = 9.999R
        Me.EditConfig_26.CNumMin = 0.0R
        Me.EditConfig_26.CNumPoint = 3
        Me.EditConfig_26.CNumRightMove = CType(20L, Long)
        Me.EditConfig_26.CRange = "(0-9.999)"
        Me.EditConfig_26.CRangeRightMove = CType(0L, Long)
        Me.EditConfig_26.CTrackMax = 9999.0R
        Me.EditConfig_26.CTrackMin = 0.0R
        Me.EditConfig_26.CUnit = ""
        Me.EditConfig_26.CValue = CType(254L, Long)
        Me.EditConfig_26.CView = "CView"
        Me.EditConfig_26.CViewStyle = UserControl.EditConfig_.CVType.Single
        Me.EditConfig_26.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_26.Location = New System.Drawing.Point(19, 83)
        Me.EditConfig_26.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_26.TabIndex = 52
        '
        'EditConfig_25
        '
        Me.EditConfig_25.CName = "减少C02因子"
        Me.EditConfig_25.CNTScale = CType(1000L, Long)
        Me.EditConfig_25.CNumIncrement = 0.001
        Me.EditConfig_25.CNumMax = 9.999R
        Me.EditConfig_25.CNumMin = 0.0R
        Me.EditConfig_25.CNumPoint = 3
        Me.EditConfig_25.CNumRightMove = CType(20L, Long)
        Me.EditConfig_25.CRange = "(0-9.999)"
        Me.EditConfig_25.CRangeRightMove = CType(0L, Long)
        Me.EditConfig_25.CTrackMax = 9999.0R
        Me.EditConfig_25.CTrackMin = 0.0R
        Me.EditConfig_25.CUnit = ""
        Me.EditConfig_25.CValue = CType(254L, Long)
        Me.EditConfig_25.CView = "CView"
        Me.EditConfig_25.CViewStyle = UserControl.EditConfig_.CVType.Single
        Me.EditConfig_25.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_25.Location = New System.Drawing.Point(19, 54)
        Me.EditConfig_25.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_25.TabIndex = 51
        '
        'EditConfig_24
        '
        Me.EditConfig_24.CName = "等效植树因子"
        Me.EditConfig_24.CNTScale = CType(1000L, Long)
        Me.EditConfig_24.CNumIncrement = 0.001
        Me.EditConfig_24.CNumMax = 9.999R
        Me.EditConfig_24.CNumMin = 0.0R
        Me.EditConfig_24.CNumPoint = 3
        Me.EditConfig_24.CNumRightMove = CType(20L, Long)
        Me.EditConfig_24.CRange = "(0-9.999)"
        Me.EditConfig_24.CRangeRightMove = CType(0L, Long)
        Me.EditConfig_24.CTrackMax = 9999.0R
        Me.EditConfig_24.CTrackMin = 0.0R
        Me.EditConfig_24.CUnit = ""
        Me.EditConfig_24.CValue = CType(254L, Long)
        Me.EditConfig_24.CView = "CView"
        Me.EditConfig_24.CViewStyle = UserControl.EditConfig_.CVType.Single
        Me.EditConfig_24.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_24.Location = New System.Drawing.Point(19, 25)
        Me.EditConfig_24.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_24.TabIndex = 50
        '
        'Frm_JNJPSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 270)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_JNJPSet"
        Me.Text = "Frm_JNJPSet"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
