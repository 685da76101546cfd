<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Maintenance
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Maintenance))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboAction1B = New System.Windows.Forms.ComboBox()
        Me.cboAction1A = New System.Windows.Forms.ComboBox()
        Me.cboAction1 = New System.Windows.Forms.ComboBox()
        Me.lblWHT_View1 = New System.Windows.Forms.Label()
        Me.lblWH_View1B = New System.Windows.Forms.Label()
        Me.lblWH_View1A = New System.Windows.Forms.Label()
        Me.lblWH_View1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudTime1B = New System.Windows.Forms.NumericUpDown()
        Me.nudTime1A = New System.Windows.Forms.NumericUpDown()
        Me.nudTime1 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtBQ1 = New System.Windows.Forms.TextBox()
        Me.chkReset1 = New System.Windows.Forms.CheckBox()
        Me.cboClockType1 = New System.Windows.Forms.ComboBox()
        Me.lblWH_Clock1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkWH1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cboAction3B = New System.Windows.Forms.ComboBox()
        Me.cboAction3A = New System.Windows.Forms.ComboBox()
        Me.cboAction3 = New System.Windows.Forms.ComboBox()
        Me.lblWH_View3B = New System.Windows.Forms.Label()
        Me.lblWH_View3A = New System.Windows.Forms.Label()
        Me.lblWHT_View3 = New System.Windows.Forms.Label()
        Me.lblWH_View3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.nudTime3B = New System.Windows.Forms.NumericUpDown()
        Me.nudTime3A = New System.Windows.Forms.NumericUpDown()
        Me.nudTime3 = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtBQ3 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.chkReset3 = New System.Windows.Forms.CheckBox()
        Me.cboClockType3 = New System.Windows.Forms.ComboBox()
        Me.lblWH_Clock3 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.chkWH3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboAction2B = New System.Windows.Forms.ComboBox()
        Me.cboAction2A = New System.Windows.Forms.ComboBox()
        Me.cboAction2 = New System.Windows.Forms.ComboBox()
        Me.lblWH_View2B = New System.Windows.Forms.Label()
        Me.lblWH_View2A = New System.Windows.Forms.Label()
        Me.lblWHT_View2 = New System.Windows.Forms.Label()
        Me.lblWH_View2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudTime2B = New System.Windows.Forms.NumericUpDown()
        Me.nudTime2A = New System.Windows.Forms.NumericUpDown()
        Me.nudTime2 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtBQ2 = New System.Windows.Forms.TextBox()
        Me.chkReset2 = New System.Windows.Forms.CheckBox()
        Me.cboClockType2 = New System.Windows.Forms.ComboBox()
        Me.lblWH_Clock2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkWH2 = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nudTime1B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTime1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.nudTime3B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTime3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTime3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.nudTime2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTime2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Font = Nothing
        Me.Panel3.Name = "Panel3"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.chkWH1)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.cboAction1B)
        Me.Panel4.Controls.Add(Me.cboAction1A)
        Me.Panel4.Controls.Add(Me.cboAction1)
        Me.Panel4.Controls.Add(Me.lblWHT_View1)
        Me.Panel4.Controls.Add(Me.lblWH_View1B)
        Me.Panel4.Controls.Add(Me.lblWH_View1A)
        Me.Panel4.Controls.Add(Me.lblWH_View1)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.nudTime1B)
        Me.Panel4.Controls.Add(Me.nudTime1A)
        Me.Panel4.Controls.Add(Me.nudTime1)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtBQ1)
        Me.Panel4.Controls.Add(Me.chkReset1)
        Me.Panel4.Controls.Add(Me.cboClockType1)
        Me.Panel4.Controls.Add(Me.lblWH_Clock1)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Font = Nothing
        Me.Panel4.Name = "Panel4"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'cboAction1B
        '
        Me.cboAction1B.AccessibleDescription = Nothing
        Me.cboAction1B.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction1B, "cboAction1B")
        Me.cboAction1B.BackgroundImage = Nothing
        Me.cboAction1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction1B.FormattingEnabled = True
        Me.cboAction1B.Name = "cboAction1B"
        '
        'cboAction1A
        '
        Me.cboAction1A.AccessibleDescription = Nothing
        Me.cboAction1A.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction1A, "cboAction1A")
        Me.cboAction1A.BackgroundImage = Nothing
        Me.cboAction1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction1A.FormattingEnabled = True
        Me.cboAction1A.Name = "cboAction1A"
        '
        'cboAction1
        '
        Me.cboAction1.AccessibleDescription = Nothing
        Me.cboAction1.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction1, "cboAction1")
        Me.cboAction1.BackgroundImage = Nothing
        Me.cboAction1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction1.FormattingEnabled = True
        Me.cboAction1.Name = "cboAction1"
        '
        'lblWHT_View1
        '
        Me.lblWHT_View1.AccessibleDescription = Nothing
        Me.lblWHT_View1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWHT_View1, "lblWHT_View1")
        Me.lblWHT_View1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblWHT_View1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWHT_View1.Name = "lblWHT_View1"
        '
        'lblWH_View1B
        '
        Me.lblWH_View1B.AccessibleDescription = Nothing
        Me.lblWH_View1B.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View1B, "lblWH_View1B")
        Me.lblWH_View1B.BackColor = System.Drawing.Color.Yellow
        Me.lblWH_View1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View1B.Name = "lblWH_View1B"
        '
        'lblWH_View1A
        '
        Me.lblWH_View1A.AccessibleDescription = Nothing
        Me.lblWH_View1A.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View1A, "lblWH_View1A")
        Me.lblWH_View1A.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblWH_View1A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View1A.Name = "lblWH_View1A"
        '
        'lblWH_View1
        '
        Me.lblWH_View1.AccessibleDescription = Nothing
        Me.lblWH_View1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View1, "lblWH_View1")
        Me.lblWH_View1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWH_View1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View1.Name = "lblWH_View1"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'nudTime1B
        '
        Me.nudTime1B.AccessibleDescription = Nothing
        Me.nudTime1B.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime1B, "nudTime1B")
        Me.nudTime1B.Font = Nothing
        Me.nudTime1B.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime1B.Name = "nudTime1B"
        '
        'nudTime1A
        '
        Me.nudTime1A.AccessibleDescription = Nothing
        Me.nudTime1A.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime1A, "nudTime1A")
        Me.nudTime1A.Font = Nothing
        Me.nudTime1A.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime1A.Name = "nudTime1A"
        '
        'nudTime1
        '
        Me.nudTime1.AccessibleDescription = Nothing
        Me.nudTime1.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime1, "nudTime1")
        Me.nudTime1.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime1.Name = "nudTime1"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'txtBQ1
        '
        Me.txtBQ1.AccessibleDescription = Nothing
        Me.txtBQ1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtBQ1, "txtBQ1")
        Me.txtBQ1.BackgroundImage = Nothing
        Me.txtBQ1.Name = "txtBQ1"
        '
        'chkReset1
        '
        Me.chkReset1.AccessibleDescription = Nothing
        Me.chkReset1.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReset1, "chkReset1")
        Me.chkReset1.BackgroundImage = Nothing
        Me.chkReset1.Name = "chkReset1"
        Me.chkReset1.UseVisualStyleBackColor = True
        '
        'cboClockType1
        '
        Me.cboClockType1.AccessibleDescription = Nothing
        Me.cboClockType1.AccessibleName = Nothing
        resources.ApplyResources(Me.cboClockType1, "cboClockType1")
        Me.cboClockType1.BackgroundImage = Nothing
        Me.cboClockType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClockType1.FormattingEnabled = True
        Me.cboClockType1.Name = "cboClockType1"
        '
        'lblWH_Clock1
        '
        Me.lblWH_Clock1.AccessibleDescription = Nothing
        Me.lblWH_Clock1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_Clock1, "lblWH_Clock1")
        Me.lblWH_Clock1.ForeColor = System.Drawing.Color.Black
        Me.lblWH_Clock1.Name = "lblWH_Clock1"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'chkWH1
        '
        Me.chkWH1.AccessibleDescription = Nothing
        Me.chkWH1.AccessibleName = Nothing
        resources.ApplyResources(Me.chkWH1, "chkWH1")
        Me.chkWH1.BackgroundImage = Nothing
        Me.chkWH1.Checked = True
        Me.chkWH1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWH1.ForeColor = System.Drawing.Color.Blue
        Me.chkWH1.Name = "chkWH1"
        Me.chkWH1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Controls.Add(Me.chkWH3)
        Me.GroupBox5.Font = Nothing
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.AccessibleDescription = Nothing
        Me.Panel6.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.BackgroundImage = Nothing
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Controls.Add(Me.cboAction3B)
        Me.Panel6.Controls.Add(Me.cboAction3A)
        Me.Panel6.Controls.Add(Me.cboAction3)
        Me.Panel6.Controls.Add(Me.lblWH_View3B)
        Me.Panel6.Controls.Add(Me.lblWH_View3A)
        Me.Panel6.Controls.Add(Me.lblWHT_View3)
        Me.Panel6.Controls.Add(Me.lblWH_View3)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Panel6.Controls.Add(Me.Label38)
        Me.Panel6.Controls.Add(Me.Label39)
        Me.Panel6.Controls.Add(Me.nudTime3B)
        Me.Panel6.Controls.Add(Me.nudTime3A)
        Me.Panel6.Controls.Add(Me.nudTime3)
        Me.Panel6.Controls.Add(Me.Label40)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.Label41)
        Me.Panel6.Controls.Add(Me.txtBQ3)
        Me.Panel6.Controls.Add(Me.Label43)
        Me.Panel6.Controls.Add(Me.chkReset3)
        Me.Panel6.Controls.Add(Me.cboClockType3)
        Me.Panel6.Controls.Add(Me.lblWH_Clock3)
        Me.Panel6.Controls.Add(Me.Label35)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.Label36)
        Me.Panel6.Font = Nothing
        Me.Panel6.Name = "Panel6"
        '
        'Label33
        '
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Name = "Label33"
        '
        'cboAction3B
        '
        Me.cboAction3B.AccessibleDescription = Nothing
        Me.cboAction3B.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction3B, "cboAction3B")
        Me.cboAction3B.BackgroundImage = Nothing
        Me.cboAction3B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction3B.FormattingEnabled = True
        Me.cboAction3B.Name = "cboAction3B"
        '
        'cboAction3A
        '
        Me.cboAction3A.AccessibleDescription = Nothing
        Me.cboAction3A.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction3A, "cboAction3A")
        Me.cboAction3A.BackgroundImage = Nothing
        Me.cboAction3A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction3A.FormattingEnabled = True
        Me.cboAction3A.Name = "cboAction3A"
        '
        'cboAction3
        '
        Me.cboAction3.AccessibleDescription = Nothing
        Me.cboAction3.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction3, "cboAction3")
        Me.cboAction3.BackgroundImage = Nothing
        Me.cboAction3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction3.FormattingEnabled = True
        Me.cboAction3.Name = "cboAction3"
        '
        'lblWH_View3B
        '
        Me.lblWH_View3B.AccessibleDescription = Nothing
        Me.lblWH_View3B.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View3B, "lblWH_View3B")
        Me.lblWH_View3B.BackColor = System.Drawing.Color.Yellow
        Me.lblWH_View3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View3B.Name = "lblWH_View3B"
        '
        'lblWH_View3A
        '
        Me.lblWH_View3A.AccessibleDescription = Nothing
        Me.lblWH_View3A.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View3A, "lblWH_View3A")
        Me.lblWH_View3A.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblWH_View3A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View3A.Name = "lblWH_View3A"
        '
        'lblWHT_View3
        '
        Me.lblWHT_View3.AccessibleDescription = Nothing
        Me.lblWHT_View3.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWHT_View3, "lblWHT_View3")
        Me.lblWHT_View3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblWHT_View3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWHT_View3.Name = "lblWHT_View3"
        '
        'lblWH_View3
        '
        Me.lblWH_View3.AccessibleDescription = Nothing
        Me.lblWH_View3.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View3, "lblWH_View3")
        Me.lblWH_View3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWH_View3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View3.Name = "lblWH_View3"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label37
        '
        Me.Label37.AccessibleDescription = Nothing
        Me.Label37.AccessibleName = Nothing
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Font = Nothing
        Me.Label37.Name = "Label37"
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = Nothing
        Me.Label38.AccessibleName = Nothing
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Font = Nothing
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = Nothing
        Me.Label39.AccessibleName = Nothing
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Font = Nothing
        Me.Label39.Name = "Label39"
        '
        'nudTime3B
        '
        Me.nudTime3B.AccessibleDescription = Nothing
        Me.nudTime3B.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime3B, "nudTime3B")
        Me.nudTime3B.Font = Nothing
        Me.nudTime3B.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime3B.Name = "nudTime3B"
        '
        'nudTime3A
        '
        Me.nudTime3A.AccessibleDescription = Nothing
        Me.nudTime3A.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime3A, "nudTime3A")
        Me.nudTime3A.Font = Nothing
        Me.nudTime3A.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime3A.Name = "nudTime3A"
        '
        'nudTime3
        '
        Me.nudTime3.AccessibleDescription = Nothing
        Me.nudTime3.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime3, "nudTime3")
        Me.nudTime3.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime3.Name = "nudTime3"
        '
        'Label40
        '
        Me.Label40.AccessibleDescription = Nothing
        Me.Label40.AccessibleName = Nothing
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Font = Nothing
        Me.Label40.Name = "Label40"
        '
        'Label44
        '
        Me.Label44.AccessibleDescription = Nothing
        Me.Label44.AccessibleName = Nothing
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label41
        '
        Me.Label41.AccessibleDescription = Nothing
        Me.Label41.AccessibleName = Nothing
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'txtBQ3
        '
        Me.txtBQ3.AccessibleDescription = Nothing
        Me.txtBQ3.AccessibleName = Nothing
        resources.ApplyResources(Me.txtBQ3, "txtBQ3")
        Me.txtBQ3.BackgroundImage = Nothing
        Me.txtBQ3.Name = "txtBQ3"
        '
        'Label43
        '
        Me.Label43.AccessibleDescription = Nothing
        Me.Label43.AccessibleName = Nothing
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'chkReset3
        '
        Me.chkReset3.AccessibleDescription = Nothing
        Me.chkReset3.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReset3, "chkReset3")
        Me.chkReset3.BackgroundImage = Nothing
        Me.chkReset3.Name = "chkReset3"
        Me.chkReset3.UseVisualStyleBackColor = True
        '
        'cboClockType3
        '
        Me.cboClockType3.AccessibleDescription = Nothing
        Me.cboClockType3.AccessibleName = Nothing
        resources.ApplyResources(Me.cboClockType3, "cboClockType3")
        Me.cboClockType3.BackgroundImage = Nothing
        Me.cboClockType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClockType3.FormattingEnabled = True
        Me.cboClockType3.Name = "cboClockType3"
        '
        'lblWH_Clock3
        '
        Me.lblWH_Clock3.AccessibleDescription = Nothing
        Me.lblWH_Clock3.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_Clock3, "lblWH_Clock3")
        Me.lblWH_Clock3.ForeColor = System.Drawing.Color.Black
        Me.lblWH_Clock3.Name = "lblWH_Clock3"
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = Nothing
        Me.Label35.AccessibleName = Nothing
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label42
        '
        Me.Label42.AccessibleDescription = Nothing
        Me.Label42.AccessibleName = Nothing
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'chkWH3
        '
        Me.chkWH3.AccessibleDescription = Nothing
        Me.chkWH3.AccessibleName = Nothing
        resources.ApplyResources(Me.chkWH3, "chkWH3")
        Me.chkWH3.BackgroundImage = Nothing
        Me.chkWH3.Checked = True
        Me.chkWH3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWH3.ForeColor = System.Drawing.Color.Blue
        Me.chkWH3.Name = "chkWH3"
        Me.chkWH3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.chkWH2)
        Me.GroupBox4.Font = Nothing
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.AccessibleDescription = Nothing
        Me.Panel5.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackgroundImage = Nothing
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.cboAction2B)
        Me.Panel5.Controls.Add(Me.cboAction2A)
        Me.Panel5.Controls.Add(Me.cboAction2)
        Me.Panel5.Controls.Add(Me.lblWH_View2B)
        Me.Panel5.Controls.Add(Me.lblWH_View2A)
        Me.Panel5.Controls.Add(Me.lblWHT_View2)
        Me.Panel5.Controls.Add(Me.lblWH_View2)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.nudTime2B)
        Me.Panel5.Controls.Add(Me.nudTime2A)
        Me.Panel5.Controls.Add(Me.nudTime2)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.txtBQ2)
        Me.Panel5.Controls.Add(Me.chkReset2)
        Me.Panel5.Controls.Add(Me.cboClockType2)
        Me.Panel5.Controls.Add(Me.lblWH_Clock2)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Font = Nothing
        Me.Panel5.Name = "Panel5"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Name = "Label19"
        '
        'cboAction2B
        '
        Me.cboAction2B.AccessibleDescription = Nothing
        Me.cboAction2B.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction2B, "cboAction2B")
        Me.cboAction2B.BackgroundImage = Nothing
        Me.cboAction2B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction2B.FormattingEnabled = True
        Me.cboAction2B.Name = "cboAction2B"
        '
        'cboAction2A
        '
        Me.cboAction2A.AccessibleDescription = Nothing
        Me.cboAction2A.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction2A, "cboAction2A")
        Me.cboAction2A.BackgroundImage = Nothing
        Me.cboAction2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction2A.FormattingEnabled = True
        Me.cboAction2A.Name = "cboAction2A"
        '
        'cboAction2
        '
        Me.cboAction2.AccessibleDescription = Nothing
        Me.cboAction2.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAction2, "cboAction2")
        Me.cboAction2.BackgroundImage = Nothing
        Me.cboAction2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction2.FormattingEnabled = True
        Me.cboAction2.Name = "cboAction2"
        '
        'lblWH_View2B
        '
        Me.lblWH_View2B.AccessibleDescription = Nothing
        Me.lblWH_View2B.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View2B, "lblWH_View2B")
        Me.lblWH_View2B.BackColor = System.Drawing.Color.Yellow
        Me.lblWH_View2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View2B.Name = "lblWH_View2B"
        '
        'lblWH_View2A
        '
        Me.lblWH_View2A.AccessibleDescription = Nothing
        Me.lblWH_View2A.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View2A, "lblWH_View2A")
        Me.lblWH_View2A.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblWH_View2A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View2A.Name = "lblWH_View2A"
        '
        'lblWHT_View2
        '
        Me.lblWHT_View2.AccessibleDescription = Nothing
        Me.lblWHT_View2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWHT_View2, "lblWHT_View2")
        Me.lblWHT_View2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblWHT_View2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWHT_View2.Name = "lblWHT_View2"
        '
        'lblWH_View2
        '
        Me.lblWH_View2.AccessibleDescription = Nothing
        Me.lblWH_View2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_View2, "lblWH_View2")
        Me.lblWH_View2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWH_View2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWH_View2.Name = "lblWH_View2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Font = Nothing
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Font = Nothing
        Me.Label25.Name = "Label25"
        '
        'nudTime2B
        '
        Me.nudTime2B.AccessibleDescription = Nothing
        Me.nudTime2B.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime2B, "nudTime2B")
        Me.nudTime2B.Font = Nothing
        Me.nudTime2B.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime2B.Name = "nudTime2B"
        '
        'nudTime2A
        '
        Me.nudTime2A.AccessibleDescription = Nothing
        Me.nudTime2A.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime2A, "nudTime2A")
        Me.nudTime2A.Font = Nothing
        Me.nudTime2A.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime2A.Name = "nudTime2A"
        '
        'nudTime2
        '
        Me.nudTime2.AccessibleDescription = Nothing
        Me.nudTime2.AccessibleName = Nothing
        resources.ApplyResources(Me.nudTime2, "nudTime2")
        Me.nudTime2.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTime2.Name = "nudTime2"
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Font = Nothing
        Me.Label26.Name = "Label26"
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = Nothing
        Me.Label34.AccessibleName = Nothing
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'txtBQ2
        '
        Me.txtBQ2.AccessibleDescription = Nothing
        Me.txtBQ2.AccessibleName = Nothing
        resources.ApplyResources(Me.txtBQ2, "txtBQ2")
        Me.txtBQ2.BackgroundImage = Nothing
        Me.txtBQ2.Name = "txtBQ2"
        '
        'chkReset2
        '
        Me.chkReset2.AccessibleDescription = Nothing
        Me.chkReset2.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReset2, "chkReset2")
        Me.chkReset2.BackgroundImage = Nothing
        Me.chkReset2.Name = "chkReset2"
        Me.chkReset2.UseVisualStyleBackColor = True
        '
        'cboClockType2
        '
        Me.cboClockType2.AccessibleDescription = Nothing
        Me.cboClockType2.AccessibleName = Nothing
        resources.ApplyResources(Me.cboClockType2, "cboClockType2")
        Me.cboClockType2.BackgroundImage = Nothing
        Me.cboClockType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClockType2.FormattingEnabled = True
        Me.cboClockType2.Name = "cboClockType2"
        '
        'lblWH_Clock2
        '
        Me.lblWH_Clock2.AccessibleDescription = Nothing
        Me.lblWH_Clock2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWH_Clock2, "lblWH_Clock2")
        Me.lblWH_Clock2.ForeColor = System.Drawing.Color.Black
        Me.lblWH_Clock2.Name = "lblWH_Clock2"
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'chkWH2
        '
        Me.chkWH2.AccessibleDescription = Nothing
        Me.chkWH2.AccessibleName = Nothing
        resources.ApplyResources(Me.chkWH2, "chkWH2")
        Me.chkWH2.BackgroundImage = Nothing
        Me.chkWH2.Checked = True
        Me.chkWH2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWH2.ForeColor = System.Drawing.Color.Blue
        Me.chkWH2.Name = "chkWH2"
        Me.chkWH2.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Frm_Maintenance
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Panel3)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.Name = "Frm_Maintenance"
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nudTime1B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTime1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTime1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.nudTime3B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTime3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTime3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.nudTime2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTime2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTime2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkWH1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboClockType1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_Clock1 As System.Windows.Forms.Label
    Friend WithEvents chkReset1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtBQ1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboAction1B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction1A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_View1B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View1A As System.Windows.Forms.Label
    Friend WithEvents lblWH_View1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudTime1B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime1A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboAction3B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction3A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_View3B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View3A As System.Windows.Forms.Label
    Friend WithEvents lblWH_View3 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents nudTime3B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime3A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtBQ3 As System.Windows.Forms.TextBox
    Friend WithEvents chkReset3 As System.Windows.Forms.CheckBox
    Friend WithEvents cboClockType3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_Clock3 As System.Windows.Forms.Label
    Friend WithEvents chkWH3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboAction2B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction2A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_View2B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View2A As System.Windows.Forms.Label
    Friend WithEvents lblWH_View2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents nudTime2B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime2A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtBQ2 As System.Windows.Forms.TextBox
    Friend WithEvents chkReset2 As System.Windows.Forms.CheckBox
    Friend WithEvents cboClockType2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_Clock2 As System.Windows.Forms.Label
    Friend WithEvents chkWH2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblWHT_View1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblWHT_View2 As System.Windows.Forms.Label
    Friend WithEvents lblWHT_View3 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
