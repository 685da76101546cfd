Imports NorleNix.Common

''' <summary>
''' The calibration screen's controls not in its designer file, its layout (one group a measured
''' quantity, one row a reading: caption, live value, reference entry, Set), the reference values it
''' keeps between openings, and its opening and closing.
''' </summary>
Partial Public Class Frm_Calibrate_VoltCurrent
    ''' <summary>
    ''' Builds the calibration screen in code and ties it to the polling cycle. InitializeComponent
    ''' lays groups onto a scrolling panel with Group, then places each row through the Row
    ''' overloads, which create any control whose field is still Nothing and hand all four to the
    ''' Control-typed Row for positioning. Opening restores the shared reference values, raises
    ''' ComCmd.ReadJZData and starts Timer1. Closing stops Timer1, lowers the flag and stores the
    ''' references, so the calibration words are only requested while the screen is open.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2, Label3, Label5, Label11, Label33, Label35, Label39, Label41, Label43, Label50 As System.Windows.Forms.Label
    Friend WithEvents Label1, Label4, Label6, Label12, Label32, Label34, Label36, Label40, Label42, Label44 As System.Windows.Forms.Label
    Friend WithEvents Button1, Button2, Button3, Button6, Button12, Button13, Button14, Button17, Button18, Button20 As System.Windows.Forms.Button
    Friend WithEvents Button25, Button27, Button28, Button33, Button50, Button51 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown6, NumericUpDown16, NumericUpDown17, NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1, GroupBox3, GroupBox7, GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3, RadioButton7 As System.Windows.Forms.RadioButton
    Private components As System.ComponentModel.IContainer

    ''' <summary>The live readings and factors Timer1 copies in; LoadData sizes their arrays.</summary>
    Private RValue As ReadValue
    Private RXishu As ReadXishu

    ''' <summary>
    ''' The reference values entered, kept for the whole program (Shared) from one opening to the
    ''' next; InitXSValue puts back the defaults.
    ''' </summary>
    Private Shared Mains_U12 As UInt16 = 380, Mains_U23 As UInt16 = 380, Mains_U31 As UInt16 = 380
    Private Shared Mains_U1 As UInt16 = 220, Mains_U2 As UInt16 = 220, Mains_U3 As UInt16 = 220
    Private Shared Gen_U12 As UInt16 = 380, Gen_U23 As UInt16 = 380, Gen_U31 As UInt16 = 380
    Private Shared Gen_U1 As UInt16 = 220, Gen_U2 As UInt16 = 220, Gen_U3 As UInt16 = 220
    Private Shared Load_I1 As Double = 500, Load_I2 As Double = 500, Load_I3 As Double = 500, Load_IN As Double = 500
    Private Shared Sensor_Temp As Double = 300, Sensor_Pressure As Double = 300, Sensor_Level As Double = 300
    Private Shared Sensor_Flexible1 As Double = 300, Sensor_Flexible2 As Double = 300
    Private Shared Voltage_B As Double = 27.6, Voltage_D As Double = 27.6
    ''' <summary>0 resistance, 1 4-20mA, 2 0-5V.</summary>
    Private Shared PressSensorType As Short = 0, FlexSensorType As Short = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Timer1 is the only component created with the components container; the other controls
        ' are children of the form and go with MyBase.Dispose.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Timer1 = New System.Windows.Forms.Timer(components) With {.Interval = 500}
        Panel1 = New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        GroupBox2 = Group(Panel1, 6, 6, 8)
        GroupBox3 = Group(Panel1, 6, 250, 8)
        GroupBox4 = Group(Panel1, 6, 494, 6)
        GroupBox7 = Group(Panel1, 420, 6, 7)
        GroupBox6 = Group(Panel1, 420, 250, 4)
        GroupBox9 = Group(Panel1, 420, 400, 2)
        GroupBox1 = Group(Panel1, 420, 490, 2)

        Row(GroupBox2, 0, Label1, Label2, NumericUpDown1, Button1)
        Row(GroupBox2, 1, Label4, Label3, NumericUpDown2, Button2)
        Row(GroupBox2, 2, Label6, Label5, NumericUpDown3, Button3)
        Row(GroupBox2, 3, Label32, Label33, NumericUpDown16, Button17)
        Row(GroupBox2, 4, Label34, Label35, NumericUpDown17, Button18)
        Row(GroupBox2, 5, Label36, Label39, NumericUpDown18, Button25)
        Row(GroupBox2, 6, Nothing, Nothing, Button20, Button28)

        Row(GroupBox3, 0, Label12, Label11, NumericUpDown6, Button6)
        Row(GroupBox3, 1, Label10, Label9, NumericUpDown5, Button5)
        Row(GroupBox3, 2, Label8, Label7, NumericUpDown4, Button4)
        Row(GroupBox3, 3, Label40, Label41, NumericUpDown21, Button46)
        Row(GroupBox3, 4, Label42, Label43, NumericUpDown22, Button47)
        Row(GroupBox3, 5, Label44, Label50, NumericUpDown23, Button48)
        Row(GroupBox3, 6, Nothing, Nothing, Button21, Button29)

        Row(GroupBox4, 0, Label18, Label17, NumericUpDown9, Button9)
        Row(GroupBox4, 1, Label16, Label15, NumericUpDown8, Button8)
        Row(GroupBox4, 2, Label14, Label13, NumericUpDown7, Button7)
        Row(GroupBox4, 3, Label62, Label63, NumericUpDown12, Button43)
        Row(GroupBox4, 4, Nothing, Nothing, Button22, Button30)
        ' The rows' captions, phase and line, the same in every language (017's copy of the screen).
        Label1.Text = "U1" : Label4.Text = "U2" : Label6.Text = "U3" : Label32.Text = "U12" : Label34.Text = "U23" : Label36.Text = "U31"
        Label12.Text = "U1" : Label10.Text = "U2" : Label8.Text = "U3" : Label40.Text = "U12" : Label42.Text = "U23" : Label44.Text = "U31"
        Label18.Text = "I1" : Label16.Text = "I2" : Label14.Text = "I3" : Label62.Text = "In"

        Row(GroupBox7, 0, Label48, Label47, NumericUpDown20, Button26)
        Row(GroupBox7, 1, Label22, Label21, NumericUpDown11, Button11)
        Row(GroupBox7, 2, Label20, Label19, NumericUpDown10, Button10)
        Row(GroupBox7, 3, Label64, Label65, NumericUpDown13, Button44)
        Row(GroupBox7, 4, Label67, Label68, NumericUpDown14, Button45)
        Row(GroupBox7, 5, Nothing, Nothing, Button27, Button33)

        Row(GroupBox6, 0, Label30, Label29, NumericUpDown15, Button15)
        Row(GroupBox6, 1, Label38, Label37, NumericUpDown19, Button19)
        Row(GroupBox6, 2, Nothing, Nothing, Button24, Button32)

        RadioButton3 = New RadioButton With {.Text = "R"}
        RadioButton4 = New RadioButton With {.Text = "4-20mA"}
        RadioButton5 = New RadioButton With {.Text = "0-5V"}
        Row(GroupBox9, 0, RadioButton3, RadioButton4, RadioButton5, Button51)
        RadioButton7 = New RadioButton With {.Text = "R"}
        RadioButton8 = New RadioButton With {.Text = "4-20mA"}
        RadioButton9 = New RadioButton With {.Text = "0-5V"}
        Row(GroupBox1, 0, RadioButton7, RadioButton8, RadioButton9, Button12)

        Button50 = New Button With {.Location = New Point(6, 700), .Width = 180}
        Button13 = New Button With {.Location = New Point(196, 700), .Width = 180}
        Button14 = New Button With {.Location = New Point(386, 700), .Width = 180}
        Panel1.Controls.AddRange(New Control() {Button50, Button13, Button14})
        Controls.Add(Panel1)
        ClientSize = New Size(840, 740)
        Name = "Frm_Calibrate_VoltCurrent"
    End Sub

    ''' <summary>A group at (X, Y), tall enough for Rows rows.</summary>
    Private Shared Function Group(ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer, ByVal Rows As Integer) As GroupBox
        ' The height leaves 24 for the group caption plus 28 per row: Rows 6 gives 192, so
        ' GroupBox4 at Y 494 ends at 686, above the bottom buttons at Y 700.
        Dim g As New GroupBox With {.Location = New Point(X, Y), .Size = New Size(400, 24 + Rows * 28)}
        Parent.Controls.Add(g)
        Return g
    End Function

    ''' <summary>
    ''' Places a row's controls at its line of the group: caption, value, entry, Set. A control still
    ''' Nothing is made here (labels, entries, buttons by the slot they stand in); its variable is
    ''' set by reference, so the designer's fields get it.
    ''' </summary>
    Private Sub Row(ByVal Box As GroupBox, ByVal Line As Integer, ByRef Caption As Control, ByRef Value As Control, ByRef Entry As Control, ByRef SetButton As Control)
        Dim Slots() As Control = {Caption, Value, Entry, SetButton}
        Dim X() As Integer = {8, 100, 190, 300}
        Dim W() As Integer = {90, 88, 100, 90}
        For i As Integer = 0 To 3
            ' A Nothing slot leaves its column empty. In the all/default rows, caption and value
            ' are Nothing, so only X 190 and X 300 hold buttons.
            If Slots(i) Is Nothing Then Continue For
            Slots(i).Location = New Point(X(i), 20 + Line * 28)
            Slots(i).Width = W(i)
            Box.Controls.Add(Slots(i))
        Next
    End Sub

    Private Sub Row(ByVal Box As GroupBox, ByVal Line As Integer, ByRef Caption As Label, ByRef Value As Label, ByRef Entry As NumericUpDown, ByRef SetButton As Button)
        ' Fields already built in the designer file are kept and only missing ones are created.
        ' The assignment through ByRef puts each new control into the caller's field, so later
        ' code sees it.
        If Caption Is Nothing Then Caption = New Label
        If Value Is Nothing Then Value = New Label
        If Entry Is Nothing Then Entry = New NumericUpDown With {.Maximum = 100000, .DecimalPlaces = 1}
        If SetButton Is Nothing Then SetButton = New Button
        Row(Box, Line, CType(Caption, Control), CType(Value, Control), CType(Entry, Control), CType(SetButton, Control))
    End Sub

    Private Sub Row(ByVal Box As GroupBox, ByVal Line As Integer, ByVal Caption As Control, ByVal Value As Control, ByRef AllButton As Button, ByRef DefaultButton As Button)
        If AllButton Is Nothing Then AllButton = New Button
        If DefaultButton Is Nothing Then DefaultButton = New Button
        Row(Box, Line, Caption, Value, CType(AllButton, Control), CType(DefaultButton, Control))
    End Sub

    Private Sub Row(ByVal Box As GroupBox, ByVal Line As Integer, ByVal R1 As RadioButton, ByVal R2 As RadioButton, ByVal R3 As RadioButton, ByRef SetButton As Button)
        ' The radio buttons are made before this call, so only the Set button can be created here.
        If SetButton Is Nothing Then SetButton = New Button
        Row(Box, Line, CType(R1, Control), CType(R2, Control), CType(R3, Control), CType(SetButton, Control))
    End Sub

    ''' <summary>
    ''' Stored references go into the entries first; the calibration words are then read with the
    ''' live data while the screen is open.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadXSValue()
        ReadModdataCount = 5
        ' The flag stays raised for as long as the screen is open, and FormClosed lowers it again.
        ComCmd.ReadJZData = True
        Linguister()
        ' The array bounds follow the rows: MainVolt(5) and GenVolt(5) hold six entries for U1 to
        ' U31, Current(3) holds four for I1 to In, and DCvoltage(1) holds two. The ReDim comes
        ' before Timer1 is enabled, so the first tick finds sized arrays.
        ReDim RValue.MainVolt(5), RValue.GenVolt(5), RValue.Current(3), RValue.Sensor(5), RValue.DCvoltage(1)
        ReDim RXishu.MainVolt(5), RXishu.GenVolt(5), RXishu.Current(3), RXishu.SensorR(5), RXishu.SensorV(5), RXishu.SensorC(5), RXishu.DCvoltage(1)
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub
End Class
