<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ECUPara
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ECUPara))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CB_5_6 = New System.Windows.Forms.CheckBox()
        Me.CB_5_2 = New System.Windows.Forms.CheckBox()
        Me.CB_5_1 = New System.Windows.Forms.CheckBox()
        Me.CB_5_7 = New System.Windows.Forms.CheckBox()
        Me.CB_5_3 = New System.Windows.Forms.CheckBox()
        Me.CB_5_4 = New System.Windows.Forms.CheckBox()
        Me.CB_5_5 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CB_3_2 = New System.Windows.Forms.CheckBox()
        Me.CB_3_1 = New System.Windows.Forms.CheckBox()
        Me.CB_3_3 = New System.Windows.Forms.CheckBox()
        Me.CB_3_4 = New System.Windows.Forms.CheckBox()
        Me.CB_3_5 = New System.Windows.Forms.CheckBox()
        Me.CB_3_6 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CB_4_14 = New System.Windows.Forms.CheckBox()
        Me.CB_4_13 = New System.Windows.Forms.CheckBox()
        Me.CB_4_2 = New System.Windows.Forms.CheckBox()
        Me.CB_4_16 = New System.Windows.Forms.CheckBox()
        Me.CB_4_12 = New System.Windows.Forms.CheckBox()
        Me.CB_4_1 = New System.Windows.Forms.CheckBox()
        Me.CB_4_15 = New System.Windows.Forms.CheckBox()
        Me.CB_4_11 = New System.Windows.Forms.CheckBox()
        Me.CB_4_3 = New System.Windows.Forms.CheckBox()
        Me.CB_4_10 = New System.Windows.Forms.CheckBox()
        Me.CB_4_4 = New System.Windows.Forms.CheckBox()
        Me.CB_4_9 = New System.Windows.Forms.CheckBox()
        Me.CB_4_5 = New System.Windows.Forms.CheckBox()
        Me.CB_4_8 = New System.Windows.Forms.CheckBox()
        Me.CB_4_6 = New System.Windows.Forms.CheckBox()
        Me.CB_4_7 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CB_2_14 = New System.Windows.Forms.CheckBox()
        Me.CB_2_13 = New System.Windows.Forms.CheckBox()
        Me.CB_2_2 = New System.Windows.Forms.CheckBox()
        Me.CB_2_16 = New System.Windows.Forms.CheckBox()
        Me.CB_2_12 = New System.Windows.Forms.CheckBox()
        Me.CB_2_1 = New System.Windows.Forms.CheckBox()
        Me.CB_2_15 = New System.Windows.Forms.CheckBox()
        Me.CB_2_11 = New System.Windows.Forms.CheckBox()
        Me.CB_2_3 = New System.Windows.Forms.CheckBox()
        Me.CB_2_10 = New System.Windows.Forms.CheckBox()
        Me.CB_2_4 = New System.Windows.Forms.CheckBox()
        Me.CB_2_9 = New System.Windows.Forms.CheckBox()
        Me.CB_2_5 = New System.Windows.Forms.CheckBox()
        Me.CB_2_8 = New System.Windows.Forms.CheckBox()
        Me.CB_2_6 = New System.Windows.Forms.CheckBox()
        Me.CB_2_7 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CB14 = New System.Windows.Forms.CheckBox()
        Me.CB13 = New System.Windows.Forms.CheckBox()
        Me.CB2 = New System.Windows.Forms.CheckBox()
        Me.CB16 = New System.Windows.Forms.CheckBox()
        Me.CB12 = New System.Windows.Forms.CheckBox()
        Me.CB1 = New System.Windows.Forms.CheckBox()
        Me.CB15 = New System.Windows.Forms.CheckBox()
        Me.CB11 = New System.Windows.Forms.CheckBox()
        Me.CB3 = New System.Windows.Forms.CheckBox()
        Me.CB10 = New System.Windows.Forms.CheckBox()
        Me.CB4 = New System.Windows.Forms.CheckBox()
        Me.CB9 = New System.Windows.Forms.CheckBox()
        Me.CB5 = New System.Windows.Forms.CheckBox()
        Me.CB8 = New System.Windows.Forms.CheckBox()
        Me.CB6 = New System.Windows.Forms.CheckBox()
        Me.CB7 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel6)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.CB_5_6)
        Me.Panel6.Controls.Add(Me.CB_5_2)
        Me.Panel6.Controls.Add(Me.CB_5_1)
        Me.Panel6.Controls.Add(Me.CB_5_7)
        Me.Panel6.Controls.Add(Me.CB_5_3)
        Me.Panel6.Controls.Add(Me.CB_5_4)
        Me.Panel6.Controls.Add(Me.CB_5_5)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.ForeColor = System.Drawing.Color.Black
        Me.Panel6.Name = "Panel6"
        '
        'CB_5_6
        '
        resources.ApplyResources(Me.CB_5_6, "CB_5_6")
        Me.CB_5_6.ForeColor = System.Drawing.Color.Black
        Me.CB_5_6.Name = "CB_5_6"
        Me.CB_5_6.UseVisualStyleBackColor = True
        '
        'CB_5_2
        '
        resources.ApplyResources(Me.CB_5_2, "CB_5_2")
        Me.CB_5_2.ForeColor = System.Drawing.Color.Black
        Me.CB_5_2.Name = "CB_5_2"
        Me.CB_5_2.UseVisualStyleBackColor = True
        '
        'CB_5_1
        '
        resources.ApplyResources(Me.CB_5_1, "CB_5_1")
        Me.CB_5_1.ForeColor = System.Drawing.Color.Black
        Me.CB_5_1.Name = "CB_5_1"
        Me.CB_5_1.UseVisualStyleBackColor = True
        '
        'CB_5_7
        '
        resources.ApplyResources(Me.CB_5_7, "CB_5_7")
        Me.CB_5_7.ForeColor = System.Drawing.Color.Black
        Me.CB_5_7.Name = "CB_5_7"
        Me.CB_5_7.UseVisualStyleBackColor = True
        '
        'CB_5_3
        '
        resources.ApplyResources(Me.CB_5_3, "CB_5_3")
        Me.CB_5_3.ForeColor = System.Drawing.Color.Black
        Me.CB_5_3.Name = "CB_5_3"
        Me.CB_5_3.UseVisualStyleBackColor = True
        '
        'CB_5_4
        '
        resources.ApplyResources(Me.CB_5_4, "CB_5_4")
        Me.CB_5_4.ForeColor = System.Drawing.Color.Black
        Me.CB_5_4.Name = "CB_5_4"
        Me.CB_5_4.UseVisualStyleBackColor = True
        '
        'CB_5_5
        '
        resources.ApplyResources(Me.CB_5_5, "CB_5_5")
        Me.CB_5_5.ForeColor = System.Drawing.Color.Black
        Me.CB_5_5.Name = "CB_5_5"
        Me.CB_5_5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.CB_3_2)
        Me.Panel4.Controls.Add(Me.CB_3_1)
        Me.Panel4.Controls.Add(Me.CB_3_3)
        Me.Panel4.Controls.Add(Me.CB_3_4)
        Me.Panel4.Controls.Add(Me.CB_3_5)
        Me.Panel4.Controls.Add(Me.CB_3_6)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Name = "Panel4"
        '
        'CB_3_2
        '
        resources.ApplyResources(Me.CB_3_2, "CB_3_2")
        Me.CB_3_2.ForeColor = System.Drawing.Color.Black
        Me.CB_3_2.Name = "CB_3_2"
        Me.CB_3_2.UseVisualStyleBackColor = True
        '
        'CB_3_1
        '
        resources.ApplyResources(Me.CB_3_1, "CB_3_1")
        Me.CB_3_1.ForeColor = System.Drawing.Color.Black
        Me.CB_3_1.Name = "CB_3_1"
        Me.CB_3_1.UseVisualStyleBackColor = True
        '
        'CB_3_3
        '
        resources.ApplyResources(Me.CB_3_3, "CB_3_3")
        Me.CB_3_3.ForeColor = System.Drawing.Color.Black
        Me.CB_3_3.Name = "CB_3_3"
        Me.CB_3_3.UseVisualStyleBackColor = True
        '
        'CB_3_4
        '
        resources.ApplyResources(Me.CB_3_4, "CB_3_4")
        Me.CB_3_4.ForeColor = System.Drawing.Color.Black
        Me.CB_3_4.Name = "CB_3_4"
        Me.CB_3_4.UseVisualStyleBackColor = True
        '
        'CB_3_5
        '
        resources.ApplyResources(Me.CB_3_5, "CB_3_5")
        Me.CB_3_5.ForeColor = System.Drawing.Color.Black
        Me.CB_3_5.Name = "CB_3_5"
        Me.CB_3_5.UseVisualStyleBackColor = True
        '
        'CB_3_6
        '
        resources.ApplyResources(Me.CB_3_6, "CB_3_6")
        Me.CB_3_6.ForeColor = System.Drawing.Color.Black
        Me.CB_3_6.Name = "CB_3_6"
        Me.CB_3_6.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel5)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.CB_4_14)
        Me.Panel5.Controls.Add(Me.CB_4_13)
        Me.Panel5.Controls.Add(Me.CB_4_2)
        Me.Panel5.Controls.Add(Me.CB_4_16)
        Me.Panel5.Controls.Add(Me.CB_4_12)
        Me.Panel5.Controls.Add(Me.CB_4_1)
        Me.Panel5.Controls.Add(Me.CB_4_15)
        Me.Panel5.Controls.Add(Me.CB_4_11)
        Me.Panel5.Controls.Add(Me.CB_4_3)
        Me.Panel5.Controls.Add(Me.CB_4_10)
        Me.Panel5.Controls.Add(Me.CB_4_4)
        Me.Panel5.Controls.Add(Me.CB_4_9)
        Me.Panel5.Controls.Add(Me.CB_4_5)
        Me.Panel5.Controls.Add(Me.CB_4_8)
        Me.Panel5.Controls.Add(Me.CB_4_6)
        Me.Panel5.Controls.Add(Me.CB_4_7)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Name = "Panel5"
        '
        'CB_4_14
        '
        resources.ApplyResources(Me.CB_4_14, "CB_4_14")
        Me.CB_4_14.ForeColor = System.Drawing.Color.Black
        Me.CB_4_14.Name = "CB_4_14"
        Me.CB_4_14.UseVisualStyleBackColor = True
        '
        'CB_4_13
        '
        resources.ApplyResources(Me.CB_4_13, "CB_4_13")
        Me.CB_4_13.ForeColor = System.Drawing.Color.Black
        Me.CB_4_13.Name = "CB_4_13"
        Me.CB_4_13.UseVisualStyleBackColor = True
        '
        'CB_4_2
        '
        resources.ApplyResources(Me.CB_4_2, "CB_4_2")
        Me.CB_4_2.ForeColor = System.Drawing.Color.Black
        Me.CB_4_2.Name = "CB_4_2"
        Me.CB_4_2.UseVisualStyleBackColor = True
        '
        'CB_4_16
        '
        resources.ApplyResources(Me.CB_4_16, "CB_4_16")
        Me.CB_4_16.ForeColor = System.Drawing.Color.Black
        Me.CB_4_16.Name = "CB_4_16"
        Me.CB_4_16.UseVisualStyleBackColor = True
        '
        'CB_4_12
        '
        resources.ApplyResources(Me.CB_4_12, "CB_4_12")
        Me.CB_4_12.ForeColor = System.Drawing.Color.Black
        Me.CB_4_12.Name = "CB_4_12"
        Me.CB_4_12.UseVisualStyleBackColor = True
        '
        'CB_4_1
        '
        resources.ApplyResources(Me.CB_4_1, "CB_4_1")
        Me.CB_4_1.ForeColor = System.Drawing.Color.Black
        Me.CB_4_1.Name = "CB_4_1"
        Me.CB_4_1.UseVisualStyleBackColor = True
        '
        'CB_4_15
        '
        resources.ApplyResources(Me.CB_4_15, "CB_4_15")
        Me.CB_4_15.ForeColor = System.Drawing.Color.Black
        Me.CB_4_15.Name = "CB_4_15"
        Me.CB_4_15.UseVisualStyleBackColor = True
        '
        'CB_4_11
        '
        resources.ApplyResources(Me.CB_4_11, "CB_4_11")
        Me.CB_4_11.ForeColor = System.Drawing.Color.Black
        Me.CB_4_11.Name = "CB_4_11"
        Me.CB_4_11.UseVisualStyleBackColor = True
        '
        'CB_4_3
        '
        resources.ApplyResources(Me.CB_4_3, "CB_4_3")
        Me.CB_4_3.ForeColor = System.Drawing.Color.Black
        Me.CB_4_3.Name = "CB_4_3"
        Me.CB_4_3.UseVisualStyleBackColor = True
        '
        'CB_4_10
        '
        resources.ApplyResources(Me.CB_4_10, "CB_4_10")
        Me.CB_4_10.ForeColor = System.Drawing.Color.Black
        Me.CB_4_10.Name = "CB_4_10"
        Me.CB_4_10.UseVisualStyleBackColor = True
        '
        'CB_4_4
        '
        resources.ApplyResources(Me.CB_4_4, "CB_4_4")
        Me.CB_4_4.ForeColor = System.Drawing.Color.Black
        Me.CB_4_4.Name = "CB_4_4"
        Me.CB_4_4.UseVisualStyleBackColor = True
        '
        'CB_4_9
        '
        resources.ApplyResources(Me.CB_4_9, "CB_4_9")
        Me.CB_4_9.ForeColor = System.Drawing.Color.Black
        Me.CB_4_9.Name = "CB_4_9"
        Me.CB_4_9.UseVisualStyleBackColor = True
        '
        'CB_4_5
        '
        resources.ApplyResources(Me.CB_4_5, "CB_4_5")
        Me.CB_4_5.ForeColor = System.Drawing.Color.Black
        Me.CB_4_5.Name = "CB_4_5"
        Me.CB_4_5.UseVisualStyleBackColor = True
        '
        'CB_4_8
        '
        resources.ApplyResources(Me.CB_4_8, "CB_4_8")
        Me.CB_4_8.ForeColor = System.Drawing.Color.Black
        Me.CB_4_8.Name = "CB_4_8"
        Me.CB_4_8.UseVisualStyleBackColor = True
        '
        'CB_4_6
        '
        resources.ApplyResources(Me.CB_4_6, "CB_4_6")
        Me.CB_4_6.ForeColor = System.Drawing.Color.Black
        Me.CB_4_6.Name = "CB_4_6"
        Me.CB_4_6.UseVisualStyleBackColor = True
        '
        'CB_4_7
        '
        resources.ApplyResources(Me.CB_4_7, "CB_4_7")
        Me.CB_4_7.ForeColor = System.Drawing.Color.Black
        Me.CB_4_7.Name = "CB_4_7"
        Me.CB_4_7.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CB_2_14)
        Me.Panel3.Controls.Add(Me.CB_2_13)
        Me.Panel3.Controls.Add(Me.CB_2_2)
        Me.Panel3.Controls.Add(Me.CB_2_16)
        Me.Panel3.Controls.Add(Me.CB_2_12)
        Me.Panel3.Controls.Add(Me.CB_2_1)
        Me.Panel3.Controls.Add(Me.CB_2_15)
        Me.Panel3.Controls.Add(Me.CB_2_11)
        Me.Panel3.Controls.Add(Me.CB_2_3)
        Me.Panel3.Controls.Add(Me.CB_2_10)
        Me.Panel3.Controls.Add(Me.CB_2_4)
        Me.Panel3.Controls.Add(Me.CB_2_9)
        Me.Panel3.Controls.Add(Me.CB_2_5)
        Me.Panel3.Controls.Add(Me.CB_2_8)
        Me.Panel3.Controls.Add(Me.CB_2_6)
        Me.Panel3.Controls.Add(Me.CB_2_7)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Name = "Panel3"
        '
        'CB_2_14
        '
        resources.ApplyResources(Me.CB_2_14, "CB_2_14")
        Me.CB_2_14.ForeColor = System.Drawing.Color.Black
        Me.CB_2_14.Name = "CB_2_14"
        Me.CB_2_14.UseVisualStyleBackColor = True
        '
        'CB_2_13
        '
        resources.ApplyResources(Me.CB_2_13, "CB_2_13")
        Me.CB_2_13.ForeColor = System.Drawing.Color.Black
        Me.CB_2_13.Name = "CB_2_13"
        Me.CB_2_13.UseVisualStyleBackColor = True
        '
        'CB_2_2
        '
        resources.ApplyResources(Me.CB_2_2, "CB_2_2")
        Me.CB_2_2.ForeColor = System.Drawing.Color.Black
        Me.CB_2_2.Name = "CB_2_2"
        Me.CB_2_2.UseVisualStyleBackColor = True
        '
        'CB_2_16
        '
        resources.ApplyResources(Me.CB_2_16, "CB_2_16")
        Me.CB_2_16.ForeColor = System.Drawing.Color.Black
        Me.CB_2_16.Name = "CB_2_16"
        Me.CB_2_16.UseVisualStyleBackColor = True
        '
        'CB_2_12
        '
        resources.ApplyResources(Me.CB_2_12, "CB_2_12")
        Me.CB_2_12.ForeColor = System.Drawing.Color.Black
        Me.CB_2_12.Name = "CB_2_12"
        Me.CB_2_12.UseVisualStyleBackColor = True
        '
        'CB_2_1
        '
        resources.ApplyResources(Me.CB_2_1, "CB_2_1")
        Me.CB_2_1.ForeColor = System.Drawing.Color.Black
        Me.CB_2_1.Name = "CB_2_1"
        Me.CB_2_1.UseVisualStyleBackColor = True
        '
        'CB_2_15
        '
        resources.ApplyResources(Me.CB_2_15, "CB_2_15")
        Me.CB_2_15.ForeColor = System.Drawing.Color.Black
        Me.CB_2_15.Name = "CB_2_15"
        Me.CB_2_15.UseVisualStyleBackColor = True
        '
        'CB_2_11
        '
        resources.ApplyResources(Me.CB_2_11, "CB_2_11")
        Me.CB_2_11.ForeColor = System.Drawing.Color.Black
        Me.CB_2_11.Name = "CB_2_11"
        Me.CB_2_11.UseVisualStyleBackColor = True
        '
        'CB_2_3
        '
        resources.ApplyResources(Me.CB_2_3, "CB_2_3")
        Me.CB_2_3.ForeColor = System.Drawing.Color.Black
        Me.CB_2_3.Name = "CB_2_3"
        Me.CB_2_3.UseVisualStyleBackColor = True
        '
        'CB_2_10
        '
        resources.ApplyResources(Me.CB_2_10, "CB_2_10")
        Me.CB_2_10.ForeColor = System.Drawing.Color.Black
        Me.CB_2_10.Name = "CB_2_10"
        Me.CB_2_10.UseVisualStyleBackColor = True
        '
        'CB_2_4
        '
        resources.ApplyResources(Me.CB_2_4, "CB_2_4")
        Me.CB_2_4.ForeColor = System.Drawing.Color.Black
        Me.CB_2_4.Name = "CB_2_4"
        Me.CB_2_4.UseVisualStyleBackColor = True
        '
        'CB_2_9
        '
        resources.ApplyResources(Me.CB_2_9, "CB_2_9")
        Me.CB_2_9.ForeColor = System.Drawing.Color.Black
        Me.CB_2_9.Name = "CB_2_9"
        Me.CB_2_9.UseVisualStyleBackColor = True
        '
        'CB_2_5
        '
        resources.ApplyResources(Me.CB_2_5, "CB_2_5")
        Me.CB_2_5.ForeColor = System.Drawing.Color.Black
        Me.CB_2_5.Name = "CB_2_5"
        Me.CB_2_5.UseVisualStyleBackColor = True
        '
        'CB_2_8
        '
        resources.ApplyResources(Me.CB_2_8, "CB_2_8")
        Me.CB_2_8.ForeColor = System.Drawing.Color.Black
        Me.CB_2_8.Name = "CB_2_8"
        Me.CB_2_8.UseVisualStyleBackColor = True
        '
        'CB_2_6
        '
        resources.ApplyResources(Me.CB_2_6, "CB_2_6")
        Me.CB_2_6.ForeColor = System.Drawing.Color.Black
        Me.CB_2_6.Name = "CB_2_6"
        Me.CB_2_6.UseVisualStyleBackColor = True
        '
        'CB_2_7
        '
        resources.ApplyResources(Me.CB_2_7, "CB_2_7")
        Me.CB_2_7.ForeColor = System.Drawing.Color.Black
        Me.CB_2_7.Name = "CB_2_7"
        Me.CB_2_7.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CB14)
        Me.Panel2.Controls.Add(Me.CB13)
        Me.Panel2.Controls.Add(Me.CB2)
        Me.Panel2.Controls.Add(Me.CB16)
        Me.Panel2.Controls.Add(Me.CB12)
        Me.Panel2.Controls.Add(Me.CB1)
        Me.Panel2.Controls.Add(Me.CB15)
        Me.Panel2.Controls.Add(Me.CB11)
        Me.Panel2.Controls.Add(Me.CB3)
        Me.Panel2.Controls.Add(Me.CB10)
        Me.Panel2.Controls.Add(Me.CB4)
        Me.Panel2.Controls.Add(Me.CB9)
        Me.Panel2.Controls.Add(Me.CB5)
        Me.Panel2.Controls.Add(Me.CB8)
        Me.Panel2.Controls.Add(Me.CB6)
        Me.Panel2.Controls.Add(Me.CB7)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'CB14
        '
        resources.ApplyResources(Me.CB14, "CB14")
        Me.CB14.ForeColor = System.Drawing.Color.Black
        Me.CB14.Name = "CB14"
        Me.CB14.UseVisualStyleBackColor = True
        '
        'CB13
        '
        resources.ApplyResources(Me.CB13, "CB13")
        Me.CB13.ForeColor = System.Drawing.Color.Black
        Me.CB13.Name = "CB13"
        Me.CB13.UseVisualStyleBackColor = True
        '
        'CB2
        '
        resources.ApplyResources(Me.CB2, "CB2")
        Me.CB2.ForeColor = System.Drawing.Color.Black
        Me.CB2.Name = "CB2"
        Me.CB2.UseVisualStyleBackColor = True
        '
        'CB16
        '
        resources.ApplyResources(Me.CB16, "CB16")
        Me.CB16.ForeColor = System.Drawing.Color.Black
        Me.CB16.Name = "CB16"
        Me.CB16.UseVisualStyleBackColor = True
        '
        'CB12
        '
        resources.ApplyResources(Me.CB12, "CB12")
        Me.CB12.ForeColor = System.Drawing.Color.Black
        Me.CB12.Name = "CB12"
        Me.CB12.UseVisualStyleBackColor = True
        '
        'CB1
        '
        resources.ApplyResources(Me.CB1, "CB1")
        Me.CB1.ForeColor = System.Drawing.Color.Black
        Me.CB1.Name = "CB1"
        Me.CB1.UseVisualStyleBackColor = True
        '
        'CB15
        '
        resources.ApplyResources(Me.CB15, "CB15")
        Me.CB15.ForeColor = System.Drawing.Color.Black
        Me.CB15.Name = "CB15"
        Me.CB15.UseVisualStyleBackColor = True
        '
        'CB11
        '
        resources.ApplyResources(Me.CB11, "CB11")
        Me.CB11.ForeColor = System.Drawing.Color.Black
        Me.CB11.Name = "CB11"
        Me.CB11.UseVisualStyleBackColor = True
        '
        'CB3
        '
        resources.ApplyResources(Me.CB3, "CB3")
        Me.CB3.ForeColor = System.Drawing.Color.Black
        Me.CB3.Name = "CB3"
        Me.CB3.UseVisualStyleBackColor = True
        '
        'CB10
        '
        resources.ApplyResources(Me.CB10, "CB10")
        Me.CB10.ForeColor = System.Drawing.Color.Black
        Me.CB10.Name = "CB10"
        Me.CB10.UseVisualStyleBackColor = True
        '
        'CB4
        '
        resources.ApplyResources(Me.CB4, "CB4")
        Me.CB4.ForeColor = System.Drawing.Color.Black
        Me.CB4.Name = "CB4"
        Me.CB4.UseVisualStyleBackColor = True
        '
        'CB9
        '
        resources.ApplyResources(Me.CB9, "CB9")
        Me.CB9.ForeColor = System.Drawing.Color.Black
        Me.CB9.Name = "CB9"
        Me.CB9.UseVisualStyleBackColor = True
        '
        'CB5
        '
        resources.ApplyResources(Me.CB5, "CB5")
        Me.CB5.ForeColor = System.Drawing.Color.Black
        Me.CB5.Name = "CB5"
        Me.CB5.UseVisualStyleBackColor = True
        '
        'CB8
        '
        resources.ApplyResources(Me.CB8, "CB8")
        Me.CB8.ForeColor = System.Drawing.Color.Black
        Me.CB8.Name = "CB8"
        Me.CB8.UseVisualStyleBackColor = True
        '
        'CB6
        '
        resources.ApplyResources(Me.CB6, "CB6")
        Me.CB6.ForeColor = System.Drawing.Color.Black
        Me.CB6.Name = "CB6"
        Me.CB6.UseVisualStyleBackColor = True
        '
        'CB7
        '
        resources.ApplyResources(Me.CB7, "CB7")
        Me.CB7.ForeColor = System.Drawing.Color.Black
        Me.CB7.Name = "CB7"
        Me.CB7.UseVisualStyleBackColor = True
        '
        'Frm_ECUPara
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_ECUPara"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CB4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB10 As System.Windows.Forms.CheckBox
    Friend WithEvents CB9 As System.Windows.Forms.CheckBox
    Friend WithEvents CB8 As System.Windows.Forms.CheckBox
    Friend WithEvents CB7 As System.Windows.Forms.CheckBox
    Friend WithEvents CB6 As System.Windows.Forms.CheckBox
    Friend WithEvents CB5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB12 As System.Windows.Forms.CheckBox
    Friend WithEvents CB11 As System.Windows.Forms.CheckBox
    Friend WithEvents CB14 As System.Windows.Forms.CheckBox
    Friend WithEvents CB13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB16 As System.Windows.Forms.CheckBox
    Friend WithEvents CB15 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CB_3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_3_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_3_6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CB_2_14 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_13 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_16 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_12 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_15 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_11 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_10 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2_7 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CB_5_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_5_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_5_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_5_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_5_5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CB_4_14 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_13 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_16 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_12 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_15 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_11 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_10 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_5_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_5_7 As System.Windows.Forms.CheckBox
End Class
