<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PLC_Condition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PLC_Condition))
        Me.Lbl_ConditionType = New System.Windows.Forms.Label()
        Me.Cbo_ConditionType = New System.Windows.Forms.ComboBox()
        Me.Lbl_Polarity = New System.Windows.Forms.Label()
        Me.Cbo_Polarity = New System.Windows.Forms.ComboBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Pnl_Polarity = New System.Windows.Forms.Panel()
        Me.Pnl_Source = New System.Windows.Forms.Panel()
        Me.Cbo_Source = New System.Windows.Forms.ComboBox()
        Me.Lbl_Source = New System.Windows.Forms.Label()
        Me.Pnl_Counter = New System.Windows.Forms.Panel()
        Me.Nud_Counter = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_Counter = New System.Windows.Forms.Label()
        Me.Pnl_Instrumentation = New System.Windows.Forms.Panel()
        Me.Cbo_Instrumentation = New System.Windows.Forms.ComboBox()
        Me.Lbl_Instrumentation = New System.Windows.Forms.Label()
        Me.Pnl_Test = New System.Windows.Forms.Panel()
        Me.Cbo_Test = New System.Windows.Forms.ComboBox()
        Me.Lbl_Test = New System.Windows.Forms.Label()
        Me.Pnl_Value = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Nud_Value2 = New System.Windows.Forms.NumericUpDown()
        Me.Tkb_Value2 = New System.Windows.Forms.TrackBar()
        Me.Lbl_Value2_View = New System.Windows.Forms.Label()
        Me.Lbl_Value2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Nud_Value1 = New System.Windows.Forms.NumericUpDown()
        Me.Tkb_Value1 = New System.Windows.Forms.TrackBar()
        Me.Lbl_Value1_View = New System.Windows.Forms.Label()
        Me.Lbl_Value1 = New System.Windows.Forms.Label()
        Me.Pnl_Time = New System.Windows.Forms.Panel()
        Me.Lbl_End = New System.Windows.Forms.Label()
        Me.Lbl_Start = New System.Windows.Forms.Label()
        Me.DPT_Duration = New System.Windows.Forms.DateTimePicker()
        Me.DTP_Start = New System.Windows.Forms.DateTimePicker()
        Me.Pnl_Day = New System.Windows.Forms.Panel()
        Me.CboChkList1 = New HGM9X00.CboChkList()
        Me.Lbl_Day = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Pnl_Polarity.SuspendLayout()
        Me.Pnl_Source.SuspendLayout()
        Me.Pnl_Counter.SuspendLayout()
        CType(Me.Nud_Counter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Instrumentation.SuspendLayout()
        Me.Pnl_Test.SuspendLayout()
        Me.Pnl_Value.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Nud_Value2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tkb_Value2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Nud_Value1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tkb_Value1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Time.SuspendLayout()
        Me.Pnl_Day.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_ConditionType
        '
        resources.ApplyResources(Me.Lbl_ConditionType, "Lbl_ConditionType")
        Me.Lbl_ConditionType.Name = "Lbl_ConditionType"
        '
        'Cbo_ConditionType
        '
        Me.Cbo_ConditionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Cbo_ConditionType, "Cbo_ConditionType")
        Me.Cbo_ConditionType.FormattingEnabled = True
        Me.Cbo_ConditionType.Name = "Cbo_ConditionType"
        '
        'Lbl_Polarity
        '
        resources.ApplyResources(Me.Lbl_Polarity, "Lbl_Polarity")
        Me.Lbl_Polarity.Name = "Lbl_Polarity"
        '
        'Cbo_Polarity
        '
        Me.Cbo_Polarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Cbo_Polarity, "Cbo_Polarity")
        Me.Cbo_Polarity.FormattingEnabled = True
        Me.Cbo_Polarity.Name = "Cbo_Polarity"
        '
        'FlowLayoutPanel1
        '
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Polarity)
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Source)
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Counter)
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Instrumentation)
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Test)
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Value)
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Time)
        Me.FlowLayoutPanel1.Controls.Add(Me.Pnl_Day)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'Pnl_Polarity
        '
        Me.Pnl_Polarity.Controls.Add(Me.Cbo_Polarity)
        Me.Pnl_Polarity.Controls.Add(Me.Lbl_Polarity)
        resources.ApplyResources(Me.Pnl_Polarity, "Pnl_Polarity")
        Me.Pnl_Polarity.Name = "Pnl_Polarity"
        '
        'Pnl_Source
        '
        Me.Pnl_Source.Controls.Add(Me.Cbo_Source)
        Me.Pnl_Source.Controls.Add(Me.Lbl_Source)
        resources.ApplyResources(Me.Pnl_Source, "Pnl_Source")
        Me.Pnl_Source.Name = "Pnl_Source"
        '
        'Cbo_Source
        '
        Me.Cbo_Source.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Cbo_Source, "Cbo_Source")
        Me.Cbo_Source.FormattingEnabled = True
        Me.Cbo_Source.Name = "Cbo_Source"
        '
        'Lbl_Source
        '
        resources.ApplyResources(Me.Lbl_Source, "Lbl_Source")
        Me.Lbl_Source.Name = "Lbl_Source"
        '
        'Pnl_Counter
        '
        Me.Pnl_Counter.Controls.Add(Me.Nud_Counter)
        Me.Pnl_Counter.Controls.Add(Me.Lbl_Counter)
        resources.ApplyResources(Me.Pnl_Counter, "Pnl_Counter")
        Me.Pnl_Counter.Name = "Pnl_Counter"
        '
        'Nud_Counter
        '
        resources.ApplyResources(Me.Nud_Counter, "Nud_Counter")
        Me.Nud_Counter.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Nud_Counter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nud_Counter.Name = "Nud_Counter"
        Me.Nud_Counter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl_Counter
        '
        resources.ApplyResources(Me.Lbl_Counter, "Lbl_Counter")
        Me.Lbl_Counter.Name = "Lbl_Counter"
        '
        'Pnl_Instrumentation
        '
        Me.Pnl_Instrumentation.Controls.Add(Me.Cbo_Instrumentation)
        Me.Pnl_Instrumentation.Controls.Add(Me.Lbl_Instrumentation)
        resources.ApplyResources(Me.Pnl_Instrumentation, "Pnl_Instrumentation")
        Me.Pnl_Instrumentation.Name = "Pnl_Instrumentation"
        '
        'Cbo_Instrumentation
        '
        Me.Cbo_Instrumentation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Cbo_Instrumentation, "Cbo_Instrumentation")
        Me.Cbo_Instrumentation.FormattingEnabled = True
        Me.Cbo_Instrumentation.Name = "Cbo_Instrumentation"
        '
        'Lbl_Instrumentation
        '
        resources.ApplyResources(Me.Lbl_Instrumentation, "Lbl_Instrumentation")
        Me.Lbl_Instrumentation.Name = "Lbl_Instrumentation"
        '
        'Pnl_Test
        '
        Me.Pnl_Test.Controls.Add(Me.Cbo_Test)
        Me.Pnl_Test.Controls.Add(Me.Lbl_Test)
        resources.ApplyResources(Me.Pnl_Test, "Pnl_Test")
        Me.Pnl_Test.Name = "Pnl_Test"
        '
        'Cbo_Test
        '
        Me.Cbo_Test.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Cbo_Test, "Cbo_Test")
        Me.Cbo_Test.FormattingEnabled = True
        Me.Cbo_Test.Name = "Cbo_Test"
        '
        'Lbl_Test
        '
        resources.ApplyResources(Me.Lbl_Test, "Lbl_Test")
        Me.Lbl_Test.Name = "Lbl_Test"
        '
        'Pnl_Value
        '
        Me.Pnl_Value.Controls.Add(Me.Panel3)
        Me.Pnl_Value.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.Pnl_Value, "Pnl_Value")
        Me.Pnl_Value.Name = "Pnl_Value"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Nud_Value2)
        Me.Panel3.Controls.Add(Me.Tkb_Value2)
        Me.Panel3.Controls.Add(Me.Lbl_Value2_View)
        Me.Panel3.Controls.Add(Me.Lbl_Value2)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'Nud_Value2
        '
        resources.ApplyResources(Me.Nud_Value2, "Nud_Value2")
        Me.Nud_Value2.Name = "Nud_Value2"
        '
        'Tkb_Value2
        '
        resources.ApplyResources(Me.Tkb_Value2, "Tkb_Value2")
        Me.Tkb_Value2.Maximum = 1000
        Me.Tkb_Value2.Name = "Tkb_Value2"
        Me.Tkb_Value2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Lbl_Value2_View
        '
        resources.ApplyResources(Me.Lbl_Value2_View, "Lbl_Value2_View")
        Me.Lbl_Value2_View.Name = "Lbl_Value2_View"
        '
        'Lbl_Value2
        '
        resources.ApplyResources(Me.Lbl_Value2, "Lbl_Value2")
        Me.Lbl_Value2.Name = "Lbl_Value2"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Nud_Value1)
        Me.Panel2.Controls.Add(Me.Tkb_Value1)
        Me.Panel2.Controls.Add(Me.Lbl_Value1_View)
        Me.Panel2.Controls.Add(Me.Lbl_Value1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Nud_Value1
        '
        resources.ApplyResources(Me.Nud_Value1, "Nud_Value1")
        Me.Nud_Value1.Name = "Nud_Value1"
        '
        'Tkb_Value1
        '
        resources.ApplyResources(Me.Tkb_Value1, "Tkb_Value1")
        Me.Tkb_Value1.Maximum = 1000
        Me.Tkb_Value1.Name = "Tkb_Value1"
        Me.Tkb_Value1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Lbl_Value1_View
        '
        resources.ApplyResources(Me.Lbl_Value1_View, "Lbl_Value1_View")
        Me.Lbl_Value1_View.Name = "Lbl_Value1_View"
        '
        'Lbl_Value1
        '
        resources.ApplyResources(Me.Lbl_Value1, "Lbl_Value1")
        Me.Lbl_Value1.Name = "Lbl_Value1"
        '
        'Pnl_Time
        '
        Me.Pnl_Time.Controls.Add(Me.Lbl_End)
        Me.Pnl_Time.Controls.Add(Me.Lbl_Start)
        Me.Pnl_Time.Controls.Add(Me.DPT_Duration)
        Me.Pnl_Time.Controls.Add(Me.DTP_Start)
        resources.ApplyResources(Me.Pnl_Time, "Pnl_Time")
        Me.Pnl_Time.Name = "Pnl_Time"
        '
        'Lbl_End
        '
        resources.ApplyResources(Me.Lbl_End, "Lbl_End")
        Me.Lbl_End.Name = "Lbl_End"
        '
        'Lbl_Start
        '
        resources.ApplyResources(Me.Lbl_Start, "Lbl_Start")
        Me.Lbl_Start.Name = "Lbl_Start"
        '
        'DPT_Duration
        '
        resources.ApplyResources(Me.DPT_Duration, "DPT_Duration")
        Me.DPT_Duration.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DPT_Duration.Name = "DPT_Duration"
        Me.DPT_Duration.ShowUpDown = True
        Me.DPT_Duration.Value = New Date(2014, 3, 20, 0, 0, 0, 0)
        '
        'DTP_Start
        '
        resources.ApplyResources(Me.DTP_Start, "DTP_Start")
        Me.DTP_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_Start.Name = "DTP_Start"
        Me.DTP_Start.ShowUpDown = True
        Me.DTP_Start.Value = New Date(2014, 3, 5, 0, 0, 0, 0)
        '
        'Pnl_Day
        '
        Me.Pnl_Day.Controls.Add(Me.CboChkList1)
        Me.Pnl_Day.Controls.Add(Me.Lbl_Day)
        resources.ApplyResources(Me.Pnl_Day, "Pnl_Day")
        Me.Pnl_Day.Name = "Pnl_Day"
        '
        'CboChkList1
        '
        Me.CboChkList1.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.CboChkList1, "CboChkList1")
        Me.CboChkList1.Name = "CboChkList1"
        Me.CboChkList1.Value = CType(0UI, UInteger)
        '
        'Lbl_Day
        '
        resources.ApplyResources(Me.Lbl_Day, "Lbl_Day")
        Me.Lbl_Day.Name = "Lbl_Day"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Btn_Cancel)
        Me.Panel4.Controls.Add(Me.Btn_OK)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'Btn_Cancel
        '
        resources.ApplyResources(Me.Btn_Cancel, "Btn_Cancel")
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_OK
        '
        resources.ApplyResources(Me.Btn_OK, "Btn_OK")
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Pic1
        '
        Me.Pic1.Image = My.Resources.Resources.flag
        resources.ApplyResources(Me.Pic1, "Pic1")
        Me.Pic1.Name = "Pic1"
        Me.Pic1.TabStop = False
        '
        'Frm_PLC_Condition
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Controls.Add(Me.Pic1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Cbo_ConditionType)
        Me.Controls.Add(Me.Lbl_ConditionType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PLC_Condition"
        Me.ShowInTaskbar = False
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Pnl_Polarity.ResumeLayout(False)
        Me.Pnl_Polarity.PerformLayout()
        Me.Pnl_Source.ResumeLayout(False)
        Me.Pnl_Source.PerformLayout()
        Me.Pnl_Counter.ResumeLayout(False)
        Me.Pnl_Counter.PerformLayout()
        CType(Me.Nud_Counter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Instrumentation.ResumeLayout(False)
        Me.Pnl_Instrumentation.PerformLayout()
        Me.Pnl_Test.ResumeLayout(False)
        Me.Pnl_Test.PerformLayout()
        Me.Pnl_Value.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Nud_Value2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tkb_Value2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Nud_Value1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tkb_Value1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Time.ResumeLayout(False)
        Me.Pnl_Time.PerformLayout()
        Me.Pnl_Day.ResumeLayout(False)
        Me.Pnl_Day.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_ConditionType As System.Windows.Forms.Label
    Friend WithEvents Cbo_ConditionType As System.Windows.Forms.ComboBox
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Polarity As System.Windows.Forms.Label
    Friend WithEvents Cbo_Polarity As System.Windows.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Pnl_Polarity As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Source As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Source As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Source As System.Windows.Forms.Label
    Friend WithEvents Pnl_Counter As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Counter As System.Windows.Forms.Label
    Friend WithEvents Nud_Counter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Pnl_Instrumentation As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Instrumentation As System.Windows.Forms.Label
    Friend WithEvents Cbo_Instrumentation As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_Test As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Test As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Test As System.Windows.Forms.Label
    Friend WithEvents Pnl_Value As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Value1 As System.Windows.Forms.Label
    Friend WithEvents Tkb_Value1 As System.Windows.Forms.TrackBar
    Friend WithEvents Lbl_Value1_View As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Tkb_Value2 As System.Windows.Forms.TrackBar
    Friend WithEvents Lbl_Value2_View As System.Windows.Forms.Label
    Friend WithEvents Lbl_Value2 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Time As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Start As System.Windows.Forms.Label
    Friend WithEvents DTP_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbl_End As System.Windows.Forms.Label
    Friend WithEvents DPT_Duration As System.Windows.Forms.DateTimePicker
    Friend WithEvents Pnl_Day As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Day As System.Windows.Forms.Label
    Friend WithEvents CboChkList1 As HGM9X00.CboChkList
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents CboChkList2 As HGM9X00.CboChkList
    Friend WithEvents Nud_Value1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nud_Value2 As System.Windows.Forms.NumericUpDown
End Class
