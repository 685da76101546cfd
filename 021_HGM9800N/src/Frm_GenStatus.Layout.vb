''' <summary>
''' The rest of the status screen: the controls its code uses that no file declares, the user
''' alarm names, and the layout (the designer's original is not in the source): the remote control
''' pictures on top, then the engine, enhanced and state groups, the inputs, outputs and lamps,
''' the module data, counters and the alarm lists.
''' </summary>
Partial Class Frm_GenStatus
    ''' <summary>
    ''' Holds Timer1 and ToolTip1, which InitializeComponent creates inside it, so disposing it in
    ''' Dispose also disposes the timer and stops its ticks.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1, Label2, Label3, Label4, Label9, Label10, Label12, Label13, Label14, Label15, Label20, Label24,
        Label31, Label35, Label36, Label40, Label41, Label44, Label91, Label92, Label93, Label94, Label103, Label110, Label113,
        Label117, Label118, Label119, Label120, Label122, Label123, Label126, Label131, Label132, Label133, Label135, Label136,
        Label137, Label138, Label139, Label140, Label141, Label142 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox41, PictureBox42,
        PictureBox14, PictureBox15, PictureBox16, PictureBox17, PictureBox43, PictureBox44 As System.Windows.Forms.PictureBox
    ''' <summary>The remote control pictures (the codes their Click handlers send) and three more.</summary>
    Friend WithEvents PictureBox23, PictureBox24, PictureBox25, PictureBox26, PictureBox27, PictureBox28, PictureBox29,
        PictureBox33, PictureBox18, PictureBox34, PictureBox40 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The names of user-defined inputs that Timer1_Tick puts at their alarm bits (word by word,
    ''' 16 bits a word, as GetAlarmStr2 reads them): 11 words of shutdown and warning, 4 of the others.
    ''' </summary>
    Dim ShutDown_user(175) As String
    ''' <summary>
    ''' Bound 63 gives 64 names, 4 words of 16 bits; bit n of word w sits at w*16+n, so word 2 bit 5
    ''' is index 37.
    ''' </summary>
    Dim Trip_user(63) As String
    Dim Alarm0_user(175) As String
    Dim Brake_user(63) As String
    Dim Reminder_user(63) As String
    Dim List停机报警 As New List(Of String)
    Dim List跳闸停机 As New List(Of String)
    Dim List警告 As New List(Of String)
    Dim List跳闸不停机 As New List(Of String)
    Dim List指示 As New List(Of String)

    ''' <summary>
    ''' The constructor builds every control first, so the fields below are set before any other
    ''' code of the form runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Adds a W×H group box at X,Y to Parent and returns it, so the caller can fill it with labels
    ''' and pictures.
    ''' </summary>
    Private Function Box(ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer, ByVal W As Integer, ByVal H As Integer) As GroupBox
        Dim G As New GroupBox With {.Location = New Point(X, Y), .Size = New Size(W, H)}
        Parent.Controls.Add(G)
        Return G
    End Function

    ''' <summary>
    ''' AutoSize lets the text set the width. Value labels keep the default "- - -", and captions
    ''' are created with "" or a fixed unit.
    ''' </summary>
    Private Function Lbl(ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer, Optional ByVal Text As String = "- - -") As Label
        Dim L As New Label With {.Location = New Point(X, Y), .AutoSize = True, .Text = Text}
        Parent.Controls.Add(L)
        Return L
    End Function

    ''' <summary>
    ''' Makes a square picture, 20 by default and 40 for the remote pictures; Zoom fits any image
    ''' inside and keeps its proportions.
    ''' </summary>
    Private Function Pic(ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer, Optional ByVal Side As Integer = 20) As PictureBox
        Dim P As New PictureBox With {.Location = New Point(X, Y), .Size = New Size(Side, Side), .SizeMode = PictureBoxSizeMode.Zoom}
        Parent.Controls.Add(P)
        Return P
    End Function

    ''' <summary>
    ''' Every ON/OFF button is created 40×22 and hidden, so another part of the form must set
    ''' Visible to show it.
    ''' </summary>
    Private Function Btn(ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer, ByVal Text As String) As Button
        Dim B As New Button With {.Location = New Point(X, Y), .Size = New Size(40, 22), .Text = Text, .Visible = False}
        Parent.Controls.Add(B)
        Return B
    End Function

    ''' <summary>A lamp of the state group: its panel, picture and caption.</summary>
    Private Function Lamp(ByRef P As PictureBox, ByRef L As Label) As Panel
        ' No location is set because FlowLayoutPanel1 places each panel, so the order of the Lamp
        ' calls is the order on screen.
        Dim Pn As New Panel With {.Size = New Size(190, 24)}
        P = Pic(Pn, 2, 2)
        L = Lbl(Pn, 26, 5, "")
        ' This needs FlowLayoutPanel1 to exist already, which is why InitializeComponent creates
        ' it just before the Lamp calls.
        FlowLayoutPanel1.Controls.Add(Pn)
        Return Pn
    End Function

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Timer1 = New System.Windows.Forms.Timer(components) With {.Interval = 1000}
        ToolTip1 = New System.Windows.Forms.ToolTip(components)
        SuspendLayout()
        Panel1 = New Panel With {.Location = New Point(10, 0), .Size = New Size(1000, 770)}
        Controls.Add(Panel1)

        PictureBox27 = Pic(Panel1, 5, 5, 40) : PictureBox28 = Pic(Panel1, 50, 5, 40) : PictureBox25 = Pic(Panel1, 95, 5, 40)
        PictureBox26 = Pic(Panel1, 140, 5, 40) : PictureBox24 = Pic(Panel1, 185, 5, 40) : PictureBox29 = Pic(Panel1, 230, 5, 40)
        PictureBox23 = Pic(Panel1, 275, 5, 40) : PictureBox33 = Pic(Panel1, 320, 5, 40)
        PictureBox18 = Pic(Panel1, 400, 5, 40) : PictureBox34 = Pic(Panel1, 445, 5, 40) : PictureBox40 = Pic(Panel1, 490, 5, 40)

        GroupBox2 = Box(Panel1, 5, 50, 320, 235)
        Label110 = Lbl(GroupBox2, 10, 20, "") : Label9 = Lbl(GroupBox2, 160, 20)
        Label41 = Lbl(GroupBox2, 10, 40, "") : Label36 = Lbl(GroupBox2, 160, 40)
        Label4 = Lbl(GroupBox2, 10, 60, "") : Label2 = Lbl(GroupBox2, 160, 60)
        Label3 = Lbl(GroupBox2, 10, 80, "") : Label1 = Lbl(GroupBox2, 160, 80)
        Label47 = Lbl(GroupBox2, 10, 100, "") : Label44 = Lbl(GroupBox2, 160, 100)
        Label45 = Lbl(GroupBox2, 10, 120, "") : Label40 = Lbl(GroupBox2, 160, 120)
        Label113 = Lbl(GroupBox2, 10, 140, "") : Label10 = Lbl(GroupBox2, 160, 140)
        Label64 = Lbl(GroupBox2, 10, 160, "") : Label65 = Lbl(GroupBox2, 160, 160)
        Label31 = Lbl(GroupBox2, 10, 180, "") : Label35 = Lbl(GroupBox2, 160, 180)
        Label71 = Lbl(GroupBox2, 10, 200, "") : Label72 = Lbl(GroupBox2, 160, 200)

        GroupBox11 = Box(Panel1, 330, 50, 320, 235)
        Label104 = Lbl(GroupBox11, 10, 20, "") : Label58 = Lbl(GroupBox11, 160, 20)
        Label105 = Lbl(GroupBox11, 10, 40, "") : Label57 = Lbl(GroupBox11, 160, 40)
        Label107 = Lbl(GroupBox11, 10, 60, "") : Label30 = Lbl(GroupBox11, 160, 60)
        Label106 = Lbl(GroupBox11, 10, 80, "") : Label49 = Lbl(GroupBox11, 160, 80)
        Label109 = Lbl(GroupBox11, 10, 100, "") : Label48 = Lbl(GroupBox11, 160, 100)
        Label108 = Lbl(GroupBox11, 10, 120, "") : Label34 = Lbl(GroupBox11, 160, 120)
        Label60 = Lbl(GroupBox11, 10, 140, "") : Label50 = Lbl(GroupBox11, 160, 140)
        Label61 = Lbl(GroupBox11, 10, 160, "") : Label51 = Lbl(GroupBox11, 160, 160)
        Label112 = Lbl(GroupBox11, 10, 180, "") : Label59 = Lbl(GroupBox11, 160, 180)
        Label111 = Lbl(GroupBox11, 10, 200, "") : Label52 = Lbl(GroupBox11, 160, 200)

        GroupBox1 = Box(Panel1, 655, 50, 340, 235)
        Label122 = Lbl(GroupBox1, 10, 20, "") : Label132 = Lbl(GroupBox1, 130, 20) : Label126 = Lbl(GroupBox1, 250, 20, "") : Label133 = Lbl(GroupBox1, 290, 20)
        Label141 = Lbl(GroupBox1, 10, 60, "") : Label136 = Lbl(GroupBox1, 130, 60) : Label103 = Lbl(GroupBox1, 250, 60, "") : Label137 = Lbl(GroupBox1, 290, 60)
        Label140 = Lbl(GroupBox1, 10, 100, "") : Label134 = Lbl(GroupBox1, 130, 100) : Label142 = Lbl(GroupBox1, 250, 100, "") : Label135 = Lbl(GroupBox1, 290, 100)
        Label123 = Lbl(GroupBox1, 10, 140, "") : Label138 = Lbl(GroupBox1, 130, 140) : Label131 = Lbl(GroupBox1, 250, 140, "") : Label139 = Lbl(GroupBox1, 290, 140)
        Label62 = Lbl(GroupBox1, 10, 180, "") : Label26 = Lbl(GroupBox1, 130, 180) : Label63 = Lbl(GroupBox1, 250, 180, "") : Label25 = Lbl(GroupBox1, 290, 180)

        GroupBox17 = Box(Panel1, 5, 290, 240, 250)
        PictureBox1 = Pic(GroupBox17, 10, 20) : Label56 = Lbl(GroupBox17, 35, 23, "")
        PictureBox2 = Pic(GroupBox17, 10, 45) : Label66 = Lbl(GroupBox17, 35, 48, "")
        PictureBox3 = Pic(GroupBox17, 10, 70) : Label55 = Lbl(GroupBox17, 35, 73, "")
        PictureBox4 = Pic(GroupBox17, 10, 95) : Label54 = Lbl(GroupBox17, 35, 98, "")
        PictureBox5 = Pic(GroupBox17, 10, 120) : Label53 = Lbl(GroupBox17, 35, 123, "")
        PictureBox41 = Pic(GroupBox17, 10, 145) : Label11 = Lbl(GroupBox17, 35, 148, "")
        PictureBox42 = Pic(GroupBox17, 10, 170) : Label37 = Lbl(GroupBox17, 35, 173, "")
        PictureBox6 = Pic(GroupBox17, 10, 195) : Label32 = Lbl(GroupBox17, 35, 198, "")
        PictureBox13 = Pic(GroupBox17, 10, 220) : Label19 = Lbl(GroupBox17, 35, 223, "")

        GroupBox16 = Box(Panel1, 250, 290, 330, 275)
        PictureBox14 = Pic(GroupBox16, 10, 20) : Label42 = Lbl(GroupBox16, 35, 23, "") : Button1 = Btn(GroupBox16, 230, 19, "ON") : Button2 = Btn(GroupBox16, 275, 19, "OFF")
        PictureBox15 = Pic(GroupBox16, 10, 45) : Label21 = Lbl(GroupBox16, 35, 48, "") : Button3 = Btn(GroupBox16, 230, 44, "ON") : Button4 = Btn(GroupBox16, 275, 44, "OFF")
        PictureBox16 = Pic(GroupBox16, 10, 70) : Label22 = Lbl(GroupBox16, 35, 73, "") : Button5 = Btn(GroupBox16, 230, 69, "ON") : Button6 = Btn(GroupBox16, 275, 69, "OFF")
        PictureBox17 = Pic(GroupBox16, 10, 95) : Label23 = Lbl(GroupBox16, 35, 98, "") : Button7 = Btn(GroupBox16, 230, 94, "ON") : Button8 = Btn(GroupBox16, 275, 94, "OFF")
        PictureBox43 = Pic(GroupBox16, 10, 120) : Label38 = Lbl(GroupBox16, 35, 123, "") : Button9 = Btn(GroupBox16, 230, 119, "ON") : Button10 = Btn(GroupBox16, 275, 119, "OFF")
        PictureBox44 = Pic(GroupBox16, 10, 145) : Label39 = Lbl(GroupBox16, 35, 148, "") : Button11 = Btn(GroupBox16, 230, 144, "ON") : Button12 = Btn(GroupBox16, 275, 144, "OFF")
        PictureBox8 = Pic(GroupBox16, 10, 170) : Label67 = Lbl(GroupBox16, 35, 173, "") : Button13 = Btn(GroupBox16, 230, 169, "ON") : Button17 = Btn(GroupBox16, 275, 169, "OFF")
        PictureBox9 = Pic(GroupBox16, 10, 195) : Label68 = Lbl(GroupBox16, 35, 198, "") : Button14 = Btn(GroupBox16, 230, 194, "ON") : Button18 = Btn(GroupBox16, 275, 194, "OFF")
        PictureBox10 = Pic(GroupBox16, 10, 220) : Label69 = Lbl(GroupBox16, 35, 223, "") : Button15 = Btn(GroupBox16, 230, 219, "ON") : Button19 = Btn(GroupBox16, 275, 219, "OFF")
        PictureBox11 = Pic(GroupBox16, 10, 245) : Label70 = Lbl(GroupBox16, 35, 248, "") : Button16 = Btn(GroupBox16, 230, 244, "ON") : Button20 = Btn(GroupBox16, 275, 244, "OFF")

        GroupBox7 = Box(Panel1, 585, 290, 410, 275)
        FlowLayoutPanel1 = New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        GroupBox7.Controls.Add(FlowLayoutPanel1)
        Panel9 = Lamp(PictureBox30, Label84) : Panel6 = Lamp(PictureBox31, Label85) : Panel2 = Lamp(PictureBox7, Label33)
        Panel7 = Lamp(PictureBox45, Label5) : Panel8 = Lamp(PictureBox46, Label18) : Panel10 = Lamp(PictureBox47, Label17)
        Panel11 = Lamp(PictureBox48, Label16) : Panel12 = Lamp(PictureBox49, Label6) : Panel13 = Lamp(PictureBox50, Label7)
        Panel14 = Lamp(PictureBox51, Label8)

        GroupBox9 = Box(Panel1, 5, 545, 240, 130)
        Label117 = Lbl(GroupBox9, 10, 20, "") : Label118 = Lbl(GroupBox9, 100, 20)
        Label119 = Lbl(GroupBox9, 10, 40, "") : Label120 = Lbl(GroupBox9, 100, 40)
        Label12 = Lbl(GroupBox9, 10, 60, "") : Label15 = Lbl(GroupBox9, 100, 60)
        Label13 = Lbl(GroupBox9, 10, 80, "") : Label20 = Lbl(GroupBox9, 100, 80)
        Label14 = Lbl(GroupBox9, 10, 100, "") : Label24 = Lbl(GroupBox9, 100, 100)

        GroupBox10 = Box(Panel1, 250, 570, 200, 90)
        Label95 = Lbl(GroupBox10, 10, 20, "kWh") : Label96 = Lbl(GroupBox10, 70, 20)
        Label101 = Lbl(GroupBox10, 10, 40, "kvarh") : Label97 = Lbl(GroupBox10, 70, 40)
        Label102 = Lbl(GroupBox10, 10, 60, "kVAh") : Label99 = Lbl(GroupBox10, 70, 60)
        GroupBox8 = Box(Panel1, 455, 570, 125, 90)
        Label93 = Lbl(GroupBox8, 10, 20, "") : Label91 = Lbl(GroupBox8, 10, 38)
        Label94 = Lbl(GroupBox8, 10, 56, "") : Label92 = Lbl(GroupBox8, 60, 56)
        GroupBox3 = Box(Panel1, 250, 665, 330, 45)
        Label90 = Lbl(GroupBox3, 10, 20)

        GroupBox13 = Box(Panel1, 585, 570, 410, 195)
        Label43 = Lbl(GroupBox13, 10, 20, "") : ListBox1 = New ListBox With {.Location = New Point(120, 16), .Size = New Size(280, 34)}
        Label29 = Lbl(GroupBox13, 10, 55, "") : ListBox2 = New ListBox With {.Location = New Point(120, 51), .Size = New Size(280, 34)}
        Label27 = Lbl(GroupBox13, 10, 90, "") : ListBox3 = New ListBox With {.Location = New Point(120, 86), .Size = New Size(280, 34)}
        Label46 = Lbl(GroupBox13, 10, 125, "") : ListBox4 = New ListBox With {.Location = New Point(120, 121), .Size = New Size(280, 34)}
        Label28 = Lbl(GroupBox13, 10, 160, "") : ListBox5 = New ListBox With {.Location = New Point(120, 156), .Size = New Size(280, 34)}
        GroupBox13.Controls.AddRange(New Control() {ListBox1, ListBox2, ListBox3, ListBox4, ListBox5})

        AutoScroll = True
        ClientSize = New Size(1020, 780)
        Name = "Frm_GenStatus"
        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Always False: TreeViewEvents asks every page for AutoSize with GrowAndShrink, and this
    ''' maximised MDI child sizing itself to its content re-lays itself out without end under Mono.
    ''' </summary>
    Public Overrides Property AutoSize As Boolean
        Get
            ' This is False whatever was set, because the setter discards the value.
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is Nothing until InitializeComponent has run, so the check covers a form
        ' disposed before it was built.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
