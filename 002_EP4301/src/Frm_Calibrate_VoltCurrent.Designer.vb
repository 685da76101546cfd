<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 560)
        Me.Panel1.TabIndex = 0
        Me.Controls.Add(Me.Panel1)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(360, 130)
        Me.GroupBox6.TabIndex = 1
        Me.Panel1.Controls.Add(Me.GroupBox6)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(10, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 16)
        Me.Label30.TabIndex = 2
        Me.Label30.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.Label30)
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(95, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 16)
        Me.Label29.TabIndex = 3
        Me.Label29.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.Label29)
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Location = New System.Drawing.Point(160, 24)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown15.TabIndex = 4
        Me.NumericUpDown15.DecimalPlaces = 1
        Me.NumericUpDown15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown15.Value = New Decimal(New Integer() {276, 0, 0, 65536})
        Me.GroupBox6.Controls.Add(Me.NumericUpDown15)
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(260, 23)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(80, 23)
        Me.Button15.TabIndex = 5
        Me.Button15.UseVisualStyleBackColor = True
        Me.GroupBox6.Controls.Add(Me.Button15)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(10, 60)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 16)
        Me.Label38.TabIndex = 6
        Me.Label38.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.Label38)
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(95, 60)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 16)
        Me.Label37.TabIndex = 7
        Me.Label37.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.Label37)
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Location = New System.Drawing.Point(160, 56)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown17.TabIndex = 8
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.NumericUpDown17.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown17.Value = New Decimal(New Integer() {276, 0, 0, 65536})
        Me.GroupBox6.Controls.Add(Me.NumericUpDown17)
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(260, 55)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(80, 23)
        Me.Button19.TabIndex = 9
        Me.Button19.UseVisualStyleBackColor = True
        Me.GroupBox6.Controls.Add(Me.Button19)
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(160, 92)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(90, 23)
        Me.Button32.TabIndex = 10
        Me.Button32.UseVisualStyleBackColor = True
        Me.GroupBox6.Controls.Add(Me.Button32)
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(260, 92)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(80, 23)
        Me.Button24.TabIndex = 11
        Me.Button24.UseVisualStyleBackColor = True
        Me.GroupBox6.Controls.Add(Me.Button24)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(380, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 130)
        Me.GroupBox1.TabIndex = 12
        Me.Panel1.Controls.Add(Me.GroupBox1)
        '
        'ComboBox5
        '
        Me.ComboBox5.Location = New System.Drawing.Point(10, 24)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox5.TabIndex = 13
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(220, 23)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(80, 23)
        Me.Button16.TabIndex = 14
        Me.Button16.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.Button16)
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(10, 60)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(290, 23)
        Me.Button50.TabIndex = 15
        Me.Button50.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.Button50)
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(8, 146)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(360, 160)
        Me.GroupBox7.TabIndex = 16
        Me.Panel1.Controls.Add(Me.GroupBox7)
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(80, 16)
        Me.Label48.TabIndex = 17
        Me.Label48.AutoSize = True
        Me.GroupBox7.Controls.Add(Me.Label48)
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(95, 28)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 16)
        Me.Label47.TabIndex = 18
        Me.Label47.AutoSize = True
        Me.GroupBox7.Controls.Add(Me.Label47)
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(160, 24)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown4.TabIndex = 19
        Me.NumericUpDown4.DecimalPlaces = 2
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown4.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.GroupBox7.Controls.Add(Me.NumericUpDown4)
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(260, 23)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(80, 23)
        Me.Button26.TabIndex = 20
        Me.Button26.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.Button26)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.TabIndex = 21
        Me.Label20.AutoSize = True
        Me.GroupBox7.Controls.Add(Me.Label20)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(95, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 16)
        Me.Label19.TabIndex = 22
        Me.Label19.AutoSize = True
        Me.GroupBox7.Controls.Add(Me.Label19)
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(160, 56)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown5.TabIndex = 23
        Me.NumericUpDown5.DecimalPlaces = 2
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown5.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.GroupBox7.Controls.Add(Me.NumericUpDown5)
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(260, 55)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 23)
        Me.Button10.TabIndex = 24
        Me.Button10.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.Button10)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 92)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 16)
        Me.Label22.TabIndex = 25
        Me.Label22.AutoSize = True
        Me.GroupBox7.Controls.Add(Me.Label22)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(95, 92)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 16)
        Me.Label21.TabIndex = 26
        Me.Label21.AutoSize = True
        Me.GroupBox7.Controls.Add(Me.Label21)
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(160, 88)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown6.TabIndex = 27
        Me.NumericUpDown6.DecimalPlaces = 2
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown6.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.GroupBox7.Controls.Add(Me.NumericUpDown6)
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(260, 87)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 23)
        Me.Button11.TabIndex = 28
        Me.Button11.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.Button11)
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(160, 124)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(90, 23)
        Me.Button33.TabIndex = 29
        Me.Button33.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.Button33)
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(260, 124)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(80, 23)
        Me.Button27.TabIndex = 30
        Me.Button27.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.Button27)
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(380, 146)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(360, 160)
        Me.GroupBox5.TabIndex = 31
        Me.Panel1.Controls.Add(Me.GroupBox5)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 32
        Me.Label2.AutoSize = True
        Me.GroupBox5.Controls.Add(Me.Label2)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(95, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 33
        Me.Label1.AutoSize = True
        Me.GroupBox5.Controls.Add(Me.Label1)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(160, 24)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown1.TabIndex = 34
        Me.NumericUpDown1.DecimalPlaces = 2
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown1.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.GroupBox5.Controls.Add(Me.NumericUpDown1)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(260, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.TabIndex = 35
        Me.Button1.UseVisualStyleBackColor = True
        Me.GroupBox5.Controls.Add(Me.Button1)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 36
        Me.Label4.AutoSize = True
        Me.GroupBox5.Controls.Add(Me.Label4)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(95, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 37
        Me.Label3.AutoSize = True
        Me.GroupBox5.Controls.Add(Me.Label3)
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(160, 56)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown2.TabIndex = 38
        Me.NumericUpDown2.DecimalPlaces = 2
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown2.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.GroupBox5.Controls.Add(Me.NumericUpDown2)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(260, 55)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 39
        Me.Button2.UseVisualStyleBackColor = True
        Me.GroupBox5.Controls.Add(Me.Button2)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 40
        Me.Label6.AutoSize = True
        Me.GroupBox5.Controls.Add(Me.Label6)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(95, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 16)
        Me.Label5.TabIndex = 41
        Me.Label5.AutoSize = True
        Me.GroupBox5.Controls.Add(Me.Label5)
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(160, 88)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(90, 21)
        Me.NumericUpDown3.TabIndex = 42
        Me.NumericUpDown3.DecimalPlaces = 2
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown3.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.GroupBox5.Controls.Add(Me.NumericUpDown3)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(260, 87)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 23)
        Me.Button3.TabIndex = 43
        Me.Button3.UseVisualStyleBackColor = True
        Me.GroupBox5.Controls.Add(Me.Button3)
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(160, 124)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(90, 23)
        Me.Button7.TabIndex = 44
        Me.Button7.UseVisualStyleBackColor = True
        Me.GroupBox5.Controls.Add(Me.Button7)
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(260, 124)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 23)
        Me.Button8.TabIndex = 45
        Me.Button8.UseVisualStyleBackColor = True
        Me.GroupBox5.Controls.Add(Me.Button8)
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(8, 314)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(360, 90)
        Me.GroupBox9.TabIndex = 46
        Me.Panel1.Controls.Add(Me.GroupBox9)
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(10, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton3.TabIndex = 47
        Me.RadioButton3.Checked = True
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.GroupBox9.Controls.Add(Me.RadioButton3)
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(110, 24)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton4.TabIndex = 48
        Me.RadioButton4.UseVisualStyleBackColor = True
        Me.GroupBox9.Controls.Add(Me.RadioButton4)
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(210, 24)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton5.TabIndex = 49
        Me.RadioButton5.UseVisualStyleBackColor = True
        Me.GroupBox9.Controls.Add(Me.RadioButton5)
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(260, 56)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(80, 23)
        Me.Button51.TabIndex = 50
        Me.Button51.UseVisualStyleBackColor = True
        Me.GroupBox9.Controls.Add(Me.Button51)
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(380, 314)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 90)
        Me.GroupBox2.TabIndex = 51
        Me.Panel1.Controls.Add(Me.GroupBox2)
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(10, 24)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton6.TabIndex = 52
        Me.RadioButton6.Checked = True
        Me.RadioButton6.UseVisualStyleBackColor = True
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(110, 24)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton7.TabIndex = 53
        Me.RadioButton7.UseVisualStyleBackColor = True
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(210, 24)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton8.TabIndex = 54
        Me.RadioButton8.UseVisualStyleBackColor = True
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(260, 56)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 23)
        Me.Button4.TabIndex = 55
        Me.Button4.UseVisualStyleBackColor = True
        Me.GroupBox2.Controls.Add(Me.Button4)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(8, 414)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 90)
        Me.GroupBox3.TabIndex = 56
        Me.Panel1.Controls.Add(Me.GroupBox3)
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(10, 24)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton9.TabIndex = 57
        Me.RadioButton9.Checked = True
        Me.RadioButton9.UseVisualStyleBackColor = True
        Me.GroupBox3.Controls.Add(Me.RadioButton9)
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(110, 24)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton10.TabIndex = 58
        Me.RadioButton10.UseVisualStyleBackColor = True
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(210, 24)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton11.TabIndex = 59
        Me.RadioButton11.UseVisualStyleBackColor = True
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(260, 56)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 23)
        Me.Button5.TabIndex = 60
        Me.Button5.UseVisualStyleBackColor = True
        Me.GroupBox3.Controls.Add(Me.Button5)
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(380, 414)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(360, 90)
        Me.GroupBox4.TabIndex = 61
        Me.Panel1.Controls.Add(Me.GroupBox4)
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(10, 24)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton12.TabIndex = 62
        Me.RadioButton12.Checked = True
        Me.RadioButton12.UseVisualStyleBackColor = True
        Me.GroupBox4.Controls.Add(Me.RadioButton12)
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(110, 24)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton13.TabIndex = 63
        Me.RadioButton13.UseVisualStyleBackColor = True
        Me.GroupBox4.Controls.Add(Me.RadioButton13)
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(210, 24)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton14.TabIndex = 64
        Me.RadioButton14.UseVisualStyleBackColor = True
        Me.GroupBox4.Controls.Add(Me.RadioButton14)
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(260, 56)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 23)
        Me.Button6.TabIndex = 65
        Me.Button6.UseVisualStyleBackColor = True
        Me.GroupBox4.Controls.Add(Me.Button6)
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Frm_Calibrate_VoltCurrent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Name = "Frm_Calibrate_VoltCurrent"
        Me.Text = "Frm_Calibrate_VoltCurrent"
        Me.Panel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
