Partial Public Class Frm_GenStatus

    ''' <summary>
    ''' Designer component container; it can stay Nothing, which is why Dispose checks it before
    ''' releasing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ' Texts of the set alarm bits, rebuilt on every tick.
    Private ShutDownList As New List(Of String)
    Private AlarmList As New List(Of String)
    ''' <summary>
    ''' GetAlarmStr only appends to the list it is given, so ShutDownList, AlarmList and List指示 each
    ''' need clearing before a tick refills them, or old texts repeat.
    ''' </summary>
    Private List指示 As New List(Of String)

    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist before any other code on this
    ''' form touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The captions Load keeps for InitDisplay: 3 inputs, 3 outputs, 6 sensors, 3 maintenances.
        ReDim InputStr(2)
        ' ReDim takes the upper bound, so (2) gives indices 0 to 2 and (5) gives 0 to 5;
        ' GetInputStr reads InputStr(Index - 1), so input numbers 1 to 3 fit and 4 would fall
        ' outside the array.
        ReDim OutputStr(2)
        ReDim Sensor(5)
        ReDim Maintance(2)
    End Sub

    ''' <summary>
    ''' Owned components are released only on explicit disposal, when disposing is True; the base
    ''' Dispose sits in Finally so it still runs if releasing them throws.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds to StrList the text of each set bit of DataB from startID to endID, in the language
    ''' shown; the arrays are indexed by bit number.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As Byte, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Both bounds are inclusive and i is an Integer, so a range ending at 255 still terminates
        ' and a startID above endID adds nothing; texts are added in ascending bit order.
        For i As Integer = startID To endID
            If NorleNix.SharedFun.BitByteN(DataB, i) Then
                StrList.Add(NorleNix.SharedFun.GetLanString(i, Str_C, Str_TW, Str_E))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The label of input Index: "NN " and its configured name (10 registers of block 4600 from
    ''' StrStartIndex), or its caption when no name is set. SetIndex is the input's setting in
    ''' block 2000.
    ''' </summary>
    Private Function GetInputStr(ByVal Index As Integer, ByVal SetIndex As UInt16, ByVal StrStartIndex As Integer) As String
        Dim strTemp As String = stringFromConfig(BigConfig_4600, StrStartIndex, 10, True)
        ' An empty name falls back to the caption; InputStr is zero-based while Index starts at 1,
        ' so Index 2 reads InputStr(1).
        If strTemp = "" Then
            Return InputStr(Index - 1)
        End If
        ' Format pads the number to two digits: Index 3 with name X gives "03 X".
        Return Format(Index, "00") & " " & strTemp
    End Function

    ''' <summary>Closed switch when bit N of the byte is set, open switch otherwise.</summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' IIf evaluates both branches, so both switch images are fetched from the resources on
        ' every call; the Object it returns is assigned as the image.
        Pbox.Image = IIf(NorleNix.SharedFun.BitByteN(Bit, N), My.Resources.开关_合, My.Resources.开关_断)
    End Sub

    ''' <summary>Lit LED when bit N of the byte is set, unlit otherwise.</summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' Same two-state choice as SetInputPic, with the LED images; both are fetched each call
        ' because IIf evaluates both branches.
        Pbox.Image = IIf(NorleNix.SharedFun.BitByteN(Bit, N), My.Resources.LED亮, My.Resources.Green_Ulight)
    End Sub

    ''' <summary>
    ''' Sets the captions in the language shown (the designer holds the Simplified Chinese ones).
    ''' </summary>
    Private Sub Linguister()
        ' Captions, C, TW and E are parallel arrays of 38 entries: entry i of each text array
        ' belongs to Captions(i), so a control added or removed in one place must be matched in
        ' all four or every later caption shifts. Engine Temp, Oil Pressure and Fuel Level appear
        ' twice because Label27 to Label29 and Label72, Label74, Label73 carry the same texts.
        Dim Captions() As Control = {GroupBox3, Label65, Label64, Label69, GroupBox4, GroupBox13, Label35, Label46, Label43, GroupBox11, GroupBox9, Label14, Label13, Label12, GroupBox1, Label27, Label28, Label29, Label72, Label74, Label73, GroupBox2, Label110, Label113, Label114, Label100, GroupBox17, Label56, Label66, Label55, GroupBox16, Label42, Label21, Label22, Label16, GroupBox8, Label94, Label93}
        Dim C() As String = {"维护倒计时", "维护1", "维护2", "维护3", "控制器运行状态", "报警", "指  示", "警告", "停机报警", "发动机增强信息", "模块信息", "发布日期", "硬件版本", "软件版本", "传感器信息", "发动机温度", "机油压力", "燃油位", "发动机温度", "机油压力", "燃油位", "发动机信息", "发动机转速", "电池电压", "D+电压", "流量", "输入口", "输入口 1", "输入口 2", "输入口 3", "输出口", "输出口 1", "输出口 2", "输出口 3", "CAN TMR 输出", "累计开机", "次数", "时间"}
        Dim TW() As String = {"維護倒計時", "維護1", "維護2", "維護3", "控制器運行狀態", "報警", "指  示", "警告", "停機報警", "發動機增強信息", "模塊信息", "發佈日期", "硬件版本", "軟件版本", "傳感器信息", "發動機溫度", "機油壓力", "燃油位", "發動機溫度", "機油壓力", "燃油位", "發動機信息", "發動機轉速", "電池電壓", "D+電壓", "流量", "輸入口", "輸入口 1", "輸入口 2", "輸入口 3", "輸出口", "輸出口 1", "輸出口 2", "輸出口 3", "CAN TMR 輸出", "累計開機", "次數", "時間"}
        Dim E() As String = {"Maintenance Countdown", "Maintenance1", "Maintenance2", "Maintenance3", "Controller Status", "Alarms", "Indication", "Warning", "Shutdown", "Engine Extended Info", "Module Info", "Release Date", "Hardware Version", "Software Version", "Sensors", "Engine Temp", "Oil Pressure", "Fuel Level", "Engine Temp", "Oil Pressure", "Fuel Level", "Engine", "Engine Speed", "Battery Volt", "D+ Volt", "Flow", "Inputs", "Input 1", "Input 2", "Input 3", "Outputs", "Output 1", "Output 2", "Output 3", "CAN TMR Output", "Accumulation", "Starts", "Run Time"}
        ' The loop runs over Captions, and GetLanString picks the language's array and its entry
        ' i.
        For i As Integer = 0 To Captions.Length - 1
            Captions(i).Text = NorleNix.SharedFun.GetLanString(i, C, TW, E)
        Next
    End Sub

    ''' <summary>Shows "- - -" in every engine reading, the gated ones and the PQK temperatures.</summary>
    Private Sub SetInitEngineStrongInfo()
        ' Only the listed labels get the placeholder; a reading label added to the form but left
        ' out here keeps its designer text.
        For Each l As Label In New Label() {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label17, Label18, Label25, Label31, Label38, Label40,
                                            Label44, Label47, Label49, Label51, Label53, Label57, Label59, Label61, Label63, Label78, Label80, Label82}
            l.Text = "- - -"
        Next
        ' PQKTemp can be Nothing, so its loop is guarded; the fixed labels above are reset either
        ' way.
        If PQKTemp IsNot Nothing Then
            For Each t As Label In PQKTemp
                t.Text = "- - -"
            Next
        End If
    End Sub

    ''' <summary>
    ''' Designer fields: InitializeComponent creates each control, and WithEvents lets Handles
    ''' clauses attach to them, so none exists before New has called it.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Linguister captions GroupBox3 as the maintenance countdown; Label65, Label64 and Label69
    ''' carry its Maintenance1 to Maintenance3 captions.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Linguister names GroupBox13 Alarms and follows it with Label35, Label46 and Label43 as the
    ''' Indication, Warning and Shutdown headings.
    ''' </summary>
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' GroupBox11 is captioned Engine Extended Info; Label82, Label63, Label31 and the other
    ''' readings listed in SetInitEngineStrongInfo start as "- - -".
    ''' </summary>
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox9 shows module info: Label14 release date, Label13 hardware version, Label12
    ''' software version, per Linguister.
    ''' </summary>
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox1 is captioned Sensors in Linguister.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox2 holds engine info: Label110 engine speed, Label113 battery volt, Label114 D+ volt,
    ''' Label100 flow.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox17 is captioned Inputs; its Input 1 to 3 captions are Label56, Label66 and Label55.
    ''' </summary>
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' GroupBox8 shows the accumulation: Label94 is captioned Starts and Label93 Run Time.
    ''' </summary>
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox16 is captioned Outputs; Label16 carries the CAN TMR Output caption.
    ''' </summary>
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Print_BarCode As System.Drawing.Printing.PrintDocument
End Class
