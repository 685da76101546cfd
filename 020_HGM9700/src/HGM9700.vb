Imports NorleNix.Public
Imports System.Xml


''' <summary>
''' Builds the controller's navigation tree, opens one page per selected node, saves and loads the
''' whole configuration as XML, and runs the periodic cycle. LoadTree creates the node keys that
''' TreeViewEvents switches on, and TreeViewEvents puts the open page in fr. SaveFile and LoadFile
''' both toggle fr.Enabled, so a page must be open before either is called. LoadTree ends by
''' selecting the Config root, which TreeViewEvents maps to Frm_Module.
''' </summary>
Public Class HGM9700
    Inherits NorleNix.Common

    ''' <summary>
    ''' ContrMonitorName is always replaced, but ContrConfigName only when ifSetContrName is True.
    ''' </summary>
    Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' Passing False keeps ContrConfigName as it is. A later object can then take a new monitor
        ' name without changing the name that SaveFile writes as ConName.
        If ifSetContrName = True Then
            ContrConfigName = _Name ' 控制器只在第一次加载的时候设置
        End If

        ContrMonitorName = _Name
        ' These three initialisations are called again for every controller object, not once per
        ' program run, and always after both names have been set.
        Initvalue_9700.SetInitvalue()
        Mod_PLCReadWrite.InitPLC()
        Mod_SersorPoint.Initial_CurvePoint()
        TempContrPassword = "" '初始化为空字符串，任意密码均可开启回路
        ' SaveFile writes this flag into Info as 0 until something sets it. LoadFile replaces it
        ' with the value read from a file.
        IFWriteContrPassword = False '初始化为不改变密码
        ' Unicode reading is switched on for ComCmd each time a controller object is created.
        NorleNix.Common.ComCmd.ReadUnicode = True
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree on every call. Each Add takes a key and a display text.
    ''' TreeViewEvents sees only the key, so texts can be translated freely.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        ' The PLC alarm strings are set up on every tree load, before the selection at the end of
        ' this method opens a page.
        PLC_Define.InitPLCAlarmStr()
        ' Clear must come first. A lookup such as TV.Nodes("Config") returns the first node with
        ' that key. On a second call without Clear, the new children would go under the old Config
        ' root and the tree would hold duplicates.
        TV.Nodes.Clear()
        ' BeginUpdate holds back repainting until the EndUpdate after the Select. Every branch
        ' must run to its end, because returning early in between would leave the tree not
        ' repainting.
        TV.BeginUpdate()
        ' TreeViewEvents dispatches on node Name, so all three branches must add the same keys.
        ' Only the display text may differ. Case Else serves English and any other language.
        Select Case Language
            Case _Language.Chinese
                ' Key lookups in a TreeNodeCollection ignore case and search only that one
                ' collection, not its descendants. A key therefore only has to be unique among its
                ' siblings for the With lookups, and siblings must not differ only in case.
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置") '1
                    .Add("Mains", "市电设置") '2
                    ' A child list is reached through its parent's key, so each parent must be
                    ' added before its With block.
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市电选项")
                        .Add("MainsVoltage", "市电电压")
                        .Add("MainsFrequency", "市电频率")
                        .Add("MainsCurrent", "市电功率")
                        .Add("MainsDecoupling", "市电解列")
                    End With
                    .Add("Timer", "定时器设置") '3
                    .Add("Engine", "发动机设置") '4
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("EngineBatteryVoltage", "发动机电池")
                        .Add("EngineRevolvingSpeed", "发动机转速")
                        .Add("ECU", "ECU参数显示设置")
                    End With
                    .Add("Gens", "发电机设置") '5
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "发电机选项")
                        .Add("GensVoltage", "发电机电压")
                        .Add("GensFrequency", "发电机频率")
                        .Add("GensCurrent", "发电机电流")
                        .Add("GensPower", "发电机功率")
                    End With
                    .Add("Switch", "开关设置") '6
                    .Add("Sensor", "模拟传感器设置") '7
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "温度传感器")
                        .Add("OilPressureSensor", "油压传感器")
                        .Add("LevelSensor", "燃油位传感器")
                        .Add("Programmable1", "可编程传感器1")
                        .Add("Programmable2", "可编程传感器2")
                    End With
                    .Add("Input", "开关量输入口设置") '8
                    ' The first child has the same key "Input" as its parent. Selecting either
                    ' node opens Frm_Input.
                    With TV.Nodes("Config").Nodes("Input").Nodes
                        ' TV.Nodes("Config").Nodes("Input") on the With line is resolved before
                        ' this child exists, so it finds the parent. Later lookups at the Config
                        ' level also find only the parent, because the search does not go down
                        ' into children.
                        .Add("Input", "开关量输入口设置1-10") '9
                        .Add("MoreInput", "开关量输入口设置11-15") '10
                    End With
                    .Add("Output", "开关量输出口设置") '11
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "开关量输出口设置") '12
                        .Add("Output1", "自定义时间段输出1") '13
                        .Add("Output2", "自定义时间段输出2") '14
                        .Add("Output3", "自定义时间段输出3") '15
                        .Add("Output4", "自定义时间段输出4") '16
                        .Add("Output5", "自定义时间段输出5") '17
                        .Add("Output6", "自定义时间段输出6") '18
                        .Add("Output1_2", "自定义组合输出1-2") '19
                        .Add("Output3_4", "自定义组合输出3-4") '20
                        .Add("Output5_6", "自定义组合输出5-6") '21
                    End With
                    ' Keys may contain spaces. TreeViewEvents must list Scheduled Run and
                    ' Scheduled Not Run with exactly the same spaces, or the node falls to Case
                    ' Else and opens nothing.
                    .Add("Scheduled Run", "定时开机设置") '22
                    .Add("Scheduled Not Run", "定时不开机设置") '23
                    .Add("Maintenance", "维护设置") '24
                    .Add("Optional", "选择性配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1") '25
                        .Add("Optional2", "配置2") '26
                        .Add("Optional3", "配置3") '27
                    End With
                    ' Child keys need only be unique under their parent for these lookups.
                    ' TreeViewEvents, however, matches keys from every level in one Select, so a
                    ' key reused anywhere in the tree opens the same page.
                    .Add("Sync", "同步设置")
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "自动同步") '28
                        .Add("SyncCheck", "同步检测") '29
                        .Add("MultiSet", "多机同步") '30
                        .Add("LoadSheddingControl", "非重要负载设置") '31
                        .Add("DummyLoad", "虚假负载") '32
                        .Add("HeavyLoad", "重载设置") '33
                    End With
                    .Add("SyncCalibration", "同步校准")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        ' MSC is also the page opened when the SyncCalibration parent itself is
                        ' selected.
                        .Add("MSC", "多机通讯") '70
                        .Add("SyncControl", "同步控制") '71
                        .Add("LoadControl", "负载控制") '72
                        .Add("LoadLevels", "负载大小") '73
                        .Add("GOV_AVR", "GOV/AVR") '74
                    End With
                    .Add("Expansion", "扩展模块")
                    ' Unlike the other blocks, this With holds the Expansion node itself rather
                    ' than its Nodes collection. Its adds therefore go through .Nodes, and the
                    ' nested With blocks reach each module's children through .Nodes.Item(key).
                    With TV.Nodes("Config").Nodes("Expansion")
                        ' The DIN16 inputs are split over two nodes with separate pages, while all
                        ' sixteen DOUT16 outputs share the one ExpOutput1-16 node.
                        .Nodes.Add("ExpInput1-8", "扩展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "扩展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "扩展DOUT16(1-16)")
                        .Nodes.Add("AIN8", "扩展AIN8")
                        With .Nodes.Item("AIN8").Nodes()
                            .Add("AIN8_Basic", "基本设置") '40
                            .Add("AIN8_Sensor1", "可编程传感器1") '41
                            .Add("AIN8_Sensor2", "可编程传感器2") '42
                            .Add("AIN8_Sensor3", "可编程传感器3") '43
                            .Add("AIN8_Sensor4", "可编程传感器4") '44
                            .Add("AIN8_Sensor5", "可编程传感器5") '45
                            .Add("AIN8_Sensor6", "可编程传感器6") '46
                            .Add("AIN8_Sensor7", "可编程传感器7") '47
                            .Add("AIN8_Sensor8", "可编程传感器8") '48
                        End With
                        .Nodes.Add("AIN24_1", "扩展AIN24 1")
                        ' The sensor keys carry the AIN24_1 or AIN24_2 prefix, but both parents
                        ' show the same texts, Flexible Sensor 15 to 24.
                        With .Nodes.Item("AIN24_1").Nodes()
                            ' AIN24 sensor keys count from 15 to 24, so AIN24_1_Sensor15 is the
                            ' first sensor under this module. TreeViewEvents expects exactly these
                            ' ten suffixes for each AIN24 module.
                            .Add("AIN24_1_Basic", "基本设置") '49
                            .Add("AIN24_1_Sensor15", "可编程传感器15") '50
                            .Add("AIN24_1_Sensor16", "可编程传感器16") '51
                            .Add("AIN24_1_Sensor17", "可编程传感器17") '52
                            .Add("AIN24_1_Sensor18", "可编程传感器18") '53
                            .Add("AIN24_1_Sensor19", "可编程传感器19") '54
                            .Add("AIN24_1_Sensor20", "可编程传感器20") '55
                            .Add("AIN24_1_Sensor21", "可编程传感器21") '56
                            .Add("AIN24_1_Sensor22", "可编程传感器22") '57
                            .Add("AIN24_1_Sensor23", "可编程传感器23") '58
                            .Add("AIN24_1_Sensor24", "可编程传感器24") '59
                        End With
                        .Nodes.Add("AIN24_2", "扩展AIN24 2")
                        ' These are the same ten suffixes as under AIN24_1. Only the prefix
                        ' differs, and TreeViewEvents uses that prefix to choose EXPAIN24_2.
                        With .Nodes.Item("AIN24_2").Nodes()
                            .Add("AIN24_2_Basic", "基本设置") '60
                            .Add("AIN24_2_Sensor15", "可编程传感器15") '61
                            .Add("AIN24_2_Sensor16", "可编程传感器16") '62
                            .Add("AIN24_2_Sensor17", "可编程传感器17") '63
                            .Add("AIN24_2_Sensor18", "可编程传感器18") '64
                            .Add("AIN24_2_Sensor19", "可编程传感器19") '65
                            .Add("AIN24_2_Sensor20", "可编程传感器20") '66
                            .Add("AIN24_2_Sensor21", "可编程传感器21") '67
                            .Add("AIN24_2_Sensor22", "可编程传感器22") '68
                            .Add("AIN24_2_Sensor23", "可编程传感器23") '69
                            .Add("AIN24_2_Sensor24", "可编程传感器24") '70
                        End With
                    End With
                    ' These three leaves, together with ECU and MutiGenSet, are opened through
                    ' default form instances in TreeViewEvents, not through New.
                    .Add("PLC", "PLC")
                    .Add("DefineXY", "自定义协议")
                    .Add("DefineBus", "自定义总线")
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态") '3
                    .Add("Control", "远程控制") '4
                    .Add("Electricity Display", "数据显示1") '5
                    .Add("Electricity Display2", "数据显示2") ''2016.10.27
                    .Add("MutiGenSet", "多机组数据") '2017.10.24
                    ' The monitor side has one node per expansion module type. Both AIN24 modules
                    ' are shown through the single AIN24_Monitor node.
                    .Add("ExpansionMonitor", "扩展DIN16/DOUT16")
                    .Add("AIN8_Monitor", "扩展AIN8模块")
                    .Add("AIN24_Monitor", "扩展AIN24模块") '53
                    .Add("EventLog", "历史记录") '6
                    .Add("EventAnalysis", "历史数据分析") '2011-11-3
                    .Add("DataAnalysis", "报警数据分析") '7
                End With
                ' Adjust has one child, and selecting either node opens Frm_TimeAdjust.
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            Case _Language.TraditionalChinese
                ' This branch repeats the Chinese branch key for key and in the same order. Only
                ' the display texts change, so a new node must be added to all three branches with
                ' the same key.
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置") '1
                    .Add("Mains", "市電設置") '2
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市電選項")
                        .Add("MainsVoltage", "市電電壓")
                        .Add("MainsFrequency", "市電頻率")
                        .Add("MainsCurrent", "市電功率")
                        .Add("MainsDecoupling", "市電解列")
                    End With
                    .Add("Timer", "定時器設置") '3
                    .Add("Engine", "發動機設置") '4
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("EngineBatteryVoltage", "發動機電池")
                        .Add("EngineRevolvingSpeed", "發動機轉速")
                        .Add("ECU", "ECU參數顯示設置")
                    End With
                    .Add("Gens", "發電機設置") '5
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "發電機選項")
                        .Add("GensVoltage", "發電機電壓")
                        .Add("GensFrequency", "發電機頻率")
                        .Add("GensCurrent", "發電機電流")
                        .Add("GensPower", "發電機功率")
                    End With
                    .Add("Switch", "開關設置") '6
                    .Add("Sensor", "模擬傳感器設置") '7
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "溫度傳感器")
                        .Add("OilPressureSensor", "油壓傳感器")
                        .Add("LevelSensor", "燃油位傳感器")
                        .Add("Programmable1", "可編程傳感器1")
                        .Add("Programmable2", "可編程傳感器2")
                    End With
                    .Add("Input", "開關量輸入口設置") '8
                    With TV.Nodes("Config").Nodes("Input").Nodes
                        .Add("Input", "開關量輸入口設置1-10") '9
                        .Add("MoreInput", "開關量輸入口設置11-15") '10
                    End With
                    .Add("Output", "開關量輸出口設置") '11
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "開關量輸出口設置") '12
                        .Add("Output1", "自定義時間段輸出1") '13
                        .Add("Output2", "自定義時間段輸出2") '14
                        .Add("Output3", "自定義時間段輸出3") '15
                        .Add("Output4", "自定義時間段輸出4") '16
                        .Add("Output5", "自定義時間段輸出5") '17
                        .Add("Output6", "自定義時間段輸出6") '18
                        .Add("Output1_2", "自定義組合輸出1-2") '19
                        .Add("Output3_4", "自定義組合輸出3-4") '20
                        .Add("Output5_6", "自定義組合輸出5-6") '21
                    End With
                    .Add("Scheduled Run", "定時開機設置") '22
                    .Add("Scheduled Not Run", "定時不開機設置") '23
                    .Add("Maintenance", "維護設置") '24
                    .Add("Optional", "選擇性配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1") '25
                        .Add("Optional2", "配置2") '26
                        .Add("Optional3", "配置3") '27
                    End With
                    .Add("Sync", "同步設置")
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "自動同步") '28
                        .Add("SyncCheck", "同步檢測") '29
                        .Add("MultiSet", "多機同步") '30
                        .Add("LoadSheddingControl", "非重要負載設置") '31
                        .Add("DummyLoad", "虛假負載") '32
                        .Add("HeavyLoad", "重載設置") '33
                    End With
                    .Add("SyncCalibration", "同步校準")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "多機通訊") '70
                        .Add("SyncControl", "同步控制") '71
                        .Add("LoadControl", "負載控制") '72
                        .Add("LoadLevels", "負載大小") '73
                        .Add("GOV_AVR", "GOV/AVR") '74
                    End With
                    .Add("Expansion", "擴展模塊")
                    With TV.Nodes("Config").Nodes("Expansion")
                        .Nodes.Add("ExpInput1-8", "擴展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "擴展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "擴展DOUT16(1-16)")
                        .Nodes.Add("AIN8", "擴展AIN8")
                        With .Nodes.Item("AIN8").Nodes()
                            .Add("AIN8_Basic", "基本設置") '40
                            .Add("AIN8_Sensor1", "可編程傳感器1") '41
                            .Add("AIN8_Sensor2", "可編程傳感器2") '42
                            .Add("AIN8_Sensor3", "可編程傳感器3") '43
                            .Add("AIN8_Sensor4", "可編程傳感器4") '44
                            .Add("AIN8_Sensor5", "可編程傳感器5") '45
                            .Add("AIN8_Sensor6", "可編程傳感器6") '46
                            .Add("AIN8_Sensor7", "可編程傳感器7") '47
                            .Add("AIN8_Sensor8", "可編程傳感器8") '48
                        End With
                        .Nodes.Add("AIN24_1", "擴展AIN24 1")
                        With .Nodes.Item("AIN24_1").Nodes()
                            .Add("AIN24_1_Basic", "基本設置") '49
                            .Add("AIN24_1_Sensor15", "可編程傳感器15") '50
                            .Add("AIN24_1_Sensor16", "可編程傳感器16") '51
                            .Add("AIN24_1_Sensor17", "可編程傳感器17") '52
                            .Add("AIN24_1_Sensor18", "可編程傳感器18") '53
                            .Add("AIN24_1_Sensor19", "可編程傳感器19") '54
                            .Add("AIN24_1_Sensor20", "可編程傳感器20") '55
                            .Add("AIN24_1_Sensor21", "可編程傳感器21") '56
                            .Add("AIN24_1_Sensor22", "可編程傳感器22") '57
                            .Add("AIN24_1_Sensor23", "可編程傳感器23") '58
                            .Add("AIN24_1_Sensor24", "可編程傳感器24") '59
                        End With
                        .Nodes.Add("AIN24_2", "擴展AIN24 2")
                        With .Nodes.Item("AIN24_2").Nodes()
                            .Add("AIN24_2_Basic", "基本設置") '60
                            .Add("AIN24_2_Sensor15", "可編程傳感器15") '61
                            .Add("AIN24_2_Sensor16", "可編程傳感器16") '62
                            .Add("AIN24_2_Sensor17", "可編程傳感器17") '63
                            .Add("AIN24_2_Sensor18", "可編程傳感器18") '64
                            .Add("AIN24_2_Sensor19", "可編程傳感器19") '65
                            .Add("AIN24_2_Sensor20", "可編程傳感器20") '66
                            .Add("AIN24_2_Sensor21", "可編程傳感器21") '67
                            .Add("AIN24_2_Sensor22", "可編程傳感器22") '68
                            .Add("AIN24_2_Sensor23", "可編程傳感器23") '69
                            .Add("AIN24_2_Sensor24", "可編程傳感器24") '70
                        End With
                    End With
                    .Add("PLC", "PLC")
                    .Add("DefineXY", "自定義協議")
                    .Add("DefineBus", "自定義總綫")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態") '3
                    .Add("Control", "遠程控制") '4
                    .Add("Electricity Display", "數據顯示1") '5
                    .Add("Electricity Display2", "數據顯示2") ''2016.10.27
                    .Add("MutiGenSet", "多機組數據") '2017.10.24
                    .Add("ExpansionMonitor", "擴展DIN16/DOUT16")
                    .Add("AIN8_Monitor", "擴展AIN8模塊")
                    .Add("AIN24_Monitor", "擴展AIN24模塊") '53
                    .Add("EventLog", "歷史記錄") '6
                    .Add("EventAnalysis", "歷史數據分析") '2011-11-3
                    .Add("DataAnalysis", "報警數據分析") '7
                End With
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With

            Case Else
                ' The root shows the text Module, while its first child has the key Module.
                ' TreeViewEvents opens Frm_Module for both the Config and Module keys, so the
                ' overlap in wording has no effect on dispatch.
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings") '1
                    .Add("Mains", "Mains") '2
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "Mains Options")
                        .Add("MainsVoltage", "Mains Voltage")
                        .Add("MainsFrequency", "Mains Frequency")
                        .Add("MainsCurrent", "Mains Power")
                        .Add("MainsDecoupling", "Mains Decoupling")
                    End With
                    .Add("Timer", "Timers") '3
                    .Add("Engine", "Engine") '4
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("EngineBatteryVoltage", "Battery Voltage")
                        .Add("EngineRevolvingSpeed", "Speed Setting")
                        .Add("ECU", "ECU Parameter Display")
                    End With
                    .Add("Gens", "Generator") '5
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "Gen Options")
                        .Add("GensVoltage", "Gen Voltage")
                        .Add("GensFrequency", "Gen Frequency")
                        .Add("GensCurrent", "Gens Current")
                        .Add("GensPower", "Gens Power")
                    End With
                    .Add("Switch", "Switch") '6
                    .Add("Sensor", "Sensor") '7
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "Temperature Sensor")
                        .Add("OilPressureSensor", "Oil Pressure Sensor")
                        .Add("LevelSensor", "Fuel Level Sensor")
                        .Add("Programmable1", "Flexible Sensor 1")
                        .Add("Programmable2", "Flexible Sensor 2")
                    End With
                    .Add("Input", "Digital Input") '8
                    With TV.Nodes("Config").Nodes("Input").Nodes
                        .Add("Input", "Digital Input 1-10") '9
                        .Add("MoreInput", "Digital Input 11-15") '10
                    End With
                    .Add("Output", "Digital Output") '11
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "Relay Outputs") '12
                        .Add("Output1", "Custom Period 1") '13
                        .Add("Output2", "Custom Period 2") '14
                        .Add("Output3", "Custom Period 3") '15
                        .Add("Output4", "Custom Period 4") '16
                        .Add("Output5", "Custom Period 5") '17
                        .Add("Output6", "Custom Period 6") '18
                        .Add("Output1_2", "Custom Combined 1-2") '19
                        .Add("Output3_4", "Custom Combined 3-4") '20
                        .Add("Output5_6", "Custom Combined 5-6") '21
                    End With
                    .Add("Scheduled Run", "Scheduled Run") '22
                    .Add("Scheduled Not Run", "Scheduled Not Run") '23
                    .Add("Maintenance", "Maintenance") '24
                    .Add("Optional", "Alternative Config")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "Alternative Configeration 1") '25
                        .Add("Optional2", "Alternative Configeration 2") '26
                        .Add("Optional3", "Alternative Configeration 3") '27
                    End With
                    .Add("Sync", "Sync")
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "Auto Sync") '28
                        .Add("SyncCheck", "Check Sync") '29
                        .Add("MultiSet", "Multi Sync") '30
                        .Add("LoadSheddingControl", "Load Shedding Control") '31
                        .Add("DummyLoad", "Dummy Load") '32
                        .Add("HeavyLoad", "Heavy Load") '33
                    End With
                    .Add("SyncCalibration", "Sync Calibration")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "MSC") '70
                        .Add("SyncControl", "Sync Control") '71
                        .Add("LoadControl", "Load Control") '72
                        .Add("LoadLevels", "Load Levels") '73
                        .Add("GOV_AVR", "GOV/AVR") '74
                    End With
                    .Add("Expansion", "Expansion")
                    With TV.Nodes("Config").Nodes("Expansion")
                        .Nodes.Add("ExpInput1-8", "Expansion DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "Expansion DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "Expansion DOUT16(1-16)")
                        .Nodes.Add("AIN8", "Expansion AIN8")
                        With .Nodes.Item("AIN8").Nodes()
                            .Add("AIN8_Basic", "Basic Settings") '40
                            .Add("AIN8_Sensor1", "Flexible Sensor 1") '41
                            .Add("AIN8_Sensor2", "Flexible Sensor 2") '42
                            .Add("AIN8_Sensor3", "Flexible Sensor 3") '43
                            .Add("AIN8_Sensor4", "Flexible Sensor 4") '44
                            .Add("AIN8_Sensor5", "Flexible Sensor 5") '45
                            .Add("AIN8_Sensor6", "Flexible Sensor 6") '46
                            .Add("AIN8_Sensor7", "Flexible Sensor 7") '47
                            .Add("AIN8_Sensor8", "Flexible Sensor 8") '48
                        End With
                        .Nodes.Add("AIN24_1", "Expansion AIN24 1")
                        With .Nodes.Item("AIN24_1").Nodes()
                            .Add("AIN24_1_Basic", "Basic Settings") '49
                            .Add("AIN24_1_Sensor15", "Flexible Sensor 15") '50
                            .Add("AIN24_1_Sensor16", "Flexible Sensor 16") '51
                            .Add("AIN24_1_Sensor17", "Flexible Sensor 17") '52
                            .Add("AIN24_1_Sensor18", "Flexible Sensor 18") '53
                            .Add("AIN24_1_Sensor19", "Flexible Sensor 19") '54
                            .Add("AIN24_1_Sensor20", "Flexible Sensor 20") '55
                            .Add("AIN24_1_Sensor21", "Flexible Sensor 21") '56
                            .Add("AIN24_1_Sensor22", "Flexible Sensor 22") '57
                            .Add("AIN24_1_Sensor23", "Flexible Sensor 23") '58
                            .Add("AIN24_1_Sensor24", "Flexible Sensor 24") '59
                        End With
                        .Nodes.Add("AIN24_2", "Expansion AIN24 2")
                        With .Nodes.Item("AIN24_2").Nodes()
                            .Add("AIN24_2_Basic", "Basic Settings") '60
                            .Add("AIN24_2_Sensor15", "Flexible Sensor 15") '61
                            .Add("AIN24_2_Sensor16", "Flexible Sensor 16") '62
                            .Add("AIN24_2_Sensor17", "Flexible Sensor 17") '63
                            .Add("AIN24_2_Sensor18", "Flexible Sensor 18") '64
                            .Add("AIN24_2_Sensor19", "Flexible Sensor 19") '65
                            .Add("AIN24_2_Sensor20", "Flexible Sensor 20") '66
                            .Add("AIN24_2_Sensor21", "Flexible Sensor 21") '67
                            .Add("AIN24_2_Sensor22", "Flexible Sensor 22") '68
                            .Add("AIN24_2_Sensor23", "Flexible Sensor 23") '69
                            .Add("AIN24_2_Sensor24", "Flexible Sensor 24") '70
                        End With
                    End With
                    .Add("PLC", "PLC")
                    .Add("DefineXY", "Custom Protocol")
                    .Add("DefineBus", "Custom Bus")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status") '3
                    .Add("Control", "Control") '4
                    .Add("Electricity Display", "Data Display 1") '5
                    .Add("Electricity Display2", "Data Display 2") ''2016.10.27
                    .Add("MutiGenSet", "Multi Genset") '2017.10.24
                    .Add("ExpansionMonitor", "Expansion DIN16/DOUT16")
                    .Add("AIN8_Monitor", "Expansion AIN8")
                    .Add("AIN24_Monitor", "Expansion AIN24") '53
                    .Add("EventLog", "Event Log") '6
                    .Add("EventAnalysis", "Event Log Data Analysis") '2011-11-3
                    .Add("DataAnalysis", "Alarm Data Analysis") '7
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With

        End Select
        ' EndUpdate comes before the expand and select calls below, so the expansion and the first
        ' selection are drawn after repainting has resumed.
        TV.EndUpdate()
        ' Items 0 to 2 are Config, Monitor and Adjust. Every branch adds exactly these three
        ' roots, so adding or removing a root means changing these lines.
        TV.Nodes.Item(0).Expand()
        TV.Nodes.Item(1).Expand()
        TV.Nodes.Item(2).Expand()
        ' Setting SelectedNode in code raises the TreeView's AfterSelect event, just as a click
        ' does.
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    ''' <summary>
    ''' Runs for each selection. It closes the current page, chooses one form from the node key,
    ''' sets any shared values that form reads while it is built, and then shows it. The caption and
    ''' the top label both get the node text, plus the parent text for expansion sensors.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Only one page is open at a time, and the previous one is closed before another is
        ' chosen. After Case Else, fr is Nothing and no close happens.
        If fr IsNot Nothing Then
            ' Close runs before any shared value below changes, so the old page's closing handlers
            ' still see the old SensorType and sensor numbers. For a form opened with Show, Close
            ' also disposes it.
            fr.Close()
        End If
        ' str stays empty for every key except the expansion sensor nodes, so most captions are
        ' just the node text.
        Dim str As String = ""
        ' Parent nodes open the page of their first child. For example, Mains opens the same page
        ' as MainsOptions.
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Mains", "MainsOptions"
                fr = New Frm_Mains
            Case "MainsVoltage"
                fr = New Frm_Mains_V
            Case "MainsFrequency"
                fr = New Frm_Mains_F
            Case "MainsCurrent"
                fr = New Frm_Mains_Current
            Case "MainsDecoupling"
                fr = New Frm_MainsSync
            Case "Timer"
                fr = New Frm_Timer
            Case "Engine", "EngineOptions"
                fr = New Frm_Engine
            Case "EngineBatteryVoltage"
                fr = New Frm_Engine_Volt
            Case "EngineRevolvingSpeed"
                fr = New Frm_Engine_Speed
            Case "Gens", "GensOptions"
                fr = New Frm_Gens
            Case "GensVoltage"
                fr = New Frm_Gens_V
            Case "GensFrequency"
                fr = New Frm_Gens_F
            Case "GensCurrent"
                fr = New Frm_Loads_A
            Case "GensPower"
                fr = New Frm_Loads_kW
            Case "Switch"
                fr = New Frm_Switch
            Case "Sensor", "TemperatureSensor"
                ' The sensor selection is set before the form is created, and each sensor case
                ' keeps that order.
                SensorType = _SensorType.NormalSensor
                fr = New Frm_TemperatureSensor
            Case "OilPressureSensor"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_PressureSensor
            Case "LevelSensor"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_LevelSensor
            Case "Programmable1"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_Programmable1
            Case "Programmable2"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_Programmable2
            Case "Input"
                fr = New Frm_Input
            Case "MoreInput"
                fr = New Frm_MoreInput
            Case "Output", "OutputOptions"
                fr = New Frm_Output
            Case "Output1" '1
                ' Custom period outputs 1 to 6 share one form. Label16 carries the number the form
                ' shows.
                Dim frN As New Frm_Out_Delay_User
                frN.Label16.Text = "1" '编号
                fr = frN
            Case "Output2" '2
                Dim frN As New Frm_Out_Delay_User
                frN.Label16.Text = "2" '编号
                fr = frN
            Case "Output3" '3
                Dim frN As New Frm_Out_Delay_User
                frN.Label16.Text = "3" '编号
                fr = frN
            Case "Output4" '4
                Dim frN As New Frm_Out_Delay_User
                frN.Label16.Text = "4" '编号
                fr = frN
            Case "Output5" '5
                Dim frN As New Frm_Out_Delay_User
                frN.Label16.Text = "5" '编号
                fr = frN
            Case "Output6" '6
                Dim frN As New Frm_Out_Delay_User
                frN.Label16.Text = "6" '编号
                fr = frN
            ' The combined outputs share one form. baseIndex counts from 1 for the pairs 1-2, 3-4
            ' and 5-6.
            Case "Output1_2" 'GCB/MSC
                Dim frN As New Frm_Out_Relay_Com
                ' baseIndex is likewise set before Show, so the form's Load handler already has
                ' it. For example, Output3_4 gives 2.
                frN.baseIndex = 1
                fr = frN
            Case "Output3_4" 'Air_Stop/Extre
                Dim frN As New Frm_Out_Relay_Com
                frN.baseIndex = 2
                fr = frN
            Case "Output5_6"
                Dim frN As New Frm_Out_Relay_Com
                frN.baseIndex = 3 'MainsCloseEnable,GensCloseEnable
                fr = frN
            Case "Scheduled Run"
                fr = New Frm_Start
            Case "Scheduled Not Run"
                fr = New Frm_Stop
            Case "Maintenance"
                fr = New Frm_Maintenance
            ' Selecting the Monitor root opens the same page as its first child, GenStatus.
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus
            ' The alternative configurations share one form. indexInt counts from 0, so Optional3
            ' gives 2.
            Case "Optional", "Optional1"
                Dim frN As New Frm_Config
                frN.indexInt = 0
                fr = frN
            Case "Optional2"
                Dim frN As New Frm_Config
                frN.indexInt = 1
                fr = frN
            Case "Optional3"
                Dim frN As New Frm_Config
                frN.indexInt = 2
                fr = frN
            Case "Sync", "AutoSync"
                fr = New Frm_1AutoSync
            Case "SyncCheck"
                fr = New Frm_2SyncCheck
            Case "MultiSet"
                fr = New Frm_3MultiSet
            Case "LoadSheddingControl"
                fr = New Frm_4LoadShedding
            Case "DummyLoad"
                fr = New Frm_5DummyLoad
            Case "HeavyLoad"
                fr = New Frm_6HeavyLoad
            Case "SyncCalibration", "MSC"
                fr = New Frm_1MSC
            Case "SyncControl"
                fr = New Frm_2SyncControl
            Case "LoadControl"
                fr = New Frm_3LoadControl
            Case "LoadLevels"
                fr = New Frm_4LoadLevels
            Case "GOV_AVR"
                fr = New Frm_5GOVAVR
            ' Expansion has no page of its own and opens the first DIN16 page, like ExpInput1-8.
            Case "Expansion", "ExpInput1-8"
                fr = New Frm_EXPInput1_8
            Case "ExpInput9-16"
                fr = New Frm_EXPInput9_16
            Case "ExpOutput1-16"
                fr = New Frm_EXPOutput
            Case "AIN8", "AIN8_Basic"
                fr = New Frm_AIN8_Basic
            Case "AIN8_Sensor1"
                ' One Frm_EXPSensor class serves all 28 expansion sensor nodes: eight for AIN8 and
                ' ten for each AIN24 module. Each case sets SensorType, then the number field for
                ' its own module, then the caption suffix, and only then creates the form. The
                ' values are therefore in place before the form is constructed.
                SensorType = _SensorType.EXPAIN8
                ' AIN8 sensors are told apart by FlexSensor8. AIN24 sensors use FlexSensor_Num
                ' instead.
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器1
                ' The parent's text is appended because sibling sensors under both AIN24 modules
                ' have the same text. For example, the caption becomes "Flexible Sensor
                ' 15(Expansion AIN24 1)".
                str = "(" & e.Node.Parent.Text & ")"
                ' e.Node.Parent is never Nothing for these keys, because LoadTree adds every
                ' sensor key under its module node.
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor2"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器2
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor3"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器3
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor4"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器4
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor5"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器5
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor6"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器6
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor7"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器7
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor8"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器8
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            ' AIN24_1 and its Basic child open Frm_AIN24_1_Basic. The two AIN24 modules have
            ' separate basic pages but share Frm_EXPSensor for their sensors.
            Case "AIN24_1", "AIN24_1_Basic"
                fr = New Frm_AIN24_1_Basic
            ' AIN24_1 and AIN24_2 use the same FlexSensor_Num values. SensorType alone tells the
            ' two modules apart.
            Case "AIN24_1_Sensor15"
                ' For AIN24 nodes only FlexSensor_Num is written, and FlexSensor8 keeps whatever
                ' value the last AIN8 selection gave it.
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器15
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor16"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器16
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor17"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器17
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor18"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器18
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor19"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器19
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor20"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器20
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor21"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器21
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor22"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器22
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor23"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器23
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor24"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器24
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            ' The AIN24_2 parent and its Basic child open a basic page of their own, separate from
            ' the one for AIN24_1.
            Case "AIN24_2", "AIN24_2_Basic"
                fr = New Frm_AIN24_2_Basic
            Case "AIN24_2_Sensor15"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器15
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor16"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器16
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor17"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器17
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor18"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器18
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor19"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器19
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor20"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器20
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor21"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器21
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor22"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器22
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor23"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器23
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor24"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器24
                str = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "Control"
                fr = New Frm_Control
            Case "Electricity Display"
                fr = New Frm_Monitor1
            Case "Electricity Display2"
                fr = New Frm_Monitor2
            Case "ExpansionMonitor"
                fr = New Frm_EXPMonitor
            Case "AIN8_Monitor"
                fr = New Frm_AIN8_Monitor
            Case "AIN24_Monitor"
                fr = New Frm_AIN24_Monitor
            Case "EventLog"
                fr = New Frm_Event
            Case "EventAnalysis"
                fr = New Frm_ReadLog
            Case "DataAnalysis"
                fr = New Frm_DataAnalysis
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            ' These pages use the project's default form instance, not a new object.
            Case "PLC"
                ' A default instance is created on first use and again after it has been disposed.
                ' Once the Close at the top has disposed it, the next selection of PLC gets a
                ' fresh Frm_PLC.
                fr = Frm_PLC
            Case "DefineXY"
                fr = Frm_DefXY1
            Case "DefineBus"
                fr = Frm_CustomBus
            Case "ECU"
                fr = Frm_ECUPara
            Case "MutiGenSet"
                fr = Frm_MutiGenSet
            ' Nodes with no page still update the top label below, then return before any window
            ' setup.
            Case Else
                fr = Nothing
        End Select
        ' The label is set before the Nothing check, so it follows every selection.
        NorleNix.Common.TopLable.Text = e.Node.Text & str
        If fr Is Nothing Then Exit Sub
        ' The window caption is the same text as the top label. For Timer it is the node text
        ' alone. For an AIN24 sensor it is the sensor text followed by the module text in
        ' brackets.
        fr.Text = e.Node.Text & str
        ' No AutoSize here: under Mono an AutoSize (GrowAndShrink) maximised MDI child keeps
        ' re-laying itself out and never paints (seen with Frm_AIN8_Monitor), and a maximised page
        ' fills the window anyway.
        fr.AutoScroll = True
        ' The page is made an MDI child before Show, then maximised without a control box, so it
        ' fills the main window.
        fr.MdiParent = NorleNix.Common.Frm_MDI
        ' Without a control box the page has no close, minimise or restore buttons. It is left by
        ' picking another node, which closes it at the top of this method.
        fr.ControlBox = False
        ' WindowState is set before Show, so the page opens already maximised inside the MDI
        ' parent rather than resizing after it appears.
        fr.WindowState = FormWindowState.Maximized
        ' Show does not wait. The method returns while the page stays open and held in fr until
        ' the next selection.
        fr.Show()
    End Sub

    ''' <summary>
    ''' Builds the file in the layout that LoadFile reads back. Info holds the version, the config
    ''' name and the password flag. Config holds twenty BigConfig sections followed by the PLC
    ''' element.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' iDataCount is reused. It counts from 1 for section items and serves as the 0-based For
        ' variable in the PLC loops.
        Dim iDataCount As Integer = 0
        Dim blnSaveSeccessful As Boolean = False
        ' The name must end in ".hgm", compared without case. For example, "a.hgm" has length 5,
        ' and Mid$ from position 2 takes ".hgm". A bare ".hgm" has length 4 and is rejected.
        If Len(FileName) < 5 Then Return blnSaveSeccessful
        ' Mid$ counts from 1, so starting at Len - 3 takes the last four characters. For
        ' "Plant.HGM" that gives ".HGM", which LCase turns into ".hgm", so the name is accepted.
        If LCase(Mid$(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return blnSaveSeccessful
        ' Enabled is toggled with ReadValueFlag False, so the open page's EnabledChanged handlers
        ' run in the save state. fr must refer to a page when this is called.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        Dim mySetting As XmlWriterSettings = New XmlWriterSettings()
        ' Indent only adds whitespace between elements. XmlDocument.Load drops that whitespace by
        ' default, so it does not appear among the ChildNodes that LoadBigConfig and LoadPLCConfig
        ' count by position.
        mySetting.Indent = True
        ' Errors from creating or writing the file are not caught here and reach the caller. False
        ' is returned only for a rejected name.
        Using w As XmlWriter = XmlWriter.Create(FileName, mySetting)
            ' Creating the writer replaces any existing file of that name at once. A write that
            ' fails later leaves a partly written file behind, and the Using block still closes
            ' it.
            w.WriteStartElement("Controller")
            w.WriteStartElement("Info")
            ' LoadFile does not read Version or ConName back. Of the Info values, only
            ' IFWriteContrPassword is used on load.
            w.WriteElementString("Version", System.Windows.Forms.Application.ProductVersion)
            ' The configured name is saved here, not ContrMonitorName, which the constructor
            ' overwrites on every construction.
            w.WriteElementString("ConName", NorleNix.Common.ContrConfigName)
            ' The flag is stored as 1 or 0. LoadFile treats only 1 as True.
            w.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword = True, 1, 0))
            ' This closes Info. Every WriteStartElement needs a matching WriteEndElement. One left
            ' out would nest the following elements inside the wrong parent, and the later closes
            ' would end the wrong elements.
            w.WriteEndElement()
            ' Section order inside Config does not matter to LoadFile, which looks each section up
            ' by its Name. Only the order of items inside a section matters.
            w.WriteStartElement("Config")

            w.WriteStartElement(BigConfig_Mains.Name)
            ' The counter restarts for each section, so every section's items begin at N0001.
            iDataCount = 0
            For Each cfg As Config In BigConfig_Mains.ConfigList
                iDataCount = iDataCount + 1
                ' Items are named N0001, N0002 and so on in ConfigList order. LoadBigConfig reads
                ' them back by position, so the order of ConfigList must not change between save
                ' and load.
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                ' Each value is written as text and read back through Val. A value comes back
                ' unchanged only if Val parses its text to the same number.
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()

            w.WriteStartElement(BigConfig_Timer.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Timer.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()

            w.WriteStartElement(BigConfig_Engine.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Engine.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Gen.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Gen.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Load.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Load.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Switch.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Switch.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Module.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Module.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Start.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Start.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Sensor.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Sensor.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Input.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Input.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Output.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Output.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            ' Content1 to Content3 are found again on load by their Name alone. A section written
            ' under one Name is not found if the object's Name differs when the file is read.
            w.WriteStartElement(BigConfig_Content1.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Content1.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Content2.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Content2.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteStartElement(BigConfig_Content3.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Content3.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement() '((19))
            w.WriteStartElement(BigConfig_Sync.Name)
            iDataCount = 0
            For Each cfg As Config In BigConfig_Sync.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement() '(20)
            w.WriteStartElement(BigConfig_EXPInput.Name) '(87) '扩展模块 DIN16
            iDataCount = 0
            For Each cfg As Config In BigConfig_EXPInput.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement() '(87)
            w.WriteStartElement(BigConfig_EXPOutput.Name) '(88) '扩展模块 DOUT16
            iDataCount = 0
            For Each cfg As Config In BigConfig_EXPOutput.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement() '(88)
            w.WriteStartElement(BigConfig_EXPAIN8.Name) '(89) '扩展模块 AIN8
            iDataCount = 0
            For Each cfg As Config In BigConfig_EXPAIN8.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement() '(89)
            w.WriteStartElement(BigConfig_EXPAIN24_1.Name) '(94) '扩展模块 AIN24 1
            iDataCount = 0
            For Each cfg As Config In BigConfig_EXPAIN24_1.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement() '(94)
            w.WriteStartElement(BigConfig_EXPAIN24_2.Name) '(95) '扩展模块 AIN24 2
            iDataCount = 0
            For Each cfg As Config In BigConfig_EXPAIN24_2.ConfigList
                iDataCount = iDataCount + 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", cfg.IndataValue)
                w.WriteEndElement()
            Next
            w.WriteEndElement() '(95)

            ' The PLC element sits inside Config, after the last section. The closing calls below
            ' close PLC, then Config, then Controller.
            w.WriteStartElement("PLC")
            ' All twenty sections come before PLC in document order. That is why a section named
            ' like a PLC child is the one a first-match lookup finds.
            w.WriteStartElement("Timer")
            ' With an empty array the loop runs from 0 to -1, so it runs no times and writes an
            ' empty Timer element.
            For iDataCount = 0 To PLC_Timer_Data.Length - 1 '在这里保存的为定时器信息
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", PLC_Timer_Data(iDataCount))
                w.WriteEndElement()
            Next
            w.WriteEndElement() '((22))
            w.WriteStartElement("Counter")
            For iDataCount = 0 To PLC_Counter_Data.Length - 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", PLC_Counter_Data(iDataCount))
                w.WriteEndElement()
            Next
            w.WriteEndElement() '((23))
            w.WriteStartElement("Fun")
            For iDataCount = 0 To PLC_Function_Data.Length - 1
                ' Function entries are numbered from N0001, while the other PLC arrays start at
                ' N0000. The loader ignores element names, so only the order of the entries
                ' matters.
                w.WriteStartElement("N" & Format(iDataCount + 1, "0000"))
                w.WriteAttributeString("Value", PLC_Function_Data(iDataCount))
                w.WriteEndElement()
            Next
            w.WriteEndElement() '((24))
            w.WriteStartElement("CycleTimer")
            For iDataCount = 0 To PLC_CycleTimer_Data.Length - 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", PLC_CycleTimer_Data(iDataCount))
                w.WriteEndElement()
            Next
            w.WriteEndElement() '((25))
            w.WriteStartElement("CommRT")
            For iDataCount = 0 To PLC_CommRT_Data.Length - 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", PLC_CommRT_Data(iDataCount))
                w.WriteEndElement()
            Next
            w.WriteEndElement() '((26))
            w.WriteStartElement("CustomDis")
            For iDataCount = 0 To PLC_CustomDis_Data.Length - 1
                w.WriteStartElement("N" & Format(iDataCount, "0000"))
                w.WriteAttributeString("Value", PLC_CustomDis_Data(iDataCount))
                w.WriteEndElement()
            Next
            w.WriteEndElement() '((28))
            ' Amount is the number of 16-byte logic rows written under Data.
            w.WriteStartElement("Amount")
            ' Amount is written even when it is 0, so loading this file always sets PLC_Count from
            ' it.
            w.WriteAttributeString("Value", PLC_Count)
            w.WriteEndElement() '((27))
            ' When PLC_Count is 0 no Data element is written. Loading such a file leaves
            ' PLC_Logic_Data unchanged and sets PLC_Count to 0.
            If PLC_Count > 0 Then
                ' Data is opened only inside the PLC_Count check, so a file with Amount 0 never
                ' carries logic rows.
                w.WriteStartElement("Data")
                Dim buff() As Byte
                If PLC_Count > 0 Then
                    ' LoadPLCConfig rebuilds row i from bytes i * 16 to i * 16 + 15. The flattened
                    ' array written here must keep that row order and 16 bytes per row.
                    buff = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                    ' LoadPLCConfig expects PLC_Count * 16 entries here. With PLC_Count 2 that is
                    ' 32 entries, N0000 to N0031.
                    For iDataCount = 0 To buff.Length - 1 '在这里保存的为触发器信息
                        w.WriteStartElement("N" & Format(iDataCount, "0000"))
                        ' Each byte is written as decimal text from 0 to 255, which the loader
                        ' converts back to a Byte.
                        w.WriteAttributeString("Value", buff(iDataCount))
                        w.WriteEndElement()
                    Next
                End If
                w.WriteEndElement() '((27))
            End If
            w.WriteEndElement() '((22))
            w.WriteEndElement()
            w.WriteEndElement() '((16))
            ' The success flag is set only after every element has been written and flushed.
            w.Flush()
            blnSaveSeccessful = True
        End Using
        ' Leaving the Using block has already disposed the writer and closed the file when this
        ' value is returned.
        Return blnSaveSeccessful
    End Function

    ''' <summary>
    ''' Reads the file into an XmlDocument, then applies the password flag, the twenty sections and
    ''' the PLC data in turn, writing each straight into the live objects. Nothing is rolled back:
    ''' if a step throws, the values applied before it stay, and the method returns False.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim doc As XmlDocument = New XmlDocument()
        Try
            ' With no resolver, external DTDs and entities named in the file are not fetched while
            ' it loads.
            doc.XmlResolver = Nothing
            ' A missing file or malformed XML throws here, before any value has changed, and the
            ' method returns False.
            doc.Load(FileName)
            ' A file without IFWriteContrPassword leaves node as Nothing. The exception is caught
            ' below, and LoadFile returns False before any section is read.
            Dim node As XmlNode = DirectCast(doc.SelectSingleNode("//IFWriteContrPassword"), System.Xml.XmlNode)
            ' Only a value of exactly 1 turns password writing on. A missing or non-numeric value
            ' reads as 0 through Val.
            IFWriteContrPassword = IIf(Val(node.InnerText) = 1, True, False)
            ' A section absent from the file is skipped and keeps its current values. A file with
            ' fewer sections therefore still loads and returns True.
            LoadBigConfig(BigConfig_Mains, doc)
            LoadBigConfig(BigConfig_Timer, doc)
            LoadBigConfig(BigConfig_Engine, doc)
            LoadBigConfig(BigConfig_Gen, doc)
            LoadBigConfig(BigConfig_Load, doc)
            LoadBigConfig(BigConfig_Switch, doc)
            LoadBigConfig(BigConfig_Module, doc)
            LoadBigConfig(BigConfig_Start, doc)
            LoadBigConfig(BigConfig_Sensor, doc)
            LoadBigConfig(BigConfig_Input, doc)
            LoadBigConfig(BigConfig_Output, doc)
            LoadBigConfig(BigConfig_Content1, doc)
            LoadBigConfig(BigConfig_Content2, doc)
            LoadBigConfig(BigConfig_Content3, doc)
            LoadBigConfig(BigConfig_Sync, doc)
            LoadBigConfig(BigConfig_EXPInput, doc) '87 扩展模块 DIN16
            LoadBigConfig(BigConfig_EXPOutput, doc) '88 扩展模块 DOUT16
            LoadBigConfig(BigConfig_EXPAIN8, doc) '89 扩展模块 AIN8
            LoadBigConfig(BigConfig_EXPAIN24_1, doc) '94 扩展模块 AIN24 1
            LoadBigConfig(BigConfig_EXPAIN24_2, doc) '95 扩展模块 AIN24 2
            ' PLC data comes last. An out-of-range Amount throws after all twenty sections have
            ' been applied, so the method returns False with those sections already changed and
            ' without the page refresh below.
            LoadPLCConfig(doc)

            ' The same toggle with ReadValueFlag True lets the open page react to the newly loaded
            ' values.
            ReadValueFlag = True
            ' As in SaveFile, fr must refer to an open page here. If it is Nothing, this line
            ' throws and the Catch returns False, while the loaded values stay in place.
            fr.Enabled = False
            fr.Enabled = True

            Return True
        Catch ex As Exception
            ' The exception is not passed on, so the caller gets the same False for a parse error,
            ' an out-of-range PLC amount or a child without a Value attribute.
            Return False
        Finally
            ' Finally runs after either Return. Clearing doc has no effect on the result.
            doc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads the six fixed-size PLC arrays, then Amount and the flattened logic rows. Array lengths
    ''' never change here; only PLC_Count and array contents do. An element absent from the file
    ''' leaves its array, or the count, as it was.
    ''' </summary>
    Private Sub LoadPLCConfig(ByVal xmlDoc As XmlDocument)
        '加载PLC配置信息
        Dim Node As XmlNode = Nothing
        Dim PLCNode As XmlNode = Nothing
        Dim strValue As String = ""
        Dim index As Integer = 0
        Dim buff() As Byte
        index = 0
        ' The six PLC arrays are found with "//Name", which takes the first element of that name
        ' anywhere in the file. A config section named Timer, Counter, Fun, CycleTimer, CommRT or
        ' CustomDis would be read here in place of the PLC element.
        Node = DirectCast(xmlDoc.SelectSingleNode("//Timer"), System.Xml.XmlNode)
        ' "Is Nothing = False" is the test for a found element. An absent Timer element leaves
        ' PLC_Timer_Data unchanged.
        If Node Is Nothing = False Then
            For Each PLCNode In Node.ChildNodes
                ' The bound check comes before the write. An array of length 0 therefore takes
                ' nothing, and a file with more entries than the array cannot index past its end.
                If index >= PLC_Timer_Data.Length Then Exit For
                ' PLC values are also taken by position. Extra nodes are dropped, and slots with
                ' no node keep their old contents.
                PLC_Timer_Data(index) = Val(PLCNode.Attributes("Value").Value)
                index = index + 1
            Next
        End If

        ' index must be reset before each array. Without the reset, Counter would start filling at
        ' the number of Timer entries just read.
        index = 0
        Node = DirectCast(xmlDoc.SelectSingleNode("//Counter"), System.Xml.XmlNode)
        If Node Is Nothing = False Then
            For Each PLCNode In Node.ChildNodes
                If index >= PLC_Counter_Data.Length Then Exit For
                PLC_Counter_Data(index) = Val(PLCNode.Attributes("Value").Value)
                index = index + 1
            Next
        End If

        index = 0
        Node = DirectCast(xmlDoc.SelectSingleNode("//Fun"), System.Xml.XmlNode)
        If Node Is Nothing = False Then
            For Each PLCNode In Node.ChildNodes
                If index >= PLC_Function_Data.Length Then Exit For
                strValue = PLCNode.Attributes("Value").Value
                PLC_Function_Data(index) = Val(strValue)
                index = index + 1
            Next
        End If

        index = 0
        Node = DirectCast(xmlDoc.SelectSingleNode("//CycleTimer"), System.Xml.XmlNode)
        If Node Is Nothing = False Then
            For Each PLCNode In Node.ChildNodes
                If index >= PLC_CycleTimer_Data.Length Then Exit For
                PLC_CycleTimer_Data(index) = Val(PLCNode.Attributes("Value").Value)
                index = index + 1
            Next
        End If

        index = 0
        Node = DirectCast(xmlDoc.SelectSingleNode("//CommRT"), System.Xml.XmlNode)
        If Node Is Nothing = False Then
            For Each PLCNode In Node.ChildNodes
                If index >= PLC_CommRT_Data.Length Then Exit For
                PLC_CommRT_Data(index) = Val(PLCNode.Attributes("Value").Value)
                index = index + 1
            Next
        End If

        index = 0
        Node = DirectCast(xmlDoc.SelectSingleNode("//CustomDis"), System.Xml.XmlNode)
        If Node Is Nothing = False Then
            For Each PLCNode In Node.ChildNodes
                If index >= PLC_CustomDis_Data.Length Then Exit For
                PLC_CustomDis_Data(index) = Val(PLCNode.Attributes("Value").Value)
                index = index + 1
            Next
        End If

        ' Unlike the six array lookups, this path requires Amount to be a direct child of a PLC
        ' element, so a config section cannot be picked up in its place.
        Node = DirectCast(xmlDoc.SelectSingleNode("//PLC/Amount"), System.Xml.XmlNode)
        If Node Is Nothing = False Then
            ' Val runs twice here: first while the attribute is stored into strValue, then again
            ' in the checks.
            strValue = Val(Node.Attributes("Value").Value)
            ' Amount may equal the first dimension of PLC_Logic_Data but not exceed it, so every
            ' row 0 to PLC_Count - 1 exists. A value outside that range throws, and LoadFile
            ' returns False.
            If Val(strValue) < 0 OrElse Val(strValue) > PLC_Logic_Data.GetLength(0) Then
                Throw New XmlException("PLC amount out of range")
            End If
            ' strValue already holds Val's output, so this is the same number that was
            ' range-checked above.
            PLC_Count = Val(strValue)
        End If

        ' If Amount is absent, PLC_Count keeps the value it had before the load, and that value
        ' sizes the Data read.
        Node = DirectCast(xmlDoc.SelectSingleNode("//PLC/Data"), System.Xml.XmlNode)
        If Node Is Nothing = False Then
            ' With PLC_Count 0, any Data element is ignored and PLC_Logic_Data keeps its old rows.
            If PLC_Count > 0 Then
                Dim row As UShort
                ' Data is sized from PLC_Count, not from the number of Data nodes, at 16 bytes per
                ' logic row. For example, PLC_Count 3 gives 48 bytes, and row 2 takes buff(32) to
                ' buff(47).
                ReDim buff(PLC_Count * 16 - 1)
                ' index restarts at 0 for Data after being used by the six arrays above.
                index = 0
                ' Children are taken in document order, so the k-th Data entry fills buff(k)
                ' whatever its N number is.
                For Each PLCNode In Node.ChildNodes
                    strValue = Val(PLCNode.Attributes("Value").Value)
                    ' Reading stops once buff is full, so extra Data nodes are dropped.
                    If index = buff.Length Or index > buff.Length Then Exit For
                    ' Missing Data nodes leave the rest of buff at zero from ReDim, so those rows
                    ' load as zeros. A value outside 0 to 255 cannot convert to Byte, and the load
                    ' fails.
                    buff(index) = Val(strValue)
                    index = index + 1
                Next
                ' Each logic row takes 16 bytes, columns 0 to 15. PLC_Logic_Data needs at least 16
                ' columns.
                For i As Integer = 0 To PLC_Count - 1
                    ' row is reset for every logic row, and the loop tests at the bottom, so it
                    ' runs sixteen times for columns 0 to 15. For example, i = 2 and row = 5 read
                    ' buff(37).
                    row = 0
                    Do
                        PLC_Logic_Data(i, row) = buff(i * 16 + row)
                        row = row + 1
                    Loop While row <= 15
                Next
            End If
        End If
    End Sub


    ' 加载配置
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)

        ' BigCon is passed ByRef, but only the items in its ConfigList are changed. The reference
        ' itself is never reassigned here.
        Dim iDataCount As Integer = 0
        ' Sections are found by name anywhere in the file, so each BigConfig name must be unique.
        ' It must also differ from Controller, Info, Version, ConName, IFWriteContrPassword,
        ' Config, PLC and the PLC child names.
        Dim Node As XmlNode = DirectCast(xmlDoc.SelectSingleNode("//" & BigCon.Name), System.Xml.XmlNode)
        '获取大项参数子节点
        If Node Is Nothing = True Then Exit Sub
        Dim xmlNodePara As XmlNode = Nothing
        ' For example, with 3 items and 5 children, children 1 to 3 set items 0 to 2 and the
        ' method returns at the fourth. With 5 items and 3 children, items 3 and 4 keep their
        ' values.
        For Each xmlNodePara In Node.ChildNodes
            ' Values are applied by position, not by element name. Extra children are ignored, and
            ' items with no child keep their current value.
            If iDataCount > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' Every child must carry a Value attribute, or the whole load fails. A non-numeric
            ' Value loads as 0.
            BigCon.ConfigList.Item(iDataCount).IndataValue = Val(xmlNodePara.Attributes("Value").Value)
            ' iDataCount is both the position of the current child and the index of the item it
            ' sets, so the two advance together.
            iDataCount = iDataCount + 1
        Next

    End Sub

    ''' <summary>
    ''' The base cycle runs before the model-specific cycle on each call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        ' The model-specific cycle therefore sees whatever the base cycle changed during the same
        ' call.
        MyBase.Main_Cycle()
        WorkMain_9700.Main_BigCycle()
    End Sub


End Class
