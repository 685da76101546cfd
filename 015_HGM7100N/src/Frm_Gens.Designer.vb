<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Gens
  Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
    'This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub
  'Form 重写 Dispose，以清理组件列表。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing Then
        If Not components Is Nothing Then
          components.Dispose()
        End If
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub
  'Windows 窗体设计器所必需的
  Private components As System.ComponentModel.IContainer
  'Frm_Gens
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Gens))
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.CheckBox1 = New System.Windows.Forms.CheckBox()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.Panel7 = New System.Windows.Forms.Panel()
    Me.EditConfig_5 = New UserControl.EditConfig_()
    Me.EditConfig_4 = New UserControl.EditConfig_()
    Me.GroupBox6 = New System.Windows.Forms.GroupBox()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.CheckBox5 = New System.Windows.Forms.CheckBox()
    Me.CheckBox2 = New System.Windows.Forms.CheckBox()
    Me.EditConfig_2 = New UserControl.EditConfig_()
    Me.EditConfig_sfdjxx_dzeddy = New UserControl.EditConfig_()
    Me.EditConfig_6 = New UserControl.EditConfig_()
    Me.EditConfig_3 = New UserControl.EditConfig_()
    Me.EditConfig_1 = New UserControl.EditConfig_()
    Me.ComboBox0 = New System.Windows.Forms.ComboBox()
    Me.Label0 = New System.Windows.Forms.Label()
    Me.Panel1.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.Panel7.SuspendLayout()
    Me.GroupBox6.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'Panel1
    '
    resources.ApplyResources(Me.Panel1, "Panel1")
    Me.Panel1.Controls.Add(Me.CheckBox1)
    Me.Panel1.Controls.Add(Me.GroupBox1)
    Me.Panel1.Controls.Add(Me.GroupBox6)
    Me.Panel1.Name = "Panel1"
    '
    'CheckBox1
    '
    resources.ApplyResources(Me.CheckBox1, "CheckBox1")
    Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
    Me.CheckBox1.Name = "CheckBox1"
    Me.CheckBox1.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.Panel7)
    resources.ApplyResources(Me.GroupBox1, "GroupBox1")
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.TabStop = False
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
    Me.EditConfig_5.CNumRightMove = CType(13, Long)
    Me.EditConfig_5.CRange = "(30-1000)V"
    Me.EditConfig_5.CRangeRightMove = CType(0, Long)
    Me.EditConfig_5.CTrackMax = 1000
    Me.EditConfig_5.CTrackMin = 30
    Me.EditConfig_5.CUnit = "V"
    Me.EditConfig_5.CValue = CType(30, Long)
    Me.EditConfig_5.CView = "CView"
    Me.EditConfig_5.CViewStyle = UserControl.EditConfig_.CVType.Num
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
    Me.EditConfig_4.CNumRightMove = CType(13, Long)
    Me.EditConfig_4.CRange = "(30-30000)V"
    Me.EditConfig_4.CRangeRightMove = CType(0, Long)
    Me.EditConfig_4.CTrackMax = 30000
    Me.EditConfig_4.CTrackMin = 30
    Me.EditConfig_4.CUnit = "V"
    Me.EditConfig_4.CValue = CType(30, Long)
    Me.EditConfig_4.CView = "CView"
    Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.Num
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
    Me.Panel2.Controls.Add(Me.CheckBox5)
    Me.Panel2.Controls.Add(Me.CheckBox2)
    Me.Panel2.Controls.Add(Me.EditConfig_2)
    Me.Panel2.Controls.Add(Me.EditConfig_sfdjxx_dzeddy)
    Me.Panel2.Controls.Add(Me.EditConfig_6)
    Me.Panel2.Controls.Add(Me.EditConfig_3)
    Me.Panel2.Controls.Add(Me.EditConfig_1)
    Me.Panel2.Controls.Add(Me.ComboBox0)
    Me.Panel2.Controls.Add(Me.Label0)
    resources.ApplyResources(Me.Panel2, "Panel2")
    Me.Panel2.ForeColor = System.Drawing.Color.Black
    Me.Panel2.Name = "Panel2"
    '
    'CheckBox5
    '
    resources.ApplyResources(Me.CheckBox5, "CheckBox5")
    Me.CheckBox5.ForeColor = System.Drawing.Color.Black
    Me.CheckBox5.Name = "CheckBox5"
    Me.CheckBox5.UseVisualStyleBackColor = True
    '
    'CheckBox2
    '
    resources.ApplyResources(Me.CheckBox2, "CheckBox2")
    Me.CheckBox2.ForeColor = System.Drawing.Color.Black
    Me.CheckBox2.Name = "CheckBox2"
    Me.CheckBox2.UseVisualStyleBackColor = True
    '
    'EditConfig_2
    '
    Me.EditConfig_2.CName = "带载频率"
    Me.EditConfig_2.CNTScale = CType(1, Long)
    Me.EditConfig_2.CNumIncrement = 1
    Me.EditConfig_2.CNumMax = 200
    Me.EditConfig_2.CNumMin = 0
    Me.EditConfig_2.CNumPoint = 0
    Me.EditConfig_2.CNumRightMove = CType(10, Long)
    Me.EditConfig_2.CRange = "(0-200)%"
    Me.EditConfig_2.CRangeRightMove = CType(15, Long)
    Me.EditConfig_2.CTrackMax = 200
    Me.EditConfig_2.CTrackMin = 0
    Me.EditConfig_2.CUnit = "%"
    Me.EditConfig_2.CValue = CType(10, Long)
    Me.EditConfig_2.CView = "CView"
    Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.Num
    resources.ApplyResources(Me.EditConfig_2, "EditConfig_2")
    Me.EditConfig_2.Name = "EditConfig_2"
    '
    'EditConfig_sfdjxx_dzeddy
    '
    Me.EditConfig_sfdjxx_dzeddy.CName = "带载额定电压"
    Me.EditConfig_sfdjxx_dzeddy.CNTScale = CType(1, Long)
    Me.EditConfig_sfdjxx_dzeddy.CNumIncrement = 1
    Me.EditConfig_sfdjxx_dzeddy.CNumMax = 200
    Me.EditConfig_sfdjxx_dzeddy.CNumMin = 0
    Me.EditConfig_sfdjxx_dzeddy.CNumPoint = 0
    Me.EditConfig_sfdjxx_dzeddy.CNumRightMove = CType(10, Long)
    Me.EditConfig_sfdjxx_dzeddy.CRange = "(0-200)%"
    Me.EditConfig_sfdjxx_dzeddy.CRangeRightMove = CType(15, Long)
    Me.EditConfig_sfdjxx_dzeddy.CTrackMax = 200
    Me.EditConfig_sfdjxx_dzeddy.CTrackMin = 0
    Me.EditConfig_sfdjxx_dzeddy.CUnit = "%"
    Me.EditConfig_sfdjxx_dzeddy.CValue = CType(0, Long)
    Me.EditConfig_sfdjxx_dzeddy.CView = "CView"
    Me.EditConfig_sfdjxx_dzeddy.CViewStyle = UserControl.EditConfig_.CVType.Num
    resources.ApplyResources(Me.EditConfig_sfdjxx_dzeddy, "EditConfig_sfdjxx_dzeddy")
    Me.EditConfig_sfdjxx_dzeddy.Name = "EditConfig_sfdjxx_dzeddy"
    '
    'EditConfig_6
    '
    Me.EditConfig_6.CName = "发电额定频率"
    Me.EditConfig_6.CNTScale = CType(10, Long)
    Me.EditConfig_6.CNumIncrement = CType(0.1, Double)
    Me.EditConfig_6.CNumMax = 600
    Me.EditConfig_6.CNumMin = 10
    Me.EditConfig_6.CNumPoint = 1
    Me.EditConfig_6.CNumRightMove = CType(13, Long)
    Me.EditConfig_6.CRange = "(10-600.0)Hz"
    Me.EditConfig_6.CRangeRightMove = CType(0, Long)
    Me.EditConfig_6.CTrackMax = 6000
    Me.EditConfig_6.CTrackMin = 100
    Me.EditConfig_6.CUnit = "Hz"
    Me.EditConfig_6.CValue = CType(100, Long)
    Me.EditConfig_6.CView = "CView"
    Me.EditConfig_6.CViewStyle = UserControl.EditConfig_.CVType.Num
    resources.ApplyResources(Me.EditConfig_6, "EditConfig_6")
    Me.EditConfig_6.Name = "EditConfig_6"
    '
    'EditConfig_3
    '
    Me.EditConfig_3.CName = "发电额定电压"
    Me.EditConfig_3.CNTScale = CType(1, Long)
    Me.EditConfig_3.CNumIncrement = 1
    Me.EditConfig_3.CNumMax = 30000
    Me.EditConfig_3.CNumMin = 30
    Me.EditConfig_3.CNumPoint = 0
    Me.EditConfig_3.CNumRightMove = CType(13, Long)
    Me.EditConfig_3.CRange = "(30-30000)V"
    Me.EditConfig_3.CRangeRightMove = CType(0, Long)
    Me.EditConfig_3.CTrackMax = 30000
    Me.EditConfig_3.CTrackMin = 30
    Me.EditConfig_3.CUnit = "V"
    Me.EditConfig_3.CValue = CType(30, Long)
    Me.EditConfig_3.CView = "CView"
    Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.Num
    resources.ApplyResources(Me.EditConfig_3, "EditConfig_3")
    Me.EditConfig_3.Name = "EditConfig_3"
    '
    'EditConfig_1
    '
    Me.EditConfig_1.CName = "发电机极数"
    Me.EditConfig_1.CNTScale = CType(1, Long)
    Me.EditConfig_1.CNumIncrement = 2
    Me.EditConfig_1.CNumMax = 64
    Me.EditConfig_1.CNumMin = 2
    Me.EditConfig_1.CNumPoint = 0
    Me.EditConfig_1.CNumRightMove = CType(13, Long)
    Me.EditConfig_1.CRange = "(2-64)"
    Me.EditConfig_1.CRangeRightMove = CType(15, Long)
    Me.EditConfig_1.CTrackMax = 64
    Me.EditConfig_1.CTrackMin = 2
    Me.EditConfig_1.CUnit = ""
    Me.EditConfig_1.CValue = CType(2, Long)
    Me.EditConfig_1.CView = "CView"
    Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.Num
    resources.ApplyResources(Me.EditConfig_1, "EditConfig_1")
    Me.EditConfig_1.Name = "EditConfig_1"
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
    'Frm_Gens
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.Panel1)
    Me.Name = "Frm_Gens"
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.Panel7.ResumeLayout(False)
    Me.GroupBox6.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents EditConfig_3 As UserControl.EditConfig_
  Friend WithEvents EditConfig_1 As UserControl.EditConfig_
  Friend WithEvents EditConfig_6 As UserControl.EditConfig_
  Friend WithEvents ComboBox0 As System.Windows.Forms.ComboBox
  Friend WithEvents Label0 As System.Windows.Forms.Label
  Friend WithEvents EditConfig_sfdjxx_dzeddy As UserControl.EditConfig_
  Friend WithEvents EditConfig_2 As UserControl.EditConfig_
  Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Panel7 As System.Windows.Forms.Panel
  Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
  Friend WithEvents EditConfig_5 As UserControl.EditConfig_
  Friend WithEvents EditConfig_4 As UserControl.EditConfig_
#End Region
End Class
