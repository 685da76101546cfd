Imports System.Drawing.Printing
Imports ThoughtWorks.QRCode.Codec

''' <summary>
''' The rest of the status screen: its controls and their layout, its construction, the helpers
''' the refresh (Timer1_Tick) calls, and the remote control and print buttons. The screen asks
''' Main_BigCycle for the module's blocks 1000 and 2000 while it is open (ComCmd.ReadMonitorData).
''' </summary>
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    Private WithEvents Timer1 As New Timer With {.Interval = 500}
    Private WithEvents Print_BarCode As New PrintDocument
    Friend GroupBox11 As New GroupBox
    Friend Panel2 As New Panel
    Friend TextBox1 As New TextBox With {.ReadOnly = True}
    Friend WithEvents Btn_print As New Button With {.Enabled = False}
    Friend ListBox1, ListBox4 As New ListBox
    Friend WithEvents Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8 As New Button
    Friend WithEvents PictureBox6, PictureBox7, PictureBox8, PictureBox9, PictureBox11, PictureBox12, PictureBox36, PictureBox37 As New PictureBox
    Friend PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox10, PictureBox13, PictureBox14, PictureBox15, PictureBox16, PictureBox17 As New PictureBox
    Friend PictureBox18, PictureBox19, PictureBox20, PictureBox21, PictureBox22, PictureBox30, PictureBox31, PictureBox32, PictureBox34, PictureBox35, PictureBox38, PictureBox39 As New PictureBox
    Friend Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label15, Label20, Label21, Label22, Label23, Label24 As New Label
    Friend Label30, Label31, Label32, Label33, Label34, Label35, Label36, Label38, Label40, Label41, Label42, Label43, Label44, Label45, Label46, Label47, Label48, Label49 As New Label
    Friend Label50, Label51, Label52, Label53, Label54, Label55, Label56, Label57, Label58, Label66, Label72, Label74, Label75, Label90, Label91, Label92, Label118, Label120 As New Label

    ''' <summary>
    ''' The captions of the inputs and outputs and of the two alarm lists in the current language,
    ''' taken in Load: shown while offline, and the lists' headers get their count appended.
    ''' </summary>
    Dim InputStr(4) As String
    Dim OutputStr(3) As String
    Dim LabelShutdown As String
    Dim LabelAlarm As String
    Private ShutDownList As New List(Of String)
    Private AlarmList As New List(Of String)
    Private image As Bitmap

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A text "C|TW|E" in the current language.
    ''' </summary>
    Private Shared Function L(ByVal Texts As String) As String
        Dim p() As String = Texts.Split("|"c)
        Return GetLanString(0, {p(0)}, {p(1)}, {p(2)})
    End Function

    Private Function Box(ByVal Caption As String, ByVal X As Integer, ByVal Y As Integer, ByVal W As Integer, ByVal H As Integer, Optional ByVal G As GroupBox = Nothing) As GroupBox
        If G Is Nothing Then G = New GroupBox
        G.Text = L(Caption)
        G.SetBounds(X, Y, W, H)
        Controls.Add(G)
        Return G
    End Function

    ''' <summary>
    ''' One line of a group: the caption (Cap, or a new label when Nothing) and the value control,
    ''' or a picture followed by its caption label when Value is a PictureBox.
    ''' </summary>
    Private Sub Row(ByVal Parent As Control, ByVal N As Integer, ByVal Cap As Label, ByVal Text As String, ByVal Value As Control)
        If Cap Is Nothing Then Cap = New Label
        If Text <> "" Then Cap.Text = L(Text)
        Dim Y As Integer = 18 + N * 21
        If TypeOf Value Is PictureBox Then
            Value.SetBounds(8, Y, 18, 18)
            CType(Value, PictureBox).SizeMode = PictureBoxSizeMode.Zoom
            Cap.SetBounds(30, Y + 2, 170, 18)
        Else
            Cap.SetBounds(8, Y + 2, 120, 18)
            Value.SetBounds(130, Y + 2, Parent.Width - 138, 18)
        End If
        Parent.Controls.AddRange(New Control() {Cap, Value})
    End Sub

    Private Sub InitializeComponent()
        Text = "GenStatus"
        ClientSize = New Size(990, 660)
        Dim g As GroupBox = Box("发动机信息|發動機信息|Engine", 8, 4, 310, 88)
        Row(g, 0, Nothing, "发动机转速|發動機轉速|Engine Speed", Label9)
        Row(g, 1, Nothing, "电池电压|電池電壓|Battery Voltage", Label10)
        Row(g, 2, Nothing, "D+电压|D+電壓|D+ Voltage", Label11)
        g = Box("传感器信息|傳感器信息|Sensors", 8, 96, 310, 88)
        Row(g, 0, Nothing, "发动机温度|發動機溫度|Engine Temp", Label32)
        Row(g, 1, Nothing, "机油压力|機油壓力|Oil Pressure", Label33)
        Row(g, 2, Nothing, "燃油位|燃油位|Fuel Level", Label34)
        Box("发动机增强信息|發動機增強信息|Engine (ECU)", 8, 188, 310, 386, GroupBox11)
        Dim Ecu() As Object = {"冷却液压力|冷卻液壓力|Coolant Pressure", Label1, "燃油压力|燃油壓力|Fuel Pressure", Label2,
            "涡轮压力|渦輪壓力|Turbo Pressure", Label6, "进气口温度|進氣口溫度|Inlet Temp", Label4, "排气口温度|排氣口溫度|Exhaust Temp", Label5,
            "冷却液位|冷卻液位|Coolant Level", Label38, "燃油温度|燃油溫度|Fuel Temp", Label3, "机油温度|機油溫度|Oil Temp", Label40,
            "燃油消耗|燃油消耗|Fuel Consumption", Label7, "累计燃油消耗|累計燃油消耗|Total Fuel Used", Label8}
        For i As Integer = 0 To Ecu.Length \ 2 - 1
            Row(GroupBox11, i, Nothing, Ecu(2 * i), Ecu(2 * i + 1))
        Next
        Row(GroupBox11, 10, Label31, "进气压力|進氣壓力|Inlet Pressure", Label35)
        Row(GroupBox11, 11, Label36, "节气门位置1|節氣門位置1|Throttle Position 1", Label41)
        Row(GroupBox11, 12, Label51, "节气门位置2|節氣門位置2|Throttle Position 2", Label52)
        Row(GroupBox11, 13, Label44, "燃料阀位置1|燃料閥位置1|Fuel Valve Position 1", Label45)
        Row(GroupBox11, 14, Label57, "燃料阀位置2|燃料閥位置2|Fuel Valve Position 2", Label58)
        Row(GroupBox11, 15, Label47, "空燃比|空燃比|Air Fuel Ratio", Label48)
        Row(GroupBox11, 16, Label49, "点火提前角|點火提前角|Ignition Advance", Label50)

        ' The one-line diagram: mains, mains switch, load, gen switch, gen; the HGM6110LT shows its
        ' gen, load and Close/Open pictures in the same places instead (see Load).
        Panel2.SetBounds(326, 4, 330, 196)
        Panel2.BorderStyle = BorderStyle.FixedSingle
        Controls.Add(Panel2)
        Dim Line() As PictureBox = {PictureBox18, PictureBox11, PictureBox10, PictureBox12, PictureBox19}
        Dim Line6110() As PictureBox = {PictureBox36, PictureBox37, PictureBox38, Nothing, PictureBox34}
        For i As Integer = 0 To 4
            For Each p As PictureBox In {Line(i), Line6110(i)}
                If p Is Nothing Then Continue For
                p.SetBounds(8 + i * 64, 8, 56, 56)
                p.SizeMode = PictureBoxSizeMode.Zoom
                p.BorderStyle = BorderStyle.FixedSingle
                Panel2.Controls.Add(p)
            Next
        Next
        Dim Modes() As PictureBox = {PictureBox6, PictureBox8, PictureBox9, PictureBox7}
        Dim Leds() As PictureBox = {PictureBox20, PictureBox21, PictureBox22, Nothing}
        For i As Integer = 0 To 3
            Modes(i).SetBounds(8 + i * 80, 76, 40, 40)
            Modes(i).SizeMode = PictureBoxSizeMode.Zoom
            Modes(i).Cursor = Cursors.Hand
            Modes(i).BorderStyle = BorderStyle.FixedSingle
            Panel2.Controls.Add(Modes(i))
            If Leds(i) IsNot Nothing Then
                Leds(i).SetBounds(20 + i * 80, 120, 16, 16)
                Leds(i).SizeMode = PictureBoxSizeMode.Zoom
                Panel2.Controls.Add(Leds(i))
            End If
        Next
        For Each p As PictureBox In {PictureBox11, PictureBox12, PictureBox36, PictureBox37}
            p.Cursor = Cursors.Hand
        Next
        Label30.SetBounds(8, 150, 312, 36)
        Label30.Font = New Font(Font.FontFamily, 11, FontStyle.Bold)
        Panel2.Controls.Add(Label30)

        g = Box("输入口|輸入口|Inputs", 326, 204, 330, 148)
        Row(g, 0, Nothing, "紧急停机|緊急停機|Emergency Stop", PictureBox13)
        Dim Ins() As PictureBox = {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5}
        Dim InLabels() As Label = {Label56, Label66, Label55, Label54, Label53}
        For i As Integer = 0 To 4
            Row(g, i + 1, InLabels(i), "输入口" & (i + 1) & "|輸入口" & (i + 1) & "|Input " & (i + 1), Ins(i))
        Next
        g = Box("输出口|輸出口|Outputs", 326, 356, 330, 170)
        Row(g, 0, Nothing, "起动继电器|起動繼電器|Crank Relay", PictureBox39)
        Row(g, 1, Nothing, "燃油继电器|燃油繼電器|Fuel Relay", PictureBox35)
        Dim Outs() As PictureBox = {PictureBox14, PictureBox15, PictureBox16, PictureBox17}
        Dim OutLabels() As Label = {Label42, Label21, Label22, Label23}
        Dim Btns() As Button = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8}
        For i As Integer = 0 To 3
            Row(g, i + 2, OutLabels(i), "输出口" & (i + 1) & "|輸出口" & (i + 1) & "|Output " & (i + 1), Outs(i))
            For k As Integer = 0 To 1
                Btns(2 * i + k).Text = L(If(k = 0, "输出|輸出|On", "断开|斷開|Off"))
                Btns(2 * i + k).SetBounds(206 + k * 58, 18 + (i + 2) * 21, 54, 20)
                g.Controls.Add(Btns(2 * i + k))
            Next
        Next
        ListBox1.SetBounds(326, 554, 160, 100)
        ListBox4.SetBounds(496, 554, 160, 100)
        Label43.SetBounds(326, 532, 160, 20)
        Label46.SetBounds(496, 532, 160, 20)
        Label43.Text = L("停机报警|停機報警|Shutdown")
        Label46.Text = L("警告报警|警告報警|Warning")
        Controls.AddRange(New Control() {Label43, ListBox1, Label46, ListBox4})

        g = Box("市电状态|市電狀態|Mains", 664, 4, 318, 88)
        Row(g, 0, Nothing, "市电过压|市電過壓|Mains Over Voltage", PictureBox30)
        Row(g, 1, Nothing, "市电欠压|市電欠壓|Mains Under Voltage", PictureBox31)
        Row(g, 2, Nothing, "市电缺相|市電缺相|Mains Loss of Phase", PictureBox32)
        g = Box("运行信息|運行信息|Running", 664, 96, 318, 88)
        Row(g, 0, Nothing, "累计运行|累計運行|Run Time", Label91)
        Row(g, 1, Nothing, "累计开机次数|累計開機次數|Starts", Label92)
        Row(g, 2, Nothing, "维护|維護|Maintenance", Label90)
        g = Box("控制器信息|控制器信息|Controller", 664, 188, 318, 172)
        Row(g, 0, Nothing, "日期|日期|Date", Label118)
        Row(g, 1, Nothing, "时间|時間|Time", Label120)
        Row(g, 2, Nothing, "软件版本|軟件版本|Software Version", Label15)
        Row(g, 3, Nothing, "硬件版本|硬件版本|Hardware Version", Label20)
        Row(g, 4, Nothing, "发布日期|發布日期|Issue Date", Label24)
        Row(g, 5, Label75, "上位机版本|上位機版本|PC Software", Label74)
        Label72.Text = L("请升级上位机软件|請升級上位機軟件|Please update this software")
        Label72.ForeColor = Color.Red
        Label72.SetBounds(8, 18 + 6 * 21 + 2, 300, 18)
        Label72.Visible = False
        g.Controls.Add(Label72)
        g = Box("模块ID|模塊ID|Module ID", 664, 364, 318, 76)
        TextBox1.SetBounds(8, 20, 300, 20)
        Btn_print.Text = L("打印|打印|Print")
        Btn_print.SetBounds(8, 46, 80, 24)
        g.Controls.AddRange(New Control() {TextBox1, Btn_print})
    End Sub

    ''' <summary>
    ''' Shows the layout of the model, keeps the captions for the refresh and starts it at once.
    ''' </summary>
    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ComCmd.ReadMonitorData = True
        ReadModdataCount = 6
        Dim Is6110 As Boolean = (ContrConfigName = "HGM6110LT")
        For Each p As PictureBox In {PictureBox18, PictureBox11, PictureBox10, PictureBox12, PictureBox19}
            p.Visible = Not Is6110
        Next
        For Each p As PictureBox In {PictureBox36, PictureBox37, PictureBox38, PictureBox34}
            p.Visible = Is6110
        Next
        ' Slots follow this fixed order, not the label numbering: Label66 fills slot 1.
        InputStr = {Label56.Text, Label66.Text, Label55.Text, Label54.Text, Label53.Text}
        OutputStr = {Label42.Text, Label21.Text, Label22.Text, Label23.Text}
        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' Appends to StrList the text of each set bit of DataB from startID to endID; the texts are
    ''' indexed by the bit number. The list is not cleared, so several bytes collect into one list.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As Byte, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        For i As Integer = startID To endID
            If BitByteN(DataB, i) Then StrList.Add(GetLanString(i, Str_C, Str_TW, Str_E))
        Next
    End Sub

    '初始化面板中的数据为- - -
    Private Sub SetInitEngineStrongInfo()
        For Each lb As Label In {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label38, Label40, Label35, Label41, Label52, Label45, Label58, Label48, Label50}
            lb.Text = "- - -"
        Next
    End Sub

    ''' <summary>Bit N set shows the closed switch, clear the open one.</summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        Pbox.Image = If(BitByteN(Bit, N), My.Resources.开关_合, My.Resources.开关_断)
    End Sub

    ''' <summary>Bit N set shows the lit LED, clear the unlit one.</summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        Pbox.Image = If(BitByteN(Bit, N), My.Resources.LED亮, My.Resources.Green_Ulight)
    End Sub

    ''' <summary>
    ''' The mode and switch pictures hand their command to Main_BigCycle: ComCmd.RemoteControl is
    ''' the Fun_05 coil plus one.
    ''' </summary>
    Private Sub Remote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox6.Click, PictureBox7.Click, PictureBox8.Click, PictureBox9.Click, PictureBox11.Click, PictureBox12.Click, PictureBox36.Click, PictureBox37.Click
        Dim Coil As Fun_05
        Select Case True
            Case sender Is PictureBox6 : Coil = Fun_05.自动
            Case sender Is PictureBox7 : Coil = Fun_05.开机
            Case sender Is PictureBox8 : Coil = Fun_05.手动
            Case sender Is PictureBox9 : Coil = Fun_05.停机
            Case sender Is PictureBox11, sender Is PictureBox37 : Coil = Fun_05.市电
            Case Else : Coil = Fun_05.发电
        End Select
        RemoteValue = &HFF00
        ComCmd.RemoteControl = Coil + 1
    End Sub

    ''' <summary>
    ''' The buttons of an output set to function 29 switch its remote output: the first of each
    ''' pair on, the second off.
    ''' </summary>
    Private Sub Output_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click
        Dim i As Integer = Array.IndexOf(New Button() {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8}, sender)
        RemoteValue = If(i Mod 2 = 0, &HFF00US, 0US)
        ComCmd.RemoteControl = Fun_05.遥控输出口1输出 + i \ 2 + 1
    End Sub

    ''' <summary>
    ''' Prints the module ID (BarCode) as a QR code with its text; stops with a message when no
    ''' printer has been chosen.
    ''' </summary>
    Private Sub Btn_print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_print.Click
        If PrinterPara.打印机名称 = "" Then
            MsgBox(Info(info_Text.请选择打印机), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        Dim enocder As New QRCodeEncoder
        enocder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
        enocder.QRCodeScale = 2
        enocder.QRCodeVersion = 0
        enocder.QRCodeErrorCorrect = PrinterPara.纠错率
        image = enocder.Encode(BarCode)
        Print_BarCode.PrinterSettings.PrinterName = PrinterPara.打印机名称
        Print_BarCode.DefaultPageSettings.PaperSize = New PaperSize("p", PrinterPara.纸张宽度, PrinterPara.纸张高度)
        Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数
        Print_BarCode.Print()
    End Sub

    Private Sub Print_BarCode_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles Print_BarCode.PrintPage
        PrinterBarCode(image, BarCode, e)
    End Sub
End Class
