<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EXPSensorMIO14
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_EXPSensorMIO14))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.EditConfig_8 = New UserControl.EditConfig_()
        Me.EditConfig_6 = New UserControl.EditConfig_()
        Me.EditConfig_7 = New UserControl.EditConfig_()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.EditConfig_9 = New UserControl.EditConfig_()
        Me.EditConfig_10 = New UserControl.EditConfig_()
        Me.EditConfig_11 = New UserControl.EditConfig_()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EditConfig_4 = New UserControl.EditConfig_()
        Me.EditConfig_5 = New UserControl.EditConfig_()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.EditConfig_3 = New UserControl.EditConfig_()
        Me.EditConfig_2 = New UserControl.EditConfig_()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel9)
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupBox6)
        Me.Panel9.Controls.Add(Me.GroupBox7)
        Me.Panel9.Controls.Add(Me.GroupBox5)
        Me.Panel9.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_8)
        Me.Panel3.Controls.Add(Me.EditConfig_6)
        Me.Panel3.Controls.Add(Me.EditConfig_7)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "返回值"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1.0R
        Me.EditConfig_8.CNumMax = 1000.0R
        Me.EditConfig_8.CNumMin = 0R
        Me.EditConfig_8.CNumPoint = 0R
        Me.EditConfig_8.CNumRightMove = CType(0, Long)
        Me.EditConfig_8.CRange = "(0-1000)kPa"
        Me.EditConfig_8.CRangeRightMove = CType(10, Long)
        Me.EditConfig_8.CTrackMax = 1000.0R
        Me.EditConfig_8.CTrackMin = 0R
        Me.EditConfig_8.CUnit = "kPa"
        Me.EditConfig_8.CValue = CType(0, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_8, "EditConfig_8")
        Me.EditConfig_8.Name = "EditConfig_8"
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "延时值"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1.0R
        Me.EditConfig_6.CNumMax = 3600.0R
        Me.EditConfig_6.CNumMin = 0R
        Me.EditConfig_6.CNumPoint = 0R
        Me.EditConfig_6.CNumRightMove = CType(0, Long)
        Me.EditConfig_6.CRange = "(0-3600)s"
        Me.EditConfig_6.CRangeRightMove = CType(10, Long)
        Me.EditConfig_6.CTrackMax = 3600.0R
        Me.EditConfig_6.CTrackMin = 0R
        Me.EditConfig_6.CUnit = "s"
        Me.EditConfig_6.CValue = CType(0, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_6, "EditConfig_6")
        Me.EditConfig_6.Name = "EditConfig_6"
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "阈值"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1.0R
        Me.EditConfig_7.CNumMax = 1000.0R
        Me.EditConfig_7.CNumMin = 0R
        Me.EditConfig_7.CNumPoint = 0R
        Me.EditConfig_7.CNumRightMove = CType(0, Long)
        Me.EditConfig_7.CRange = "(0-1000)kPa"
        Me.EditConfig_7.CRangeRightMove = CType(10, Long)
        Me.EditConfig_7.CTrackMax = 1000.0R
        Me.EditConfig_7.CTrackMin = 0R
        Me.EditConfig_7.CUnit = "kPa"
        Me.EditConfig_7.CValue = CType(0, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_7, "EditConfig_7")
        Me.EditConfig_7.Name = "EditConfig_7"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox1)
        Me.GroupBox7.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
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
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_9)
        Me.Panel4.Controls.Add(Me.EditConfig_10)
        Me.Panel4.Controls.Add(Me.EditConfig_11)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "返回值"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1.0R
        Me.EditConfig_9.CNumMax = 1000.0R
        Me.EditConfig_9.CNumMin = 0R
        Me.EditConfig_9.CNumPoint = 0R
        Me.EditConfig_9.CNumRightMove = CType(0, Long)
        Me.EditConfig_9.CRange = "(0-1000)kPa"
        Me.EditConfig_9.CRangeRightMove = CType(10, Long)
        Me.EditConfig_9.CTrackMax = 1000.0R
        Me.EditConfig_9.CTrackMin = 0R
        Me.EditConfig_9.CUnit = "kPa"
        Me.EditConfig_9.CValue = CType(0, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_9, "EditConfig_9")
        Me.EditConfig_9.Name = "EditConfig_9"
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "延时值"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1.0R
        Me.EditConfig_10.CNumMax = 3600.0R
        Me.EditConfig_10.CNumMin = 0R
        Me.EditConfig_10.CNumPoint = 0R
        Me.EditConfig_10.CNumRightMove = CType(0, Long)
        Me.EditConfig_10.CRange = "(0-3600)s"
        Me.EditConfig_10.CRangeRightMove = CType(10, Long)
        Me.EditConfig_10.CTrackMax = 3600.0R
        Me.EditConfig_10.CTrackMin = 0R
        Me.EditConfig_10.CUnit = "s"
        Me.EditConfig_10.CValue = CType(0, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_10, "EditConfig_10")
        Me.EditConfig_10.Name = "EditConfig_10"
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "阈值"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1.0R
        Me.EditConfig_11.CNumMax = 1000.0R
        Me.EditConfig_11.CNumMin = 0R
        Me.EditConfig_11.CNumPoint = 0R
        Me.EditConfig_11.CNumRightMove = CType(0, Long)
        Me.EditConfig_11.CRange = "(0-1000)kPa"
        Me.EditConfig_11.CRangeRightMove = CType(10, Long)
        Me.EditConfig_11.CTrackMax = 1000.0R
        Me.EditConfig_11.CTrackMin = 0R
        Me.EditConfig_11.CUnit = "kPa"
        Me.EditConfig_11.CValue = CType(0, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_11, "EditConfig_11")
        Me.EditConfig_11.Name = "EditConfig_11"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_5)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "延时值"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1.0R
        Me.EditConfig_4.CNumMax = 3600.0R
        Me.EditConfig_4.CNumMin = 0R
        Me.EditConfig_4.CNumPoint = 0R
        Me.EditConfig_4.CNumRightMove = CType(0, Long)
        Me.EditConfig_4.CRange = "(0-3600)s"
        Me.EditConfig_4.CRangeRightMove = CType(10, Long)
        Me.EditConfig_4.CTrackMax = 3600.0R
        Me.EditConfig_4.CTrackMin = 0R
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(0, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_4, "EditConfig_4")
        Me.EditConfig_4.Name = "EditConfig_4"
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "阈值"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1.0R
        Me.EditConfig_5.CNumMax = 1000.0R
        Me.EditConfig_5.CNumMin = 0R
        Me.EditConfig_5.CNumPoint = 0R
        Me.EditConfig_5.CNumRightMove = CType(0, Long)
        Me.EditConfig_5.CRange = "(0-1000)kPa"
        Me.EditConfig_5.CRangeRightMove = CType(10, Long)
        Me.EditConfig_5.CTrackMax = 1000.0R
        Me.EditConfig_5.CTrackMin = 0R
        Me.EditConfig_5.CUnit = "kPa"
        Me.EditConfig_5.CValue = CType(0, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_5, "EditConfig_5")
        Me.EditConfig_5.Name = "EditConfig_5"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_3)
        Me.Panel5.Controls.Add(Me.EditConfig_2)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "延时值"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 3600.0R
        Me.EditConfig_3.CNumMin = 0R
        Me.EditConfig_3.CNumPoint = 0R
        Me.EditConfig_3.CNumRightMove = CType(0, Long)
        Me.EditConfig_3.CRange = "(0-3600)s"
        Me.EditConfig_3.CRangeRightMove = CType(10, Long)
        Me.EditConfig_3.CTrackMax = 3600.0R
        Me.EditConfig_3.CTrackMin = 0R
        Me.EditConfig_3.CUnit = "s"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_3, "EditConfig_3")
        Me.EditConfig_3.Name = "EditConfig_3"
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "阈值"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 1000.0R
        Me.EditConfig_2.CNumMin = 0R
        Me.EditConfig_2.CNumPoint = 0R
        Me.EditConfig_2.CNumRightMove = CType(0, Long)
        Me.EditConfig_2.CRange = "(0-1000)kPa"
        Me.EditConfig_2.CRangeRightMove = CType(10, Long)
        Me.EditConfig_2.CTrackMax = 1000.0R
        Me.EditConfig_2.CTrackMin = 0R
        Me.EditConfig_2.CUnit = "kPa"
        Me.EditConfig_2.CValue = CType(0, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.文本加旋转按钮
        resources.ApplyResources(Me.EditConfig_2, "EditConfig_2")
        Me.EditConfig_2.Name = "EditConfig_2"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel6)
        Me.GroupBox8.Controls.Add(Me.ComboBox1)
        Me.GroupBox8.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.TextBox1)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.Panel8)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Name = "Label18"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Button1)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.ComboBox3)
        Me.Panel8.Controls.Add(Me.ComboBox2)
        Me.Panel8.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'Button1
        '
        Me.Button1.Image = Global.HGM9X00.My.Resources.Resources.曲线
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Tag = "0"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Frm_EXPSensorMIO14
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_EXPSensorMIO14"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
End Class
