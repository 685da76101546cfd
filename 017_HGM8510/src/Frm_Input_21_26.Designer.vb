<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Input_21_26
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Input_21_26))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._Frame2_16 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblDelay_6 = New System.Windows.Forms.Label()
        Me.cboStr_6 = New System.Windows.Forms.ComboBox()
        Me.cboInput_6 = New System.Windows.Forms.ComboBox()
        Me.cboInputAv_6 = New System.Windows.Forms.ComboBox()
        Me.cboInputRanage_6 = New System.Windows.Forms.ComboBox()
        Me.cboAction_6 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblDelay_5 = New System.Windows.Forms.Label()
        Me.cboStr_5 = New System.Windows.Forms.ComboBox()
        Me.cboInput_5 = New System.Windows.Forms.ComboBox()
        Me.cboInputAv_5 = New System.Windows.Forms.ComboBox()
        Me.cboInputRanage_5 = New System.Windows.Forms.ComboBox()
        Me.cboAction_5 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblDelay_4 = New System.Windows.Forms.Label()
        Me.cboStr_4 = New System.Windows.Forms.ComboBox()
        Me.cboInput_4 = New System.Windows.Forms.ComboBox()
        Me.cboInputAv_4 = New System.Windows.Forms.ComboBox()
        Me.cboInputRanage_4 = New System.Windows.Forms.ComboBox()
        Me.cboAction_4 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblDelay_3 = New System.Windows.Forms.Label()
        Me.cboStr_3 = New System.Windows.Forms.ComboBox()
        Me.cboInput_3 = New System.Windows.Forms.ComboBox()
        Me.cboInputAv_3 = New System.Windows.Forms.ComboBox()
        Me.cboInputRanage_3 = New System.Windows.Forms.ComboBox()
        Me.cboAction_3 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblDelay_2 = New System.Windows.Forms.Label()
        Me.cboStr_2 = New System.Windows.Forms.ComboBox()
        Me.cboInput_2 = New System.Windows.Forms.ComboBox()
        Me.cboInputAv_2 = New System.Windows.Forms.ComboBox()
        Me.cboInputRanage_2 = New System.Windows.Forms.ComboBox()
        Me.cboAction_2 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboInput_1 = New System.Windows.Forms.ComboBox()
        Me.cboInputAv_1 = New System.Windows.Forms.ComboBox()
        Me.lblDelay_1 = New System.Windows.Forms.Label()
        Me.cboStr_1 = New System.Windows.Forms.ComboBox()
        Me.cboInputRanage_1 = New System.Windows.Forms.ComboBox()
        Me.cboAction_1 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me._Frame2_16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me._Frame2_16)
        Me.Panel1.Name = "Panel1"
        '
        '_Frame2_16
        '
        Me._Frame2_16.Controls.Add(Me.Label10)
        Me._Frame2_16.Controls.Add(Me.Label8)
        Me._Frame2_16.Controls.Add(Me.Label1)
        Me._Frame2_16.Controls.Add(Me.Label11)
        Me._Frame2_16.Controls.Add(Me.Label17)
        Me._Frame2_16.Controls.Add(Me.Label24)
        Me._Frame2_16.Controls.Add(Me.Label6)
        Me._Frame2_16.Controls.Add(Me.Label16)
        Me._Frame2_16.Controls.Add(Me.Label15)
        Me._Frame2_16.Controls.Add(Me.Label14)
        Me._Frame2_16.Controls.Add(Me.Label13)
        Me._Frame2_16.Controls.Add(Me.Label12)
        Me._Frame2_16.Controls.Add(Me.GroupBox2)
        Me._Frame2_16.Controls.Add(Me.GroupBox6)
        Me._Frame2_16.Controls.Add(Me.GroupBox5)
        Me._Frame2_16.Controls.Add(Me.GroupBox4)
        Me._Frame2_16.Controls.Add(Me.GroupBox3)
        Me._Frame2_16.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me._Frame2_16, "_Frame2_16")
        Me._Frame2_16.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_16.Name = "_Frame2_16"
        Me._Frame2_16.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Name = "Label14"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblDelay_6)
        Me.GroupBox2.Controls.Add(Me.cboStr_6)
        Me.GroupBox2.Controls.Add(Me.cboInput_6)
        Me.GroupBox2.Controls.Add(Me.cboInputAv_6)
        Me.GroupBox2.Controls.Add(Me.cboInputRanage_6)
        Me.GroupBox2.Controls.Add(Me.cboAction_6)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TrackBar6)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'lblDelay_6
        '
        resources.ApplyResources(Me.lblDelay_6, "lblDelay_6")
        Me.lblDelay_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDelay_6.Name = "lblDelay_6"
        '
        'cboStr_6
        '
        Me.cboStr_6.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        resources.ApplyResources(Me.cboStr_6, "cboStr_6")
        Me.cboStr_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_6.Name = "cboStr_6"
        '
        'cboInput_6
        '
        Me.cboInput_6.BackColor = System.Drawing.SystemColors.Window
        Me.cboInput_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInput_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInput_6, "cboInput_6")
        Me.cboInput_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInput_6.Name = "cboInput_6"
        '
        'cboInputAv_6
        '
        Me.cboInputAv_6.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputAv_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputAv_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputAv_6, "cboInputAv_6")
        Me.cboInputAv_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputAv_6.Name = "cboInputAv_6"
        '
        'cboInputRanage_6
        '
        Me.cboInputRanage_6.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputRanage_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputRanage_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputRanage_6, "cboInputRanage_6")
        Me.cboInputRanage_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputRanage_6.Name = "cboInputRanage_6"
        '
        'cboAction_6
        '
        Me.cboAction_6.BackColor = System.Drawing.SystemColors.Window
        Me.cboAction_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAction_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAction_6, "cboAction_6")
        Me.cboAction_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAction_6.Name = "cboAction_6"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Name = "Label2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Name = "Label4"
        '
        'TrackBar6
        '
        resources.ApplyResources(Me.TrackBar6, "TrackBar6")
        Me.TrackBar6.LargeChange = 1
        Me.TrackBar6.Maximum = 200
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblDelay_5)
        Me.GroupBox6.Controls.Add(Me.cboStr_5)
        Me.GroupBox6.Controls.Add(Me.cboInput_5)
        Me.GroupBox6.Controls.Add(Me.cboInputAv_5)
        Me.GroupBox6.Controls.Add(Me.cboInputRanage_5)
        Me.GroupBox6.Controls.Add(Me.cboAction_5)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.TrackBar5)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'lblDelay_5
        '
        resources.ApplyResources(Me.lblDelay_5, "lblDelay_5")
        Me.lblDelay_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDelay_5.Name = "lblDelay_5"
        '
        'cboStr_5
        '
        Me.cboStr_5.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        resources.ApplyResources(Me.cboStr_5, "cboStr_5")
        Me.cboStr_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_5.Name = "cboStr_5"
        '
        'cboInput_5
        '
        Me.cboInput_5.BackColor = System.Drawing.SystemColors.Window
        Me.cboInput_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInput_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInput_5, "cboInput_5")
        Me.cboInput_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInput_5.Name = "cboInput_5"
        '
        'cboInputAv_5
        '
        Me.cboInputAv_5.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputAv_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputAv_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputAv_5, "cboInputAv_5")
        Me.cboInputAv_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputAv_5.Name = "cboInputAv_5"
        '
        'cboInputRanage_5
        '
        Me.cboInputRanage_5.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputRanage_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputRanage_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputRanage_5, "cboInputRanage_5")
        Me.cboInputRanage_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputRanage_5.Name = "cboInputRanage_5"
        '
        'cboAction_5
        '
        Me.cboAction_5.BackColor = System.Drawing.SystemColors.Window
        Me.cboAction_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAction_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAction_5, "cboAction_5")
        Me.cboAction_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAction_5.Name = "cboAction_5"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Name = "Label23"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Name = "Label9"
        '
        'TrackBar5
        '
        resources.ApplyResources(Me.TrackBar5, "TrackBar5")
        Me.TrackBar5.LargeChange = 1
        Me.TrackBar5.Maximum = 200
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblDelay_4)
        Me.GroupBox5.Controls.Add(Me.cboStr_4)
        Me.GroupBox5.Controls.Add(Me.cboInput_4)
        Me.GroupBox5.Controls.Add(Me.cboInputAv_4)
        Me.GroupBox5.Controls.Add(Me.cboInputRanage_4)
        Me.GroupBox5.Controls.Add(Me.cboAction_4)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.TrackBar4)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'lblDelay_4
        '
        resources.ApplyResources(Me.lblDelay_4, "lblDelay_4")
        Me.lblDelay_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDelay_4.Name = "lblDelay_4"
        '
        'cboStr_4
        '
        Me.cboStr_4.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        resources.ApplyResources(Me.cboStr_4, "cboStr_4")
        Me.cboStr_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_4.Name = "cboStr_4"
        '
        'cboInput_4
        '
        Me.cboInput_4.BackColor = System.Drawing.SystemColors.Window
        Me.cboInput_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInput_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInput_4, "cboInput_4")
        Me.cboInput_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInput_4.Name = "cboInput_4"
        '
        'cboInputAv_4
        '
        Me.cboInputAv_4.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputAv_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputAv_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputAv_4, "cboInputAv_4")
        Me.cboInputAv_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputAv_4.Name = "cboInputAv_4"
        '
        'cboInputRanage_4
        '
        Me.cboInputRanage_4.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputRanage_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputRanage_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputRanage_4, "cboInputRanage_4")
        Me.cboInputRanage_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputRanage_4.Name = "cboInputRanage_4"
        '
        'cboAction_4
        '
        Me.cboAction_4.BackColor = System.Drawing.SystemColors.Window
        Me.cboAction_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAction_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAction_4, "cboAction_4")
        Me.cboAction_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAction_4.Name = "cboAction_4"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Name = "Label22"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Name = "Label7"
        '
        'TrackBar4
        '
        resources.ApplyResources(Me.TrackBar4, "TrackBar4")
        Me.TrackBar4.LargeChange = 1
        Me.TrackBar4.Maximum = 200
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblDelay_3)
        Me.GroupBox4.Controls.Add(Me.cboStr_3)
        Me.GroupBox4.Controls.Add(Me.cboInput_3)
        Me.GroupBox4.Controls.Add(Me.cboInputAv_3)
        Me.GroupBox4.Controls.Add(Me.cboInputRanage_3)
        Me.GroupBox4.Controls.Add(Me.cboAction_3)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TrackBar3)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'lblDelay_3
        '
        resources.ApplyResources(Me.lblDelay_3, "lblDelay_3")
        Me.lblDelay_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDelay_3.Name = "lblDelay_3"
        '
        'cboStr_3
        '
        Me.cboStr_3.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        resources.ApplyResources(Me.cboStr_3, "cboStr_3")
        Me.cboStr_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_3.Name = "cboStr_3"
        '
        'cboInput_3
        '
        Me.cboInput_3.BackColor = System.Drawing.SystemColors.Window
        Me.cboInput_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInput_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInput_3, "cboInput_3")
        Me.cboInput_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInput_3.Name = "cboInput_3"
        '
        'cboInputAv_3
        '
        Me.cboInputAv_3.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputAv_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputAv_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputAv_3, "cboInputAv_3")
        Me.cboInputAv_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputAv_3.Name = "cboInputAv_3"
        '
        'cboInputRanage_3
        '
        Me.cboInputRanage_3.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputRanage_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputRanage_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputRanage_3, "cboInputRanage_3")
        Me.cboInputRanage_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputRanage_3.Name = "cboInputRanage_3"
        '
        'cboAction_3
        '
        Me.cboAction_3.BackColor = System.Drawing.SystemColors.Window
        Me.cboAction_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAction_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAction_3, "cboAction_3")
        Me.cboAction_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAction_3.Name = "cboAction_3"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Name = "Label21"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'TrackBar3
        '
        resources.ApplyResources(Me.TrackBar3, "TrackBar3")
        Me.TrackBar3.LargeChange = 1
        Me.TrackBar3.Maximum = 200
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblDelay_2)
        Me.GroupBox3.Controls.Add(Me.cboStr_2)
        Me.GroupBox3.Controls.Add(Me.cboInput_2)
        Me.GroupBox3.Controls.Add(Me.cboInputAv_2)
        Me.GroupBox3.Controls.Add(Me.cboInputRanage_2)
        Me.GroupBox3.Controls.Add(Me.cboAction_2)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TrackBar2)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'lblDelay_2
        '
        resources.ApplyResources(Me.lblDelay_2, "lblDelay_2")
        Me.lblDelay_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDelay_2.Name = "lblDelay_2"
        '
        'cboStr_2
        '
        Me.cboStr_2.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        resources.ApplyResources(Me.cboStr_2, "cboStr_2")
        Me.cboStr_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_2.Name = "cboStr_2"
        '
        'cboInput_2
        '
        Me.cboInput_2.BackColor = System.Drawing.SystemColors.Window
        Me.cboInput_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInput_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInput_2, "cboInput_2")
        Me.cboInput_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInput_2.Name = "cboInput_2"
        '
        'cboInputAv_2
        '
        Me.cboInputAv_2.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputAv_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputAv_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputAv_2, "cboInputAv_2")
        Me.cboInputAv_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputAv_2.Name = "cboInputAv_2"
        '
        'cboInputRanage_2
        '
        Me.cboInputRanage_2.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputRanage_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputRanage_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputRanage_2, "cboInputRanage_2")
        Me.cboInputRanage_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputRanage_2.Name = "cboInputRanage_2"
        '
        'cboAction_2
        '
        Me.cboAction_2.BackColor = System.Drawing.SystemColors.Window
        Me.cboAction_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAction_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAction_2, "cboAction_2")
        Me.cboAction_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAction_2.Name = "cboAction_2"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Name = "Label20"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'TrackBar2
        '
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Maximum = 200
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboInput_1)
        Me.GroupBox1.Controls.Add(Me.cboInputAv_1)
        Me.GroupBox1.Controls.Add(Me.lblDelay_1)
        Me.GroupBox1.Controls.Add(Me.cboStr_1)
        Me.GroupBox1.Controls.Add(Me.cboInputRanage_1)
        Me.GroupBox1.Controls.Add(Me.cboAction_1)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cboInput_1
        '
        Me.cboInput_1.BackColor = System.Drawing.SystemColors.Window
        Me.cboInput_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInput_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInput_1, "cboInput_1")
        Me.cboInput_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInput_1.Name = "cboInput_1"
        '
        'cboInputAv_1
        '
        Me.cboInputAv_1.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputAv_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputAv_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputAv_1, "cboInputAv_1")
        Me.cboInputAv_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputAv_1.Name = "cboInputAv_1"
        '
        'lblDelay_1
        '
        resources.ApplyResources(Me.lblDelay_1, "lblDelay_1")
        Me.lblDelay_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDelay_1.Name = "lblDelay_1"
        '
        'cboStr_1
        '
        Me.cboStr_1.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        resources.ApplyResources(Me.cboStr_1, "cboStr_1")
        Me.cboStr_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_1.Name = "cboStr_1"
        '
        'cboInputRanage_1
        '
        Me.cboInputRanage_1.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputRanage_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputRanage_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboInputRanage_1, "cboInputRanage_1")
        Me.cboInputRanage_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputRanage_1.Name = "cboInputRanage_1"
        '
        'cboAction_1
        '
        Me.cboAction_1.BackColor = System.Drawing.SystemColors.Window
        Me.cboAction_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAction_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboAction_1, "cboAction_1")
        Me.cboAction_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAction_1.Name = "cboAction_1"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Name = "Label19"
        '
        'TrackBar1
        '
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Maximum = 200
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Name = "Label17"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Name = "Label24"
        '
        'Frm_Input_21_26
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Name = "Frm_Input_21_26"
        Me.Panel1.ResumeLayout(False)
        Me._Frame2_16.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents _Frame2_16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDelay_5 As System.Windows.Forms.Label
    Public WithEvents cboStr_5 As System.Windows.Forms.ComboBox
    Public WithEvents cboInput_5 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputAv_5 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputRanage_5 As System.Windows.Forms.ComboBox
    Public WithEvents cboAction_5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDelay_4 As System.Windows.Forms.Label
    Public WithEvents cboStr_4 As System.Windows.Forms.ComboBox
    Public WithEvents cboInput_4 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputAv_4 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputRanage_4 As System.Windows.Forms.ComboBox
    Public WithEvents cboAction_4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDelay_3 As System.Windows.Forms.Label
    Public WithEvents cboStr_3 As System.Windows.Forms.ComboBox
    Public WithEvents cboInput_3 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputAv_3 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputRanage_3 As System.Windows.Forms.ComboBox
    Public WithEvents cboAction_3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDelay_2 As System.Windows.Forms.Label
    Public WithEvents cboStr_2 As System.Windows.Forms.ComboBox
    Public WithEvents cboInput_2 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputAv_2 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputRanage_2 As System.Windows.Forms.ComboBox
    Public WithEvents cboAction_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents cboInput_1 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputAv_1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDelay_1 As System.Windows.Forms.Label
    Public WithEvents cboStr_1 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputRanage_1 As System.Windows.Forms.ComboBox
    Public WithEvents cboAction_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDelay_6 As System.Windows.Forms.Label
    Public WithEvents cboStr_6 As System.Windows.Forms.ComboBox
    Public WithEvents cboInput_6 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputAv_6 As System.Windows.Forms.ComboBox
    Public WithEvents cboInputRanage_6 As System.Windows.Forms.ComboBox
    Public WithEvents cboAction_6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
