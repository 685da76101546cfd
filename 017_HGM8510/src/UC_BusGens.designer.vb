<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_BusGens
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CB_30 = New System.Windows.Forms.CheckBox()
        Me.CB_14 = New System.Windows.Forms.CheckBox()
        Me.CB_29 = New System.Windows.Forms.CheckBox()
        Me.CB_13 = New System.Windows.Forms.CheckBox()
        Me.CB_18 = New System.Windows.Forms.CheckBox()
        Me.CB_2 = New System.Windows.Forms.CheckBox()
        Me.CB_32 = New System.Windows.Forms.CheckBox()
        Me.CB_16 = New System.Windows.Forms.CheckBox()
        Me.CB_28 = New System.Windows.Forms.CheckBox()
        Me.CB_12 = New System.Windows.Forms.CheckBox()
        Me.CB_17 = New System.Windows.Forms.CheckBox()
        Me.CB_31 = New System.Windows.Forms.CheckBox()
        Me.CB_1 = New System.Windows.Forms.CheckBox()
        Me.CB_27 = New System.Windows.Forms.CheckBox()
        Me.CB_15 = New System.Windows.Forms.CheckBox()
        Me.CB_19 = New System.Windows.Forms.CheckBox()
        Me.CB_11 = New System.Windows.Forms.CheckBox()
        Me.CB_26 = New System.Windows.Forms.CheckBox()
        Me.CB_3 = New System.Windows.Forms.CheckBox()
        Me.CB_20 = New System.Windows.Forms.CheckBox()
        Me.CB_10 = New System.Windows.Forms.CheckBox()
        Me.CB_25 = New System.Windows.Forms.CheckBox()
        Me.CB_4 = New System.Windows.Forms.CheckBox()
        Me.CB_21 = New System.Windows.Forms.CheckBox()
        Me.CB_9 = New System.Windows.Forms.CheckBox()
        Me.CB_24 = New System.Windows.Forms.CheckBox()
        Me.CB_5 = New System.Windows.Forms.CheckBox()
        Me.CB_22 = New System.Windows.Forms.CheckBox()
        Me.CB_8 = New System.Windows.Forms.CheckBox()
        Me.CB_23 = New System.Windows.Forms.CheckBox()
        Me.CB_6 = New System.Windows.Forms.CheckBox()
        Me.CB_7 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(852, 128)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "母排1机组ID"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CB_30)
        Me.Panel2.Controls.Add(Me.CB_14)
        Me.Panel2.Controls.Add(Me.CB_29)
        Me.Panel2.Controls.Add(Me.CB_13)
        Me.Panel2.Controls.Add(Me.CB_18)
        Me.Panel2.Controls.Add(Me.CB_2)
        Me.Panel2.Controls.Add(Me.CB_32)
        Me.Panel2.Controls.Add(Me.CB_16)
        Me.Panel2.Controls.Add(Me.CB_28)
        Me.Panel2.Controls.Add(Me.CB_12)
        Me.Panel2.Controls.Add(Me.CB_17)
        Me.Panel2.Controls.Add(Me.CB_31)
        Me.Panel2.Controls.Add(Me.CB_1)
        Me.Panel2.Controls.Add(Me.CB_27)
        Me.Panel2.Controls.Add(Me.CB_15)
        Me.Panel2.Controls.Add(Me.CB_19)
        Me.Panel2.Controls.Add(Me.CB_11)
        Me.Panel2.Controls.Add(Me.CB_26)
        Me.Panel2.Controls.Add(Me.CB_3)
        Me.Panel2.Controls.Add(Me.CB_20)
        Me.Panel2.Controls.Add(Me.CB_10)
        Me.Panel2.Controls.Add(Me.CB_25)
        Me.Panel2.Controls.Add(Me.CB_4)
        Me.Panel2.Controls.Add(Me.CB_21)
        Me.Panel2.Controls.Add(Me.CB_9)
        Me.Panel2.Controls.Add(Me.CB_24)
        Me.Panel2.Controls.Add(Me.CB_5)
        Me.Panel2.Controls.Add(Me.CB_22)
        Me.Panel2.Controls.Add(Me.CB_8)
        Me.Panel2.Controls.Add(Me.CB_23)
        Me.Panel2.Controls.Add(Me.CB_6)
        Me.Panel2.Controls.Add(Me.CB_7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(846, 103)
        Me.Panel2.TabIndex = 20
        '
        'CB_30
        '
        Me.CB_30.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_30.ForeColor = System.Drawing.Color.Black
        Me.CB_30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_30.Location = New System.Drawing.Point(531, 81)
        Me.CB_30.Name = "CB_30"
        Me.CB_30.Size = New System.Drawing.Size(100, 18)
        Me.CB_30.TabIndex = 152
        Me.CB_30.Text = "29#机组"
        Me.CB_30.UseVisualStyleBackColor = True
        '
        'CB_14
        '
        Me.CB_14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_14.ForeColor = System.Drawing.Color.Black
        Me.CB_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_14.Location = New System.Drawing.Point(531, 33)
        Me.CB_14.Name = "CB_14"
        Me.CB_14.Size = New System.Drawing.Size(100, 18)
        Me.CB_14.TabIndex = 152
        Me.CB_14.Text = "13#机组"
        Me.CB_14.UseVisualStyleBackColor = True
        '
        'CB_29
        '
        Me.CB_29.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_29.ForeColor = System.Drawing.Color.Black
        Me.CB_29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_29.Location = New System.Drawing.Point(426, 81)
        Me.CB_29.Name = "CB_29"
        Me.CB_29.Size = New System.Drawing.Size(100, 18)
        Me.CB_29.TabIndex = 151
        Me.CB_29.Text = "28#机组"
        Me.CB_29.UseVisualStyleBackColor = True
        '
        'CB_13
        '
        Me.CB_13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_13.ForeColor = System.Drawing.Color.Black
        Me.CB_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_13.Location = New System.Drawing.Point(426, 33)
        Me.CB_13.Name = "CB_13"
        Me.CB_13.Size = New System.Drawing.Size(100, 18)
        Me.CB_13.TabIndex = 151
        Me.CB_13.Text = "12#机组"
        Me.CB_13.UseVisualStyleBackColor = True
        '
        'CB_18
        '
        Me.CB_18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_18.ForeColor = System.Drawing.Color.Black
        Me.CB_18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_18.Location = New System.Drawing.Point(111, 57)
        Me.CB_18.Name = "CB_18"
        Me.CB_18.Size = New System.Drawing.Size(100, 18)
        Me.CB_18.TabIndex = 140
        Me.CB_18.Text = "17#机组"
        Me.CB_18.UseVisualStyleBackColor = True
        '
        'CB_2
        '
        Me.CB_2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_2.ForeColor = System.Drawing.Color.Black
        Me.CB_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_2.Location = New System.Drawing.Point(111, 9)
        Me.CB_2.Name = "CB_2"
        Me.CB_2.Size = New System.Drawing.Size(100, 18)
        Me.CB_2.TabIndex = 140
        Me.CB_2.Text = "1#机组"
        Me.CB_2.UseVisualStyleBackColor = True
        '
        'CB_32
        '
        Me.CB_32.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_32.ForeColor = System.Drawing.Color.Black
        Me.CB_32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_32.Location = New System.Drawing.Point(741, 81)
        Me.CB_32.Name = "CB_32"
        Me.CB_32.Size = New System.Drawing.Size(100, 18)
        Me.CB_32.TabIndex = 150
        Me.CB_32.Text = "31#机组"
        Me.CB_32.UseVisualStyleBackColor = True
        '
        'CB_16
        '
        Me.CB_16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_16.ForeColor = System.Drawing.Color.Black
        Me.CB_16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_16.Location = New System.Drawing.Point(741, 33)
        Me.CB_16.Name = "CB_16"
        Me.CB_16.Size = New System.Drawing.Size(100, 18)
        Me.CB_16.TabIndex = 150
        Me.CB_16.Text = "15#机组"
        Me.CB_16.UseVisualStyleBackColor = True
        '
        'CB_28
        '
        Me.CB_28.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_28.ForeColor = System.Drawing.Color.Black
        Me.CB_28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_28.Location = New System.Drawing.Point(321, 81)
        Me.CB_28.Name = "CB_28"
        Me.CB_28.Size = New System.Drawing.Size(100, 18)
        Me.CB_28.TabIndex = 150
        Me.CB_28.Text = "27#机组"
        Me.CB_28.UseVisualStyleBackColor = True
        '
        'CB_12
        '
        Me.CB_12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_12.ForeColor = System.Drawing.Color.Black
        Me.CB_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_12.Location = New System.Drawing.Point(321, 33)
        Me.CB_12.Name = "CB_12"
        Me.CB_12.Size = New System.Drawing.Size(100, 18)
        Me.CB_12.TabIndex = 150
        Me.CB_12.Text = "11#机组"
        Me.CB_12.UseVisualStyleBackColor = True
        '
        'CB_17
        '
        Me.CB_17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_17.ForeColor = System.Drawing.Color.Black
        Me.CB_17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_17.Location = New System.Drawing.Point(6, 57)
        Me.CB_17.Name = "CB_17"
        Me.CB_17.Size = New System.Drawing.Size(100, 18)
        Me.CB_17.TabIndex = 139
        Me.CB_17.Text = "16#机组"
        Me.CB_17.UseVisualStyleBackColor = True
        '
        'CB_31
        '
        Me.CB_31.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_31.ForeColor = System.Drawing.Color.Black
        Me.CB_31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_31.Location = New System.Drawing.Point(636, 81)
        Me.CB_31.Name = "CB_31"
        Me.CB_31.Size = New System.Drawing.Size(100, 18)
        Me.CB_31.TabIndex = 149
        Me.CB_31.Text = "30#机组"
        Me.CB_31.UseVisualStyleBackColor = True
        '
        'CB_1
        '
        Me.CB_1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_1.ForeColor = System.Drawing.Color.Black
        Me.CB_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_1.Location = New System.Drawing.Point(6, 9)
        Me.CB_1.Name = "CB_1"
        Me.CB_1.Size = New System.Drawing.Size(100, 18)
        Me.CB_1.TabIndex = 139
        Me.CB_1.Text = "0#机组"
        Me.CB_1.UseVisualStyleBackColor = True
        '
        'CB_27
        '
        Me.CB_27.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_27.ForeColor = System.Drawing.Color.Black
        Me.CB_27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_27.Location = New System.Drawing.Point(216, 81)
        Me.CB_27.Name = "CB_27"
        Me.CB_27.Size = New System.Drawing.Size(100, 18)
        Me.CB_27.TabIndex = 149
        Me.CB_27.Text = "26#机组"
        Me.CB_27.UseVisualStyleBackColor = True
        '
        'CB_15
        '
        Me.CB_15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_15.ForeColor = System.Drawing.Color.Black
        Me.CB_15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_15.Location = New System.Drawing.Point(636, 33)
        Me.CB_15.Name = "CB_15"
        Me.CB_15.Size = New System.Drawing.Size(100, 18)
        Me.CB_15.TabIndex = 149
        Me.CB_15.Text = "14#机组"
        Me.CB_15.UseVisualStyleBackColor = True
        '
        'CB_19
        '
        Me.CB_19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_19.ForeColor = System.Drawing.Color.Black
        Me.CB_19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_19.Location = New System.Drawing.Point(216, 57)
        Me.CB_19.Name = "CB_19"
        Me.CB_19.Size = New System.Drawing.Size(100, 18)
        Me.CB_19.TabIndex = 141
        Me.CB_19.Text = "18#机组"
        Me.CB_19.UseVisualStyleBackColor = True
        '
        'CB_11
        '
        Me.CB_11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_11.ForeColor = System.Drawing.Color.Black
        Me.CB_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_11.Location = New System.Drawing.Point(216, 33)
        Me.CB_11.Name = "CB_11"
        Me.CB_11.Size = New System.Drawing.Size(100, 18)
        Me.CB_11.TabIndex = 149
        Me.CB_11.Text = "10#机组"
        Me.CB_11.UseVisualStyleBackColor = True
        '
        'CB_26
        '
        Me.CB_26.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_26.ForeColor = System.Drawing.Color.Black
        Me.CB_26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_26.Location = New System.Drawing.Point(111, 81)
        Me.CB_26.Name = "CB_26"
        Me.CB_26.Size = New System.Drawing.Size(100, 18)
        Me.CB_26.TabIndex = 148
        Me.CB_26.Text = "25#机组"
        Me.CB_26.UseVisualStyleBackColor = True
        '
        'CB_3
        '
        Me.CB_3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_3.ForeColor = System.Drawing.Color.Black
        Me.CB_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_3.Location = New System.Drawing.Point(216, 9)
        Me.CB_3.Name = "CB_3"
        Me.CB_3.Size = New System.Drawing.Size(100, 18)
        Me.CB_3.TabIndex = 141
        Me.CB_3.Text = "2#机组"
        Me.CB_3.UseVisualStyleBackColor = True
        '
        'CB_20
        '
        Me.CB_20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_20.ForeColor = System.Drawing.Color.Black
        Me.CB_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_20.Location = New System.Drawing.Point(321, 57)
        Me.CB_20.Name = "CB_20"
        Me.CB_20.Size = New System.Drawing.Size(100, 18)
        Me.CB_20.TabIndex = 142
        Me.CB_20.Text = "19#机组"
        Me.CB_20.UseVisualStyleBackColor = True
        '
        'CB_10
        '
        Me.CB_10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_10.ForeColor = System.Drawing.Color.Black
        Me.CB_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_10.Location = New System.Drawing.Point(111, 33)
        Me.CB_10.Name = "CB_10"
        Me.CB_10.Size = New System.Drawing.Size(100, 18)
        Me.CB_10.TabIndex = 148
        Me.CB_10.Text = "9#机组"
        Me.CB_10.UseVisualStyleBackColor = True
        '
        'CB_25
        '
        Me.CB_25.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_25.ForeColor = System.Drawing.Color.Black
        Me.CB_25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_25.Location = New System.Drawing.Point(6, 81)
        Me.CB_25.Name = "CB_25"
        Me.CB_25.Size = New System.Drawing.Size(100, 18)
        Me.CB_25.TabIndex = 147
        Me.CB_25.Text = "24#机组"
        Me.CB_25.UseVisualStyleBackColor = True
        '
        'CB_4
        '
        Me.CB_4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_4.ForeColor = System.Drawing.Color.Black
        Me.CB_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_4.Location = New System.Drawing.Point(321, 9)
        Me.CB_4.Name = "CB_4"
        Me.CB_4.Size = New System.Drawing.Size(100, 18)
        Me.CB_4.TabIndex = 142
        Me.CB_4.Text = "3#机组"
        Me.CB_4.UseVisualStyleBackColor = True
        '
        'CB_21
        '
        Me.CB_21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_21.ForeColor = System.Drawing.Color.Black
        Me.CB_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_21.Location = New System.Drawing.Point(426, 57)
        Me.CB_21.Name = "CB_21"
        Me.CB_21.Size = New System.Drawing.Size(100, 18)
        Me.CB_21.TabIndex = 143
        Me.CB_21.Text = "20#机组"
        Me.CB_21.UseVisualStyleBackColor = True
        '
        'CB_9
        '
        Me.CB_9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_9.ForeColor = System.Drawing.Color.Black
        Me.CB_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_9.Location = New System.Drawing.Point(6, 33)
        Me.CB_9.Name = "CB_9"
        Me.CB_9.Size = New System.Drawing.Size(100, 18)
        Me.CB_9.TabIndex = 147
        Me.CB_9.Text = "8#机组"
        Me.CB_9.UseVisualStyleBackColor = True
        '
        'CB_24
        '
        Me.CB_24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_24.ForeColor = System.Drawing.Color.Black
        Me.CB_24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_24.Location = New System.Drawing.Point(741, 57)
        Me.CB_24.Name = "CB_24"
        Me.CB_24.Size = New System.Drawing.Size(100, 18)
        Me.CB_24.TabIndex = 146
        Me.CB_24.Text = "23#机组"
        Me.CB_24.UseVisualStyleBackColor = True
        '
        'CB_5
        '
        Me.CB_5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_5.ForeColor = System.Drawing.Color.Black
        Me.CB_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_5.Location = New System.Drawing.Point(426, 9)
        Me.CB_5.Name = "CB_5"
        Me.CB_5.Size = New System.Drawing.Size(100, 18)
        Me.CB_5.TabIndex = 143
        Me.CB_5.Text = "4#机组"
        Me.CB_5.UseVisualStyleBackColor = True
        '
        'CB_22
        '
        Me.CB_22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_22.ForeColor = System.Drawing.Color.Black
        Me.CB_22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_22.Location = New System.Drawing.Point(531, 57)
        Me.CB_22.Name = "CB_22"
        Me.CB_22.Size = New System.Drawing.Size(100, 18)
        Me.CB_22.TabIndex = 144
        Me.CB_22.Text = "21#机组"
        Me.CB_22.UseVisualStyleBackColor = True
        '
        'CB_8
        '
        Me.CB_8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_8.ForeColor = System.Drawing.Color.Black
        Me.CB_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_8.Location = New System.Drawing.Point(741, 9)
        Me.CB_8.Name = "CB_8"
        Me.CB_8.Size = New System.Drawing.Size(100, 18)
        Me.CB_8.TabIndex = 146
        Me.CB_8.Text = "7#机组"
        Me.CB_8.UseVisualStyleBackColor = True
        '
        'CB_23
        '
        Me.CB_23.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_23.ForeColor = System.Drawing.Color.Black
        Me.CB_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_23.Location = New System.Drawing.Point(636, 57)
        Me.CB_23.Name = "CB_23"
        Me.CB_23.Size = New System.Drawing.Size(100, 18)
        Me.CB_23.TabIndex = 145
        Me.CB_23.Text = "22#机组"
        Me.CB_23.UseVisualStyleBackColor = True
        '
        'CB_6
        '
        Me.CB_6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_6.ForeColor = System.Drawing.Color.Black
        Me.CB_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_6.Location = New System.Drawing.Point(531, 9)
        Me.CB_6.Name = "CB_6"
        Me.CB_6.Size = New System.Drawing.Size(100, 18)
        Me.CB_6.TabIndex = 144
        Me.CB_6.Text = "5#机组"
        Me.CB_6.UseVisualStyleBackColor = True
        '
        'CB_7
        '
        Me.CB_7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CB_7.ForeColor = System.Drawing.Color.Black
        Me.CB_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_7.Location = New System.Drawing.Point(636, 9)
        Me.CB_7.Name = "CB_7"
        Me.CB_7.Size = New System.Drawing.Size(100, 18)
        Me.CB_7.TabIndex = 145
        Me.CB_7.Text = "6#机组"
        Me.CB_7.UseVisualStyleBackColor = True
        '
        'UC_BusGens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "UC_BusGens"
        Me.Size = New System.Drawing.Size(858, 133)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CB_14 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_13 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_16 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_12 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_15 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_11 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_10 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_30 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_29 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_18 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_32 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_28 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_17 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_31 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_27 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_19 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_26 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_20 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_25 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_21 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_24 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_22 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_23 As System.Windows.Forms.CheckBox

End Class
