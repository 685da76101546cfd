' Turns numeric status codes and alarm bit masks into display text in simplified Chinese,
' traditional Chinese or English, and sets the monitor form's captions the same way. Each lookup
' reads Common.Language at the moment of the call, so a language change affects the next lookup,
' not text already shown. The three code lookups share one shape: a Select Case per language over
' the same set of codes, with "---" for any code not listed. GetAlarmStr walks a range of bits
' through BitByteN and appends the matching entry from the chosen language's array for each set
' bit. Two buttons convert TextBox1 between text and hex byte pairs through String2Hex and
' Hex2String, and closing the form clears Common.ComCmd.ReadMonitorData.
Imports NorleNix
Imports System.Text

Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption labels and group boxes whose Text Linguister overwrites per language; WithEvents
    ''' lets Handles clauses bind to their events.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label

    ''' <summary>
    ''' Maps a PV state code to a label in the current language; unknown codes give "---". Each of
    ''' the three tables must carry the same keys, so a new code has to be added in all three
    ''' branches.
    ''' </summary>
    Private Function getPVStates(ByVal num As Integer) As String
        If Common.Language = Common._Language.CH Then
            ' Codes come in blocks of 256, and each block's labels share a prefix: 0–3 standby,
            ' 512–514 (&H200–&H202) grid-connected, 768–776 (&H300–&H308) shutdown, 1025–1029 grid
            ' dispatch. For example, 514 = &H202 falls in the grid-connected block and returns the
            ' self-derating text. 40960 (&HA000) stands outside these blocks but still gets a
            ' standby label.
            Select Case num
                Case 0
                    Return "待机:初始化"
                Case 1
                    Return "待机:绝缘阻抗检测"
                Case 2
                    Return "待机:光照检测"
                Case 3
                    Return "待机:电网检测"
                Case 256
                    Return "启动"
                Case 512
                    Return "并网"
                Case 513
                    Return "并网:限功率"
                Case 514
                    Return "并网:自降额"
                Case 768
                    Return "关机:异常关机"
                Case 769
                    Return "关机:指令关机"
                Case 770
                    Return "关机:OVGR"
                Case 771
                    Return "关机:通信断链"
                Case 772
                    Return "关机:限功率"
                Case 773
                    Return "关机:需手动开机"
                Case 774
                    Return "关机:直流开关断开"
                Case 775
                    Return "关机:快速关断"
                Case 776
                    Return "关机:输入欠功率"
                Case 1025
                    Return "电网调度:cos-P曲线"
                Case 1026
                    Return "电网调度:Q-U曲线"
                Case 1027
                    Return "电网调度:PF-U曲线"
                Case 1028
                    Return "电网调度:干接点"
                Case 1029
                    Return "电网调度:Q-P曲线"
                Case 1280
                    Return "点检就绪"
                Case 1281
                    Return "点检中"
                Case 1536
                    Return "巡检中"
                Case 1792
                    Return "AFCI自检"
                Case 2048
                    Return "IV扫描中"
                Case 2304
                    Return "直流输入检测"
                Case 2560
                    Return "运行:脱网充电"
                Case 40960
                    Return "待机:无光照"
                ' Any value not listed, including codes between the listed ones such as 4 or 515,
                ' falls here.
                Case Else
                    Return "---"
            End Select
        Else
            ' The traditional-Chinese table mirrors the simplified one key for key.
            If Common.Language = Common._Language.TW Then
                Select Case num
                    Case 0
                        Return "待機:初始化"
                    Case 1
                        Return "待機:絕緣阻抗檢測"
                    Case 2
                        Return "待機:光照檢測"
                    Case 3
                        Return "待機:電網檢測"
                    Case 256
                        Return "啓動"
                    Case 512
                        Return "幷網"
                    Case 513
                        Return "幷網:限功率"
                    Case 514
                        Return "幷網:自降額"
                    Case 768
                        Return "關機:异常關機"
                    Case 769
                        Return "關機:指令關機"
                    Case 770
                        Return "關機:OVGR"
                    Case 771
                        Return "關機:通信斷鏈"
                    Case 772
                        Return "關機:限功率"
                    Case 773
                        Return "關機:需手動開機"
                    Case 774
                        Return "關機:直流開關斷開"
                    Case 775
                        Return "關機:快速關斷"
                    Case 776
                        Return "關機:輸入欠功率"
                    Case 1025
                        Return "電網調度:cos-P曲綫"
                    Case 1026
                        Return "電網調度:Q-U曲綫"
                    Case 1027
                        Return "電網調度:PF-U曲綫"
                    Case 1028
                        Return "電網調度:幹接點"
                    Case 1029
                        Return "電網調度:Q-P曲綫"
                    Case 1280
                        Return "點檢就緒"
                    Case 1281
                        Return "點檢中"
                    Case 1536
                        Return "巡檢中"
                    Case 1792
                        Return "AFCI自檢"
                    Case 2048
                        Return "IV掃描中"
                    Case 2304
                        Return "直流輸入檢測"
                    Case 2560
                        Return "運行:脫網充電"
                    Case 40960
                        Return "待機:無光照"
                    Case Else
                        Return "---"
                End Select
            Else
                ' English is the fallback for every Language value other than CH and TW.
                Select Case num
                    Case 0
                        Return "At Rest:Init."
                    Case 1
                        Return "At Rest:Insulation "
                    Case 2
                        Return "At Rest:Light Detection"
                    Case 3
                        Return "At Rest:Grid Detection"
                    Case 256
                        Return "Cranking"
                    Case 512
                        Return "Parallel"
                    Case 513
                        Return "Parallel:Power Limit"
                    Case 514
                        Return "Parallel:Self Derating"
                    Case 768
                        Return "Shutdown:Abnormal"
                    Case 769
                        Return "Shutdown:Command"
                    Case 770
                        Return "Shutdown:OVGR"
                    Case 771
                        Return "Shutdown:Com.Fail"
                    Case 772
                        Return "Shutdown:Power Limit"
                    Case 773
                        Return "Shutdown:Manu. Start"
                    Case 774
                        Return "Shutdown:DC Switch Off"
                    Case 775
                        Return "Shutdown:Quick"
                    Case 776
                        Return "Shutdown:Input Under kW"
                    Case 1025
                        Return "Grid:cos-p Curve"
                    Case 1026
                        Return "Grid:Q-U Curve"
                    Case 1027
                        Return "Grid:PF-U Curve"
                    Case 1028
                        Return "Grid:Dry Contact"
                    Case 1029
                        Return "Grid:Q-P Curve"
                    Case 1280
                        Return "Spot Check Ready"
                    Case 1281
                        Return "Routing Check"
                    Case 1536
                        Return "In Patrol Inspection"
                    Case 1792
                        Return "AFCI Self Inspection"
                    Case 2048
                        Return "IV Scanning"
                    Case 2304
                        Return "DC Input Detection"
                    Case 2560
                        Return "Run:Off Grid Charging"
                    Case 40960
                        Return "At Rest:No Light"
                    Case Else
                        Return "---"
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps a PCS work code to a label in the current language. Codes are grouped by hundreds: 0
    ''' idle, 100 check, 200 starting, 300–303 running variants, 400–403 stops.
    ''' </summary>
    Private Function getPCSWork(ByVal num As Integer) As String
        If Common.Language = Common._Language.CH Then
            Select Case num
                Case 0
                    Return "初始待机"
                Case 100
                    Return "ISO 检测"
                Case 200
                    Return "启动中"
                Case 300
                    Return "运行"
                Case 301
                    Return "告警运行"
                Case 302
                    Return "降额运行"
                Case 303
                    Return "热待机"
                ' There is no case for 401 in any language, so 401 falls through to Case Else and
                ' shows "---".
                Case 400
                    Return "按键关机"
                Case 402
                    Return "故障停机"
                Case 403
                    Return "紧急停机"
                Case Else
                    Return "---"
            End Select
        Else
            If Common.Language = Common._Language.TW Then
                Select Case num
                    Case 0
                        Return "初始待機"
                    Case 100
                        Return "ISO 檢測"
                    Case 200
                        Return "啓動中"
                    Case 300
                        Return "運行"
                    Case 301
                        Return "告警運行"
                    Case 302
                        Return "降額運行"
                    Case 303
                        Return "熱待機"
                    Case 400
                        Return "按鍵關機"
                    Case 402
                        Return "故障停機"
                    Case 403
                        Return "緊急停機"
                    Case Else
                        Return "---"
                End Select
            Else
                Select Case num
                    Case 0
                        Return "At Rest"
                    Case 100
                        Return "ISO Check"
                    Case 200
                        Return "Cranking"
                    Case 300
                        Return "Running"
                    Case 301
                        Return "Warning Run"
                    Case 302
                        Return "Drop Power Run "
                    Case 303
                        Return "Hot Standby"
                    Case 400
                        Return "Key Shutdown"
                    Case 402
                        Return "Fault Shutdown"
                    Case 403
                        Return "Emergency Stop"
                    Case Else
                        Return "---"
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps a PCS mode code to a label in the current language. The codes are 100–103 for the
    ''' grid-connected variants, 200 for off-grid and 300 for VSG; anything else gives "---".
    ''' </summary>
    Private Function getPCSState(ByVal num As Integer) As String
        If Common.Language = Common._Language.CH Then
            Select Case num
                Case 100
                    Return "并网模式"
                Case 101
                    Return "并网恒流"
                Case 102
                    Return "并网恒压"
                Case 103
                    Return "并网恒功率(AC)"
                Case 200
                    Return "离网模式"
                Case 300
                    Return "VSG 模式"
                Case Else
                    Return "---"
            End Select
        Else
            If Common.Language = Common._Language.TW Then
                Select Case num
                    Case 100
                        Return "幷網模式"
                    Case 101
                        Return "幷網恒流"
                    Case 102
                        Return "幷網恒壓"
                    Case 103
                        Return "幷網恒功率(AC)"
                    Case 200
                        Return "離網模式"
                    Case 300
                        Return "VSG 模式"
                    Case Else
                        Return "---"
                End Select
            Else
                Select Case num
                    Case 100
                        Return "Parallel Mode"
                    Case 101
                        Return "Parallel Current"
                    Case 102
                        Return "Parallel Volt."
                    Case 103
                        Return "Parallel Power"
                    Case 200
                        Return "Off-grid Mode"
                    Case 300
                        Return "VSG Mode"
                    Case Else
                        Return "---"
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' Tests bit d1 of D, counting from bit 0. For example, with D = 6 (binary 110), d1 = 1 gives
    ''' (6 &gt;&gt; 1) And 1 = 3 And 1 = 1, so the result is True; d1 = 0 gives 6 And 1 = 0, so it
    ''' is False. For an Integer, VB masks the shift count to its low five bits, so d1 = 33 tests
    ''' bit 1. A negative D shifts arithmetically, so bit 31 reads as set.
    ''' </summary>
    Public Function BitByteN(ByVal D As Integer, ByVal d1 As UInt16) As Boolean
        ' IIf returns Object, which is converted back to Boolean; both arms are constants, so
        ' evaluating both does no harm.
        Return IIf(((D >> d1) And 1) = 1, True, False)
    End Function

    ''' <summary>
    ''' Appends one alarm text to StrList for each set bit of DataB from startID through endID, in
    ''' ascending bit order. The bit number indexes directly into the chosen language's array, so
    ''' each array needs an entry at every index in that range that can be set. Texts already in
    ''' StrList are kept.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As Integer, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' If startID is greater than endID, the loop body never runs and StrList is left
        ' unchanged.
        For bitNumber As Byte = startID To endID
            If BitByteN(DataB, bitNumber) Then
                ' The language is rechecked for every set bit, but it is the same test each time,
                ' so all texts added in one call come from one array.
                If Common.Language = Common._Language.CH Then
                    StrList.Add(Str_C(bitNumber))
                Else
                    If Common.Language = Common._Language.TW Then
                        StrList.Add(Str_TW(bitNumber))
                    Else
                        StrList.Add(Str_E(bitNumber))
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes every caption on the form for the current language, with simplified Chinese,
    ''' traditional Chinese and an English fallback. Each branch assigns the same set of controls,
    ''' so a new caption must be added to all three branches or it will keep its old text after a
    ''' language switch.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.CH Then
            Me.GroupBox1.Text = "光伏"

            Me.Label65.Text = ("工作状态")
            Me.Label56.Text = ("输出有功功率")
            Me.Label171.Text = ("输入有功功率")
            Me.Label57.Text = ("输出无功功率")
            Me.Label31.Text = ("累计发电时间")
            Me.Label35.Text = ("当日累计发电")
            Me.Label17.Text = ("输出频率")
            Me.Label19.Text = ("输出功率因数")
            Me.Label49.Text = ("累计发电")

            Me.GroupBox2.Text = ("储能")

            Me.Label68.Text = ("电池状态")
            Me.Label50.Text = ("电池电压")
            Me.Label54.Text = ("电池功率")
            Me.Label60.Text = ("有功功率")
            Me.Label69.Text = ("日充电量")
            Me.Label73.Text = ("总充电量")
            Me.Label77.Text = ("日运行时间")
            Me.Label52.Text = ("电池电流")
            Me.Label58.Text = ("功率因数")
            Me.Label63.Text = ("无功功率")
            Me.Label198.Text = ("视在功率")
            Me.Label71.Text = ("日放电量")
            Me.Label75.Text = ("总放电量")
            Me.Label79.Text = ("总运行时间")
            Me.Label184.Text = ("PCS工作状态")
            Me.Label178.Text = ("PCS运行状态")
            Me.Label186.Text = ("告警运行状态1")
            Me.Label188.Text = ("告警运行状态2")
            Me.Label190.Text = ("故障状态1")
            Me.Label192.Text = ("故障状态2")
            Me.Label200.Text = ("电网频率")
            ' The generator group starts here; its captions run through Label110 before the system
            ' group begins.
            Me.GroupBox3.Text = ("发电机组")

            Me.Label98.Text = ("频率")
            Me.G7.Text = ("有功功率(kW)")
            Me.G9.Text = ("无功功率(kvar)")
            Me.G8.Text = ("视在功率(kVA)")
            Me.G10.Text = ("功率因数")
            Me.Label99.Text = ("总有功功率")
            Me.l11.Text = ("总无功功率")
            Me.l10.Text = ("总视在功率")
            Me.l12.Text = ("平均功率因数")
            Me.Label103.Text = ("累计运行")
            Me.Label106.Text = ("工作状态")
            Me.Label197.Text = ("工作模式")
            Me.Label111.Text = ("燃油位")
            Me.Label107.Text = ("当日累计发电")
            Me.Label110.Text = ("总累计发电")
            Me.GroupBox4.Text = ("系统")

            Me.Label154.Text = ("报警指示")
            Me.Label156.Text = ("通讯指示")
            Me.Label157.Text = ("电源指示")
            Me.Label114.Text = ("今日用电量")
            Me.Label118.Text = ("PV有功百分比")
            Me.Label122.Text = ("机组有功百分比")
            Me.Label126.Text = ("总累计电能")
            Me.Label128.Text = ("等效植树量")
            Me.Label132.Text = ("等效节约煤")
            Me.Label138.Text = ("应用模式")
            Me.Label195.Text = ("工作状态")
            Me.Label150.Text = ("模块日期")
            Me.Label145.Text = ("模块时间")
            Me.Label146.Text = ("软件版本")
            Me.Label144.Text = ("硬件版本")
            Me.Label142.Text = ("发布日期")


            Me.Label116.Text = ("总有功功率")
            Me.Label120.Text = ("储能有功百分比")
            Me.Label124.Text = ("负载电流")
            Me.Label136.Text = ("电源电压")
            Me.Label130.Text = ("等效CO2排放")
            Me.Label134.Text = ("等效经济收入")
            ' The alarm group's four captions sit over the areas that alarm texts, such as those
            ' built by GetAlarmStr, are likely to be shown in; the assignment order inside a
            ' branch has no effect.
            Me.GroupBox13.Text = ("报警")

            Me.Label181.Text = ("综合报警")
            Me.Label163.Text = ("PV报警")
            Me.Label182.Text = ("变流器报警")
            Me.Label62.Text = ("机组报警")

        Else
            If Common.Language = Common._Language.TW Then
                Me.GroupBox1.Text = "光伏"

                Me.Label65.Text = ("工作狀態")
                Me.Label56.Text = ("輸出有功功率")
                Me.Label171.Text = ("輸入有功功率")
                Me.Label57.Text = ("輸出無功功率")
                Me.Label31.Text = ("累計發電時間")
                Me.Label35.Text = ("當日累計發電")
                Me.Label17.Text = ("輸出頻率")
                Me.Label19.Text = ("輸出功率因數")
                Me.Label49.Text = ("累計發電")

                Me.GroupBox2.Text = ("儲能")
                Me.Label68.Text = ("電池狀態")
                Me.Label50.Text = ("電池電壓")
                Me.Label54.Text = ("電池功率")

                Me.Label60.Text = ("有功功率")
                Me.Label69.Text = ("日充電量")
                Me.Label73.Text = ("總充電量")
                Me.Label77.Text = ("日運行時間")

                Me.Label52.Text = ("電池電流")
                Me.Label58.Text = ("功率因數")
                Me.Label63.Text = ("無功功率")
                Me.Label198.Text = ("視在功率")
                Me.Label71.Text = ("日放電量")
                Me.Label75.Text = ("總放電量")
                Me.Label79.Text = ("總運行時間")
                Me.Label184.Text = ("PCS工作狀態")
                Me.Label178.Text = ("PCS運行狀態")
                Me.Label186.Text = ("告警運行狀態1")
                Me.Label188.Text = ("告警運行狀態2")
                Me.Label190.Text = ("故障狀態1")
                Me.Label192.Text = ("故障狀態2")
                Me.Label200.Text = ("電網頻率")

                Me.GroupBox3.Text = ("發電機組")
                Me.Label98.Text = ("頻率")
                Me.G7.Text = ("有功功率(kW)")
                Me.G9.Text = ("無功功率(kvar)")
                Me.G8.Text = ("視在功率(kVA)")
                Me.G10.Text = ("功率因數")

                Me.Label99.Text = ("總有功功率")
                Me.l11.Text = ("總無功功率")
                Me.l10.Text = ("總視在功率")
                Me.l12.Text = ("平均功率因數")
                Me.Label103.Text = ("累計運行")
                Me.Label106.Text = ("工作狀態")
                Me.Label197.Text = ("工作模式")
                Me.Label111.Text = ("燃油位")
                Me.Label107.Text = ("當日累計發電")
                Me.Label110.Text = ("總累計發電")

                Me.GroupBox4.Text = ("系統")
                Me.Label154.Text = ("報警指示")
                Me.Label156.Text = ("通訊指示")
                Me.Label157.Text = ("電源指示")
                Me.Label114.Text = ("今日用電量")
                Me.Label118.Text = ("PV有功百分比")

                Me.Label122.Text = ("機組有功百分比")
                Me.Label126.Text = ("總累計電能")

                Me.Label128.Text = ("等效植樹量")

                Me.Label132.Text = ("等效節約煤")

                Me.Label138.Text = ("應用模式")
                Me.Label195.Text = ("工作狀態")
                Me.Label150.Text = ("模塊日期")
                Me.Label145.Text = ("模塊時間")
                Me.Label146.Text = ("軟件版本")
                Me.Label144.Text = ("硬件版本")
                Me.Label142.Text = ("發布日期")

                Me.Label116.Text = ("總有功功率")
                Me.Label120.Text = ("儲能有功百分比")

                Me.Label124.Text = ("負載電流")

                Me.Label136.Text = ("電源電壓")
                Me.Label130.Text = ("等效CO2排放")
                Me.Label134.Text = ("等效經濟收入")

                Me.GroupBox13.Text = ("報警")
                Me.Label181.Text = ("綜合報警")
                Me.Label163.Text = ("PV報警")

                Me.Label182.Text = ("變流器報警")
                Me.Label62.Text = ("機組報警")
            Else
                ' English fallback, taken for any Language value other than CH and TW.
                Me.GroupBox1.Text = "PV"

                Me.Label65.Text = ("PV Work Mode")

                Me.Label56.Text = ("PV Output kW ")
                Me.Label171.Text = ("PV Input Power")
                Me.Label57.Text = ("PV Output kVar")
                Me.Label31.Text = ("PV Acc. Run")
                Me.Label35.Text = ("PV Today Energy")
                Me.Label17.Text = ("PV Output Freq")
                Me.Label19.Text = ("PV PF")
                Me.Label49.Text = ("PV Acc. Energy")

                ' In English this group is captioned "PCS", while the Chinese branches use a
                ' storage caption; the controls it holds are the same.
                Me.GroupBox2.Text = ("PCS")
                Me.Label68.Text = ("Bat. Status")
                Me.Label50.Text = ("Bat. Volt")
                Me.Label54.Text = ("Bat. Power")

                Me.Label60.Text = ("Total Active Power")
                Me.Label69.Text = ("Today Charge")
                Me.Label73.Text = ("Acc.Charge")
                Me.Label77.Text = ("Today Parallel Run ")

                Me.Label52.Text = ("Bat. Current")
                Me.Label58.Text = ("PF")
                Me.Label63.Text = ("Reactive  Power ")
                Me.Label198.Text = ("Apparent Power")
                Me.Label71.Text = ("Today Discharge")
                Me.Label75.Text = ("Acc.Discharge")
                Me.Label79.Text = ("Acc.Parallel Run ")
                Me.Label184.Text = ("PCS Work Mode")
                Me.Label178.Text = ("PCS Work Status")
                Me.Label186.Text = ("Alarm Run Status 1")
                Me.Label188.Text = ("Alarm Run Status 2")
                Me.Label190.Text = ("Fault Status 1")
                Me.Label192.Text = ("Fault Status 2")
                Me.Label200.Text = ("Grid Freq")

                Me.GroupBox3.Text = ("GEN")
                Me.Label98.Text = ("Freq")
                Me.G7.Text = ("Active Power(kW)")
                Me.G9.Text = ("Reactive  Power(kvar)")
                Me.G8.Text = ("Apparent Power(kVA)")
                Me.G10.Text = ("PF")

                Me.Label99.Text = ("Total Active Power")
                Me.l11.Text = ("Total Reactive  Power")
                Me.l10.Text = ("Total Apparent Power")
                Me.l12.Text = ("Average Power Factor")
                Me.Label103.Text = ("Acc.Run")
                Me.Label106.Text = ("Gen Status")
                Me.Label197.Text = ("Gen Mode")
                Me.Label111.Text = ("Fuel Level")
                Me.Label107.Text = ("Today Energy")
                Me.Label110.Text = ("Acc. Energy")

                Me.GroupBox4.Text = ("System")

                Me.Label154.Text = ("Alarm")
                Me.Label156.Text = ("Comm")
                Me.Label157.Text = ("Power")
                Me.Label114.Text = ("System Today Ele.")
                Me.Label118.Text = ("PV kW Percentage")
                Me.Label122.Text = ("GEN kW Percentage")
                Me.Label126.Text = ("System Acc.Energy")
                Me.Label128.Text = ("Tree Planting")
                Me.Label132.Text = ("Save Coal")
                Me.Label138.Text = ("App Mode")

                Me.Label195.Text = ("Work Status")
                Me.Label150.Text = ("Module Date")
                Me.Label145.Text = ("Modele Time")
                Me.Label146.Text = ("Software Version")
                Me.Label144.Text = ("Hardware Version")
                Me.Label142.Text = ("Issue")

                Me.Label116.Text = ("Total Active Power")
                Me.Label120.Text = ("PCS kW Percentage")

                Me.Label124.Text = ("Load Current")

                Me.Label136.Text = ("Supply Volt")
                Me.Label130.Text = ("CO2 ER")
                Me.Label134.Text = ("Economic Income")

                Me.GroupBox13.Text = ("Alarm")

                Me.Label181.Text = ("Alarm")
                Me.Label163.Text = ("PV Alarm")
                Me.Label182.Text = ("PSC Alarm")
                Me.Label62.Text = ("GEN Alarm")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the shared ReadMonitorData flag on Common.ComCmd when the form closes. The flag lives
    ''' outside this form, so its state remains after the form is gone.
    ''' </summary>
    Private Sub Frm_Monitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Common.ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' Replaces TextBox1's text with its hex form. Any exception is swallowed, so the box keeps
    ''' whatever it held before the failing step.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            '把中文转为十六进制  
            '将字符串转换为16进制
            Me.TextBox1.Text = String2Hex(Me.TextBox1.Text)
        Catch exp As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hex-encodes sIn byte by byte using the system default code page, with no simplified-Chinese
    ''' conversion. Because sReturn starts as Nothing and &amp;= treats Nothing as an empty string,
    ''' an empty input returns Nothing rather than "".
    ''' </summary>
    Private Function toAscii(ByVal sIn As String) As String
        Dim sReturn As String = Nothing
        ' With Resume Next, a failing statement is skipped and the function returns whatever it
        ' has built so far.
        On Error Resume Next
        Dim bytPack As Byte()
        bytPack = System.Text.Encoding.Default.GetBytes(sIn)
        Dim i As Integer
        For i = LBound(bytPack) To UBound(bytPack)
            ' Pads every byte to two digits. For example, byte 10 gives Hex "A", then "00A", and
            ' the last two characters are "0A".
            sReturn &= Strings.Right(("00" & Hex(bytPack(i))), 2)
        Next

        Return sReturn
    End Function

    ''' <summary>
    ''' The reverse of Button1: reads hex pairs from TextBox1 and writes back the decoded text.
    ''' Hex2String also uses Resume Next, so this handler has no Try.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '将16进制转换为字符串
        Me.TextBox1.Text = Hex2String(Me.TextBox1.Text)
    End Sub

    '将字符串转换为16进制  
    Private Function String2Hex(ByVal s As String) As String
        ' Converts the text to simplified Chinese before encoding it with the system default code
        ' page, so traditional characters come back simplified after a round trip through
        ' Hex2String. Resume Next means any error skips the failing statement instead of raising.
        On Error Resume Next

        '将输入字符串转为字节组
        Dim a As Byte() = System.Text.Encoding.Default.GetBytes(StrConv(s, VbStrConv.SimplifiedChinese))

        '逐个字节转成16进制
        Dim x As String = ""

        Dim i As Long
        Dim b1 As Byte
        Dim n As String

        ' For empty input, GetBytes yields an empty array with UBound = -1, so the loop does not
        ' run and "" is returned. For example, "A" becomes byte 65 and then "41".
        For i = 0 To UBound(a)
            b1 = a(i)
            '取得16进制
            n = Hex(b1)
            '把16进制补齐为两位
            n = Strings.Right("00" & n, 2)
            '连接成字符串
            x = x & n
        Next i

        '返回字符串
        Return x
    End Function

    '将16进制转换为字符串  
    Private Function Hex2String(ByVal s As String) As String
        ' Decodes a hex string back into text. Bytes below &H80 become single characters, and a
        ' byte at &H80 or above is joined with the next byte into one two-byte character code.
        ' Resume Next applies, so a statement that fails is skipped and decoding carries on.
        On Error Resume Next
        ' Starts empty; each pair widens the array by one while keeping the bytes
        ' already stored.
        Dim ba() As Byte = New Byte() {}
        Dim j As Long = 0
        Dim x As String = ""
        Dim i As Long

        Dim b1 As Byte
        Dim s2 As String
        Dim num As Integer

        '先把字符串转成字节组
        For i = 1 To Len(s) Step 2
            ' Reads two characters from a 1-based position. If the input has odd length, the last
            ' chunk is a single digit: "4" reads as &H4, which is 4.
            s2 = Mid(s, i, 2)
            '取得二位16进制的值
            b1 = Val("&H" & s2)
            ReDim Preserve ba(j)
            '拼接成字节组
            ba(j) = b1
            ' j counts the stored bytes, so after the loop ba holds one byte per pair,
            ' ceiling(Len(s) / 2) in all.
            j = j + 1
        Next i

        ' Walks ba in order and pairs bytes according to their high bit, so the result depends on
        ' byte positions staying aligned with the pairs String2Hex produced.
        For i = 0 To ba.Length - 1
            'bit7  0XXX XXXX
            If ba(i) < &H80 Then
                ' A byte below &H80 maps to one character through Chr; for example, &H41 becomes
                ' "A".
                x += Chr(ba(i))
            ElseIf i + 1 < ba.Length Then
                ' Byte times the Integer &H100 is done in Integer, so nothing overflows. For
                ' example, bytes &HC4 and &HE3 give 196 × 256 + 227 = 50403, which Chr takes as a
                ' double-byte character code.
                num = ba(i) * &H100 + ba(i + 1)
                x += Chr(num)
                ' Changing the loop variable here, together with Next i, moves past both bytes of
                ' the pair, so the second byte is never read as a character of its own.
                i = i + 1
            End If
        Next i

        ' A byte at &H80 or above in the last position has no partner, fails the ElseIf test and
        ' is left out of the result.
        Return x
    End Function

End Class
