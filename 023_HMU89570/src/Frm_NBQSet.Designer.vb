<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_NBQSet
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(754, 333)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.EditConfig_2)
        Me.GroupBox3.Controls.Add(Me.EditConfig_1)
        Me.GroupBox3.Controls.Add(Me.ComboBox8)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.ComboBox5)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.ComboBox6)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.EditConfig_11)
        Me.GroupBox3.Controls.Add(Me.EditConfig_12)
        Me.GroupBox3.Controls.Add(Me.EditConfig_10)
        Me.GroupBox3.Controls.Add(Me.EditConfig_9)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(27, 29)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(715, 289)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "逆变器设置"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(150, 198)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(149, 22)
        Me.ComboBox8.TabIndex = 57
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(19, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 18)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "通信端口"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(150, 82)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(149, 22)
        Me.ComboBox5.TabIndex = 53
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(19, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 18)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "逆变器型号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(150, 169)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(149, 22)
        Me.ComboBox6.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(19, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 18)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "通信失败动作"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "通信失败延时"
        Me.EditConfig_11.CNTScale = CType(1, Short)
        Me.EditConfig_11.CNumIncrement = 1.0R
        Me.EditConfig_11.CNumMax = 3600.0R
        Me.EditConfig_11.CNumMin = 0.0R
        Me.EditConfig_11.CNumPoint = 0.0R
        Me.EditConfig_11.CNumRightMove = CType(5, Short)
        Me.EditConfig_11.CRange = "(0-3600)s"
        Me.EditConfig_11.CRangeRightMove = CType(0, Short)
        Me.EditConfig_11.CTrackMax = 3600.0R
        Me.EditConfig_11.CTrackMin = 0.0R
        Me.EditConfig_11.CUnit = "s"
        Me.EditConfig_11.CValue = CType(1, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.CNumText
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(19, 137)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_11.TabIndex = 49
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "逆变器通信ID"
        Me.EditConfig_12.CNTScale = CType(1, Short)
        Me.EditConfig_12.CNumIncrement = 1.0R
        Me.EditConfig_12.CNumMax = 254.0R
        Me.EditConfig_12.CNumMin = 1.0R
        Me.EditConfig_12.CNumPoint = 0.0R
        Me.EditConfig_12.CNumRightMove = CType(5, Short)
        Me.EditConfig_12.CRange = "(1-254)"
        Me.EditConfig_12.CRangeRightMove = CType(0, Short)
        Me.EditConfig_12.CTrackMax = 254.0R
        Me.EditConfig_12.CTrackMin = 1.0R
        Me.EditConfig_12.CUnit = ""
        Me.EditConfig_12.CValue = CType(1, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.CNumText
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(19, 108)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_12.TabIndex = 48
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "额定无功"
        Me.EditConfig_10.CNTScale = CType(1, Short)
        Me.EditConfig_10.CNumIncrement = 1.0R
        Me.EditConfig_10.CNumMax = 6000.0R
        Me.EditConfig_10.CNumMin = 0.0R
        Me.EditConfig_10.CNumPoint = 0.0R
        Me.EditConfig_10.CNumRightMove = CType(5, Short)
        Me.EditConfig_10.CRange = "(0-6000)kvar"
        Me.EditConfig_10.CRangeRightMove = CType(0, Short)
        Me.EditConfig_10.CTrackMax = 6000.0R
        Me.EditConfig_10.CTrackMin = 0.0R
        Me.EditConfig_10.CUnit = "kvar"
        Me.EditConfig_10.CValue = CType(1, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = UserControl.EditConfig_.CVType.CNumText
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(20, 50)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_10.TabIndex = 36
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "额定有功"
        Me.EditConfig_9.CNTScale = CType(1, Short)
        Me.EditConfig_9.CNumIncrement = 1.0R
        Me.EditConfig_9.CNumMax = 6000.0R
        Me.EditConfig_9.CNumMin = 0.0R
        Me.EditConfig_9.CNumPoint = 0.0R
        Me.EditConfig_9.CNumRightMove = CType(5, Short)
        Me.EditConfig_9.CRange = "(0-6000)kW"
        Me.EditConfig_9.CRangeRightMove = CType(0, Short)
        Me.EditConfig_9.CTrackMax = 6000.0R
        Me.EditConfig_9.CTrackMin = 0.0R
        Me.EditConfig_9.CUnit = "kW"
        Me.EditConfig_9.CValue = CType(1, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = UserControl.EditConfig_.CVType.CNumText
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(19, 22)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_9.TabIndex = 35
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "变送器个数"
        Me.EditConfig_1.CNTScale = CType(1, Short)
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 4.0R
        Me.EditConfig_1.CNumMin = 1.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CNumRightMove = CType(5, Short)
        Me.EditConfig_1.CRange = "(1-4)"
        Me.EditConfig_1.CRangeRightMove = CType(0, Short)
        Me.EditConfig_1.CTrackMax = 4.0R
        Me.EditConfig_1.CTrackMin = 1.0R
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CNumText
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(19, 223)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_1.TabIndex = 58
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "直流通道"
        Me.EditConfig_2.CNTScale = CType(1, Short)
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 4.0R
        Me.EditConfig_2.CNumMin = 1.0R
        Me.EditConfig_2.CNumPoint = 0.0R
        Me.EditConfig_2.CNumRightMove = CType(5, Short)
        Me.EditConfig_2.CRange = "(1-4)"
        Me.EditConfig_2.CRangeRightMove = CType(0, Short)
        Me.EditConfig_2.CTrackMax = 4.0R
        Me.EditConfig_2.CTrackMin = 1.0R
        Me.EditConfig_2.CUnit = ""
        Me.EditConfig_2.CValue = CType(1, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CNumText
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(19, 252)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_2.TabIndex = 59
        '
        'Frm_NBQSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 333)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_NBQSet"
        Me.Text = "Frm_NBQSet"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
End Class
