<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PressureSensor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PressureSensor))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.EditConfig9 = New UserControl.EditConfig_
        Me.EditConfig8 = New UserControl.EditConfig_
        Me.EditConfig10 = New UserControl.EditConfig_
        Me.EditConfig6 = New UserControl.EditConfig_
        Me.EditConfig5 = New UserControl.EditConfig_
        Me.EditConfig7 = New UserControl.EditConfig_
        Me.EditConfig2 = New UserControl.EditConfig_
        Me.EditConfig1 = New UserControl.EditConfig_
        Me.EditConfig4 = New UserControl.EditConfig_
        Me.EditConfig3 = New UserControl.EditConfig_
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox4)
        Me.GroupBox6.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig9)
        Me.Panel4.Controls.Add(Me.EditConfig8)
        Me.Panel4.Controls.Add(Me.EditConfig10)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig6)
        Me.Panel3.Controls.Add(Me.EditConfig5)
        Me.Panel3.Controls.Add(Me.EditConfig7)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EditConfig2)
        Me.Panel1.Controls.Add(Me.EditConfig1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig4)
        Me.Panel2.Controls.Add(Me.EditConfig3)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'EditConfig9
        '
        Me.EditConfig9.CName = "返回值"
        Me.EditConfig9.CNTScale = 1
        Me.EditConfig9.CNumIncrement = 1
        Me.EditConfig9.CNumMax = 1000
        Me.EditConfig9.CNumMin = 0
        Me.EditConfig9.CNumPoint = 0
        Me.EditConfig9.CNumRightMove = 10
        Me.EditConfig9.CRange = "(0-1000)kPa"
        Me.EditConfig9.CRangeRightMove = 0
        Me.EditConfig9.CTrackMax = 1000
        Me.EditConfig9.CTrackMin = 0
        Me.EditConfig9.CUnit = "kPa"
        Me.EditConfig9.CValue = 0
        Me.EditConfig9.CView = "CView"
        Me.EditConfig9.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig9, "EditConfig9")
        Me.EditConfig9.Name = "EditConfig9"
        '
        'EditConfig8
        '
        Me.EditConfig8.CName = "设置值"
        Me.EditConfig8.CNTScale = 1
        Me.EditConfig8.CNumIncrement = 1
        Me.EditConfig8.CNumMax = 1000
        Me.EditConfig8.CNumMin = 0
        Me.EditConfig8.CNumPoint = 0
        Me.EditConfig8.CNumRightMove = 10
        Me.EditConfig8.CRange = "(0-1000)kPa"
        Me.EditConfig8.CRangeRightMove = 0
        Me.EditConfig8.CTrackMax = 1000
        Me.EditConfig8.CTrackMin = 0
        Me.EditConfig8.CUnit = "kPa"
        Me.EditConfig8.CValue = 0
        Me.EditConfig8.CView = "CView"
        Me.EditConfig8.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig8, "EditConfig8")
        Me.EditConfig8.Name = "EditConfig8"
        '
        'EditConfig10
        '
        Me.EditConfig10.CName = "延时值"
        Me.EditConfig10.CNTScale = 1
        Me.EditConfig10.CNumIncrement = 1
        Me.EditConfig10.CNumMax = 3600
        Me.EditConfig10.CNumMin = 0
        Me.EditConfig10.CNumPoint = 0
        Me.EditConfig10.CNumRightMove = 10
        Me.EditConfig10.CRange = "(0-3600)s"
        Me.EditConfig10.CRangeRightMove = 0
        Me.EditConfig10.CTrackMax = 3600
        Me.EditConfig10.CTrackMin = 0
        Me.EditConfig10.CUnit = "s"
        Me.EditConfig10.CValue = 0
        Me.EditConfig10.CView = "CView"
        Me.EditConfig10.CViewStyle = UserControl.EditConfig_.CVType.CEdit
        resources.ApplyResources(Me.EditConfig10, "EditConfig10")
        Me.EditConfig10.Name = "EditConfig10"
        '
        'EditConfig6
        '
        Me.EditConfig6.CName = "返回值"
        Me.EditConfig6.CNTScale = 1
        Me.EditConfig6.CNumIncrement = 1
        Me.EditConfig6.CNumMax = 1000
        Me.EditConfig6.CNumMin = 0
        Me.EditConfig6.CNumPoint = 0
        Me.EditConfig6.CNumRightMove = 10
        Me.EditConfig6.CRange = "(0-1000)kPa"
        Me.EditConfig6.CRangeRightMove = 0
        Me.EditConfig6.CTrackMax = 1000
        Me.EditConfig6.CTrackMin = 0
        Me.EditConfig6.CUnit = "kPa"
        Me.EditConfig6.CValue = 0
        Me.EditConfig6.CView = "CView"
        Me.EditConfig6.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig6, "EditConfig6")
        Me.EditConfig6.Name = "EditConfig6"
        '
        'EditConfig5
        '
        Me.EditConfig5.CName = "设置值"
        Me.EditConfig5.CNTScale = 1
        Me.EditConfig5.CNumIncrement = 1
        Me.EditConfig5.CNumMax = 1000
        Me.EditConfig5.CNumMin = 0
        Me.EditConfig5.CNumPoint = 0
        Me.EditConfig5.CNumRightMove = 10
        Me.EditConfig5.CRange = "(0-1000)kPa"
        Me.EditConfig5.CRangeRightMove = 0
        Me.EditConfig5.CTrackMax = 1000
        Me.EditConfig5.CTrackMin = 0
        Me.EditConfig5.CUnit = "kPa"
        Me.EditConfig5.CValue = 0
        Me.EditConfig5.CView = "CView"
        Me.EditConfig5.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig5, "EditConfig5")
        Me.EditConfig5.Name = "EditConfig5"
        '
        'EditConfig7
        '
        Me.EditConfig7.CName = "延时值"
        Me.EditConfig7.CNTScale = 1
        Me.EditConfig7.CNumIncrement = 1
        Me.EditConfig7.CNumMax = 3600
        Me.EditConfig7.CNumMin = 0
        Me.EditConfig7.CNumPoint = 0
        Me.EditConfig7.CNumRightMove = 10
        Me.EditConfig7.CRange = "(0-3600)s"
        Me.EditConfig7.CRangeRightMove = 0
        Me.EditConfig7.CTrackMax = 3600
        Me.EditConfig7.CTrackMin = 0
        Me.EditConfig7.CUnit = "s"
        Me.EditConfig7.CValue = 0
        Me.EditConfig7.CView = "CView"
        Me.EditConfig7.CViewStyle = UserControl.EditConfig_.CVType.CEdit
        resources.ApplyResources(Me.EditConfig7, "EditConfig7")
        Me.EditConfig7.Name = "EditConfig7"
        '
        'EditConfig2
        '
        Me.EditConfig2.CName = "延时值"
        Me.EditConfig2.CNTScale = 1
        Me.EditConfig2.CNumIncrement = 1
        Me.EditConfig2.CNumMax = 3600
        Me.EditConfig2.CNumMin = 0
        Me.EditConfig2.CNumPoint = 0
        Me.EditConfig2.CNumRightMove = 10
        Me.EditConfig2.CRange = "(0-3600)s"
        Me.EditConfig2.CRangeRightMove = 0
        Me.EditConfig2.CTrackMax = 3600
        Me.EditConfig2.CTrackMin = 0
        Me.EditConfig2.CUnit = "s"
        Me.EditConfig2.CValue = 0
        Me.EditConfig2.CView = "CView"
        Me.EditConfig2.CViewStyle = UserControl.EditConfig_.CVType.CEdit
        resources.ApplyResources(Me.EditConfig2, "EditConfig2")
        Me.EditConfig2.Name = "EditConfig2"
        '
        'EditConfig1
        '
        Me.EditConfig1.CName = "设置值"
        Me.EditConfig1.CNTScale = 1
        Me.EditConfig1.CNumIncrement = 1
        Me.EditConfig1.CNumMax = 1000
        Me.EditConfig1.CNumMin = 0
        Me.EditConfig1.CNumPoint = 0
        Me.EditConfig1.CNumRightMove = 10
        Me.EditConfig1.CRange = "(0-1000)kPa"
        Me.EditConfig1.CRangeRightMove = 0
        Me.EditConfig1.CTrackMax = 1000
        Me.EditConfig1.CTrackMin = 0
        Me.EditConfig1.CUnit = "kPa"
        Me.EditConfig1.CValue = 0
        Me.EditConfig1.CView = "CView"
        Me.EditConfig1.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig1, "EditConfig1")
        Me.EditConfig1.Name = "EditConfig1"
        '
        'EditConfig4
        '
        Me.EditConfig4.CName = "延时值"
        Me.EditConfig4.CNTScale = 1
        Me.EditConfig4.CNumIncrement = 1
        Me.EditConfig4.CNumMax = 3600
        Me.EditConfig4.CNumMin = 0
        Me.EditConfig4.CNumPoint = 0
        Me.EditConfig4.CNumRightMove = 10
        Me.EditConfig4.CRange = "(0-3600)s"
        Me.EditConfig4.CRangeRightMove = 0
        Me.EditConfig4.CTrackMax = 3600
        Me.EditConfig4.CTrackMin = 0
        Me.EditConfig4.CUnit = "s"
        Me.EditConfig4.CValue = 0
        Me.EditConfig4.CView = "CView"
        Me.EditConfig4.CViewStyle = UserControl.EditConfig_.CVType.CEdit
        resources.ApplyResources(Me.EditConfig4, "EditConfig4")
        Me.EditConfig4.Name = "EditConfig4"
        '
        'EditConfig3
        '
        Me.EditConfig3.CName = "设置值"
        Me.EditConfig3.CNTScale = 1
        Me.EditConfig3.CNumIncrement = 1
        Me.EditConfig3.CNumMax = 1000
        Me.EditConfig3.CNumMin = 0
        Me.EditConfig3.CNumPoint = 0
        Me.EditConfig3.CNumRightMove = 10
        Me.EditConfig3.CRange = "(0-1000)kPa"
        Me.EditConfig3.CRangeRightMove = 0
        Me.EditConfig3.CTrackMax = 1000
        Me.EditConfig3.CTrackMin = 0
        Me.EditConfig3.CUnit = "kPa"
        Me.EditConfig3.CValue = 0
        Me.EditConfig3.CView = "CView"
        Me.EditConfig3.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig3, "EditConfig3")
        Me.EditConfig3.Name = "EditConfig3"
        '
        'Frm_PressureSensor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_PressureSensor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig9 As UserControl.EditConfig_
    Friend WithEvents EditConfig8 As UserControl.EditConfig_
    Friend WithEvents EditConfig10 As UserControl.EditConfig_
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig6 As UserControl.EditConfig_
    Friend WithEvents EditConfig5 As UserControl.EditConfig_
    Friend WithEvents EditConfig7 As UserControl.EditConfig_
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig2 As UserControl.EditConfig_
    Friend WithEvents EditConfig1 As UserControl.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig4 As UserControl.EditConfig_
    Friend WithEvents EditConfig3 As UserControl.EditConfig_
End Class
