''' <summary>
''' The controls of the generator status screen and where they sit: engine and sensors, inputs,
''' outputs, mains, the one-line diagram (Panel3, or Panel4 for the single-generator models), the
''' panel keys (Panel2), the states and counters, and the shutdown and warning lists.
''' </summary>
Partial Public Class Frm_GenStatus_3020
    Friend WithEvents Label9, Label10, Label11, Label15, Label20, Label24, Label27, Label28, Label29, Label30 As Label
    Friend WithEvents Label32, Label33, Label34, Label35, Label36, Label90, Label91, Label92, Label118, Label120 As Label
    Friend WithEvents PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox14, PictureBox15, PictureBox16, PictureBox17 As PictureBox
    Friend WithEvents PictureBox30, PictureBox31, PictureBox32, PictureBox39 As PictureBox
    Friend WithEvents ListBox1, ListBox4 As ListBox
    Friend GroupBox1, GroupBox2, GroupBox3, GroupBox4 As GroupBox
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Function Lbl(ByVal parent As Control, ByVal x As Integer, ByVal y As Integer, Optional ByVal w As Integer = 130) As Label
        Dim l As New Label With {.Location = New Point(x, y), .Size = New Size(w, 18), .Text = "- - -"}
        parent.Controls.Add(l)
        Return l
    End Function

    ''' <summary>A caption in the current language.</summary>
    Private Sub Cap(ByVal parent As Control, ByVal x As Integer, ByVal y As Integer, ByVal C As String, ByVal TW As String, ByVal E As String)
        Lbl(parent, x, y, 120).Text = SharedFun.GetLanString(0, {C}, {TW}, {E})
    End Sub

    Private Function Pic(ByVal parent As Control, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As PictureBox
        Dim p As New PictureBox With {.Location = New Point(x, y), .Size = New Size(w, h), .SizeMode = PictureBoxSizeMode.StretchImage, .BackColor = Color.Transparent}
        parent.Controls.Add(p)
        Return p
    End Function

    Private Function Box(ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As GroupBox
        Dim g As New GroupBox With {.Location = New Point(x, y), .Size = New Size(w, h)}
        Controls.Add(g)
        Return g
    End Function

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Timer1 = New Timer(components) With {.Interval = 1000}
        SuspendLayout()

        ' Engine and sensors.
        GroupBox1 = Box(10, 10, 300, 190)
        Cap(GroupBox1, 10, 22, "发动机转速", "發動機轉速", "Engine Speed")
        Label9 = Lbl(GroupBox1, 140, 22)
        Cap(GroupBox1, 10, 44, "电池电压", "電池電壓", "Battery Voltage")
        Label10 = Lbl(GroupBox1, 140, 44)
        Cap(GroupBox1, 10, 66, "D+电压", "D+電壓", "D+ Voltage")
        Label11 = Lbl(GroupBox1, 140, 66)
        Label27 = Lbl(GroupBox1, 10, 88, 120)
        Label32 = Lbl(GroupBox1, 140, 88, 150)
        Label28 = Lbl(GroupBox1, 10, 110, 120)
        Label33 = Lbl(GroupBox1, 140, 110, 150)
        Label29 = Lbl(GroupBox1, 10, 132, 120)
        Label34 = Lbl(GroupBox1, 140, 132, 70)
        Label1 = Lbl(GroupBox1, 215, 132, 70)
        Label35 = Lbl(GroupBox1, 140, 154)

        ' Digital inputs: the emergency stop input and inputs 1 to 4.
        GroupBox2 = Box(320, 10, 280, 190)
        PictureBox41 = Pic(GroupBox2, 10, 20, 24, 24)
        Label50 = Lbl(GroupBox2, 40, 24, 230)
        PictureBox1 = Pic(GroupBox2, 10, 52, 24, 24)
        Label56 = Lbl(GroupBox2, 40, 56, 230)
        PictureBox2 = Pic(GroupBox2, 10, 84, 24, 24)
        Label66 = Lbl(GroupBox2, 40, 88, 230)
        PictureBox3 = Pic(GroupBox2, 10, 116, 24, 24)
        Label55 = Lbl(GroupBox2, 40, 120, 230)
        PictureBox4 = Pic(GroupBox2, 10, 148, 24, 24)
        Label54 = Lbl(GroupBox2, 40, 152, 230)

        ' Relay outputs: crank, fuel and the four programmable outputs.
        GroupBox3 = Box(610, 10, 290, 190)
        PictureBox39 = Pic(GroupBox3, 10, 20, 20, 20)
        Label47 = Lbl(GroupBox3, 40, 22, 240)
        PictureBox5 = Pic(GroupBox3, 10, 46, 20, 20)
        Label49 = Lbl(GroupBox3, 40, 48, 240)
        PictureBox14 = Pic(GroupBox3, 10, 72, 20, 20)
        Label42 = Lbl(GroupBox3, 40, 74, 240)
        PictureBox15 = Pic(GroupBox3, 10, 98, 20, 20)
        Label21 = Lbl(GroupBox3, 40, 100, 240)
        PictureBox16 = Pic(GroupBox3, 10, 124, 20, 20)
        Label22 = Lbl(GroupBox3, 40, 126, 240)
        PictureBox17 = Pic(GroupBox3, 10, 150, 20, 20)
        Label23 = Lbl(GroupBox3, 40, 152, 240)

        ' Mains: over voltage, under voltage, phase loss and the mains state.
        GroupBox7 = Box(10, 210, 300, 140)
        PictureBox30 = Pic(GroupBox7, 10, 22, 20, 20)
        Cap(GroupBox7, 40, 24, "市电过压", "市電過壓", "Mains Over Voltage")
        PictureBox31 = Pic(GroupBox7, 10, 48, 20, 20)
        Cap(GroupBox7, 40, 50, "市电欠压", "市電欠壓", "Mains Under Voltage")
        PictureBox32 = Pic(GroupBox7, 10, 74, 20, 20)
        Cap(GroupBox7, 40, 76, "市电缺相", "市電缺相", "Mains Loss of Phase")
        Label45 = Lbl(GroupBox7, 10, 104, 280)
        Label90 = Lbl(GroupBox7, 170, 24)

        ' One-line diagram with the mains and generator switches.
        Panel3 = New Panel With {.Location = New Point(320, 210), .Size = New Size(384, 171)}
        Controls.Add(Panel3)
        PictureBox10 = Pic(Panel3, 3, 61, 75, 51)
        PictureBox11 = Pic(Panel3, 84, 6, 144, 61)
        PictureBox12 = Pic(Panel3, 84, 104, 144, 61)
        PictureBox18 = Pic(Panel3, 236, 6, 126, 51)
        PictureBox19 = Pic(Panel3, 236, 114, 126, 51)
        PictureBox23 = Pic(Panel3, 0, 0, 67, 46)
        PictureBox24 = Pic(Panel3, 0, 0, 67, 46)

        ' Single-generator diagram (HGM4010N/NC/CAN).
        Panel4 = New Panel With {.Location = New Point(320, 210), .Size = New Size(384, 171)}
        Controls.Add(Panel4)
        PictureBox34 = Pic(Panel4, 250, 60, 126, 51)
        PictureBox38 = Pic(Panel4, 3, 60, 100, 51)
        PictureBox37 = Pic(Panel4, 120, 10, 74, 42)
        PictureBox36 = Pic(Panel4, 120, 110, 74, 42)
        PictureBox33 = Pic(Panel4, 0, 0, 68, 36)
        PictureBox40 = Pic(Panel4, 0, 0, 68, 36)
        PictureBox29 = Pic(Panel4, 0, 0, 68, 36)

        ' Panel keys with the auto, manual and stop mode lamps above them.
        Panel2 = New Panel With {.Location = New Point(320, 390), .Size = New Size(384, 100)}
        Controls.Add(Panel2)
        PictureBox20 = Pic(Panel2, 30, 4, 16, 16)
        PictureBox21 = Pic(Panel2, 120, 4, 16, 16)
        PictureBox22 = Pic(Panel2, 300, 4, 16, 16)
        PictureBox6 = Pic(Panel2, 5, 30, 74, 42)
        PictureBox7 = Pic(Panel2, 95, 30, 74, 42)
        PictureBox8 = Pic(Panel2, 185, 30, 74, 42)
        PictureBox9 = Pic(Panel2, 275, 30, 74, 42)
        PictureBox25 = Pic(Panel2, 0, 0, 68, 38)
        PictureBox27 = Pic(Panel2, 0, 0, 68, 38)
        PictureBox26 = Pic(Panel2, 0, 0, 68, 38)
        PictureBox28 = Pic(Panel2, 0, 0, 68, 38)

        ' States, counters, clock and versions.
        GroupBox4 = Box(714, 210, 186, 280)
        Label30 = Lbl(GroupBox4, 8, 20, 170)
        Label36 = Lbl(GroupBox4, 8, 42, 170)
        Label48 = Lbl(GroupBox4, 8, 64, 170)
        Cap(GroupBox4, 8, 90, "累计运行时间", "累計運行時間", "Run Time")
        Label91 = Lbl(GroupBox4, 8, 110, 170)
        Cap(GroupBox4, 8, 132, "累计开机次数", "累計開機次數", "Start Times")
        Label92 = Lbl(GroupBox4, 8, 152, 170)
        Label118 = Lbl(GroupBox4, 8, 178, 170)
        Label120 = Lbl(GroupBox4, 8, 198, 170)
        Label15 = Lbl(GroupBox4, 8, 220, 80)
        Label20 = Lbl(GroupBox4, 92, 220, 80)
        Label24 = Lbl(GroupBox4, 8, 242, 170)

        ' Shutdown and warning lists, each under its flashing header.
        Label43 = Lbl(Me, 10, 500, 440)
        ListBox1 = New ListBox With {.Location = New Point(10, 520), .Size = New Size(440, 110)}
        Label46 = Lbl(Me, 460, 500, 440)
        ListBox4 = New ListBox With {.Location = New Point(460, 520), .Size = New Size(440, 110)}
        Controls.Add(ListBox1)
        Controls.Add(ListBox4)

        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(910, 640)
        Name = "Frm_GenStatus_3020"
        ResumeLayout(False)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
