' Builds the navigation tree of configuration, monitoring and calibration pages, opens the page
' that matches the selected node, and saves or loads the whole configuration as an XML file. The
' node keys that LoadTree creates are the same strings TreeViewEvents switches on, so the two must
' change together. SaveFile and the three loaders share one XML layout: one element per BigConfig,
' named by its Name and holding ordered Value attributes, then a PLC block of flat arrays and
' 16-byte logic rows, then a hex-encoded 480x272 picture. All state lives in shared members of
' Common, Define_8510 and Mod_PLCReadWrite, which the constructor initialises. Main_Cycle runs the
' base cycle before WorkMain_8510's cycle.
Imports System.Xml
Imports NorleNix
''' <summary>
''' Declares no fields of its own. Every override reads or writes shared members of Common,
''' Define_8510 and Mod_PLCReadWrite, so a second instance works on that same shared data and gets
''' no copy of its own.
''' </summary>
Public Class HGM8510
    Inherits Common

    ''' <summary>
    ''' _Name always becomes the monitor name. It becomes the shared configuration name only when
    ''' ifSetContrName is True, so a caller passing False keeps the earlier Common.ContrConfigName,
    ''' and that earlier value is what SaveFile later writes into Info/ConName.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            Common.ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        ' Runs in a fixed order: default values, then PLC storage, then sensor curve points. The
        ' methods below assume all three have run; SaveFile, for example, walks the PLC arrays by
        ' their Length, so they must exist.
        Initvalue_8510.SetInitvalue()
        Mod_PLCReadWrite.InitPLC()
        Mod_SersorPoint.Initial_CurvePoint()
        ' Starts with no pending controller password and with the write-password flag off.
        ' LoadFile can switch the flag back on from a file's IFWriteContrPassword element.
        Define_8510.TempContrPassword = ""
        Define_8510.IFWriteContrPassword = False
        ' Set once here, before any page is opened from the tree, so every page's command traffic
        ' starts with Unicode reads switched on.
        ComCmd.ReadUnicode = True
        ' The font dictionary is built on a background thread that is started but never joined.
        ' The constructor therefore returns while FontDic.initDic may still be running, and code
        ' that reads the dictionary right after construction can see it only partly built.
        Dim T_FontInit As New Threading.Thread(AddressOf FontDic.initDic)
        T_FontInit.Start()

    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree in the current Common.Language. The first Add argument is the key
    ''' and is the same in every language branch; only the display text differs. TreeViewEvents
    ''' dispatches on these keys, so a new page needs the same key in all three branches plus a
    ''' matching Case there. Keys must be unique among siblings, because nodes are fetched again by
    ''' key, as in TV.Nodes("Config").Nodes("Mains").
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        ' Runs on every rebuild, before any node exists, so the PLC alarm text is ready before a
        ' page can be opened from the new tree.
        PLC_Define.InitPLCAlarmStr()
        ' Clearing first means a repeated call does not leave the old nodes beside the new ones,
        ' which would give duplicate root keys and make TV.Nodes("Config") return the old node.
        TV.Nodes().Clear()
        ' Suppresses redrawing until EndUpdate at the end of the method, so the long run of Add
        ' calls paints the control once instead of once per node.
        TV.BeginUpdate()
        ' Simplified and traditional Chinese each get their own branch. Every other language value
        ' falls to Case Else and gets English labels.
        Select Case Common.Language
            Case Common._Language.简体中文
                ' config
                TV.Nodes.Add("Config", "模块配置")
                ' Each nested With fetches its parent again by key straight after adding it, so a
                ' parent's Add must come before the With block that fills it.
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Mains", "市电设置")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市电选项")
                        .Add("MainsVoltage", "市电电压")
                        .Add("MainsFrequency", "市电频率")
                        ' The key stays MainsCurrent even though the label speaks of power;
                        ' TreeViewEvents matches the key, not the text.
                        .Add("MainsCurrent", "市电功率")
                        .Add("MainsDecoupling", "市电解列")
                    End With
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("EngineBatteryVoltage", "发动机电池")
                        .Add("EngineRevolvingSpeed", "发动机转速")
                        .Add("ECU", "ECU参数显示设置")
                    End With
                    .Add("Gens", "发电机设置")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "发电机选项")
                        .Add("GensVoltage", "发电机电压")
                        .Add("GensFrequency", "发电机频率")
                        .Add("GensCurrent", "发电机电流")
                        .Add("GensPower", "发电机功率")
                    End With
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("SensorOption", "选项")
                        .Add("Sensor1", "可编程传感器1")
                        .Add("Sensor2", "可编程传感器2")
                        .Add("Sensor3", "可编程传感器3")
                        .Add("Sensor4", "可编程传感器4")
                        .Add("Sensor5", "可编程传感器5")
                        .Add("Sensor6", "可编程传感器6")
                        ' Sensor7 and Sensor8 carry on the Sensor numbering but are ECU sensors.
                        ' TreeViewEvents sends them to their own ECU pages rather than to the
                        ' flexible-sensor page used for 1-6.
                        .Add("Sensor7", "ECU水温传感器")
                        .Add("Sensor8", "ECU油压传感器")
                    End With
                    .Add("Input", "开关量输入口设置")
                    With TV.Nodes("Config").Nodes("Input").Nodes
                        ' Digital inputs are split over three pages: 1-10, 11-20 and 21-26.
                        .Add("Input_1_10", "开关量输入口设置1-10")
                        .Add("Input_11_20", "开关量输入口设置11-20")
                        .Add("Input_21_26", "开关量输入口设置21-26")
                    End With
                    .Add("Output", "开关量输出口设置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "开关量输出口设置")
                        .Add("Output1", "自定义时间段输出1")
                        .Add("Output2", "自定义时间段输出2")
                        .Add("Output3", "自定义时间段输出3")
                        .Add("Output4", "自定义时间段输出4")
                        .Add("Output5", "自定义时间段输出5")
                        .Add("Output6", "自定义时间段输出6")
                        ' Combined outputs come in pairs. TreeViewEvents maps the pairs 1-2, 3-4
                        ' and 5-6 to baseIndex 1, 2 and 3.
                        .Add("Output1_2", "自定义组合输出1-2")
                        .Add("Output3_4", "自定义组合输出3-4")
                        .Add("Output5_6", "自定义组合输出5-6")
                    End With
                    .Add("AnalogOutput", "模拟量输出口设置")
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                    .Add("Optional", "选择性配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    .Add("Sync", "同步设置")
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "自动同步")
                        .Add("SyncCheck", "同步检测")
                        .Add("MultiSet", "多机同步")
                        .Add("LoadSheddingControl", "非重要负载设置")
                        .Add("DummyLoad", "虚假负载")
                        .Add("HeavyLoad", "重载设置")
                    End With
                    .Add("SyncCalibration", "同步校准")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "多机通讯")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "负载控制")
                        .Add("LoadLevels", "负载大小")
                        .Add("GOV_AVR", "GOV/AVR")

                    End With
                    .Add("Expansion", "扩展模块")
                    ' This With holds the Expansion node itself, not its Nodes collection.
                    ' Children are therefore added through .Nodes, and the inner With blocks fetch
                    ' .Nodes("AIN8") and so on from that node.
                    With TV.Nodes("Config").Nodes("Expansion")
                        .Nodes.Add("ExpInput1-8", "扩展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "扩展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "扩展DOUT16(1-16)")
                        .Nodes.Add("AIN8", "扩展AIN8")
                        With .Nodes("AIN8").Nodes
                            .Add("AIN8_Basic", "基本设置")
                            .Add("AIN8_Sensor1", "可编程传感器1")
                            .Add("AIN8_Sensor2", "可编程传感器2")
                            .Add("AIN8_Sensor3", "可编程传感器3")
                            .Add("AIN8_Sensor4", "可编程传感器4")
                            .Add("AIN8_Sensor5", "可编程传感器5")
                            .Add("AIN8_Sensor6", "可编程传感器6")
                            .Add("AIN8_Sensor7", "可编程传感器7")
                            .Add("AIN8_Sensor8", "可编程传感器8")
                        End With
                        .Nodes.Add("AIN24_1", "扩展AIN24 1")
                        With .Nodes("AIN24_1").Nodes
                            .Add("AIN24_1_Basic", "基本设置")
                            ' Both AIN24 modules number their sensors 15 to 24. The AIN24_1_ and
                            ' AIN24_2_ prefixes keep the keys distinct, and TreeViewEvents uses
                            ' the prefix to choose the module and the number to choose the sensor.
                            .Add("AIN24_1_Sensor15", "可编程传感器15")
                            .Add("AIN24_1_Sensor16", "可编程传感器16")
                            .Add("AIN24_1_Sensor17", "可编程传感器17")
                            .Add("AIN24_1_Sensor18", "可编程传感器18")
                            .Add("AIN24_1_Sensor19", "可编程传感器19")
                            .Add("AIN24_1_Sensor20", "可编程传感器20")
                            .Add("AIN24_1_Sensor21", "可编程传感器21")
                            .Add("AIN24_1_Sensor22", "可编程传感器22")
                            .Add("AIN24_1_Sensor23", "可编程传感器23")
                            .Add("AIN24_1_Sensor24", "可编程传感器24")
                        End With
                        .Nodes.Add("AIN24_2", "扩展AIN24 2")
                        With .Nodes("AIN24_2").Nodes
                            .Add("AIN24_2_Basic", "基本设置")
                            .Add("AIN24_2_Sensor15", "可编程传感器15")
                            .Add("AIN24_2_Sensor16", "可编程传感器16")
                            .Add("AIN24_2_Sensor17", "可编程传感器17")
                            .Add("AIN24_2_Sensor18", "可编程传感器18")
                            .Add("AIN24_2_Sensor19", "可编程传感器19")
                            .Add("AIN24_2_Sensor20", "可编程传感器20")
                            .Add("AIN24_2_Sensor21", "可编程传感器21")
                            .Add("AIN24_2_Sensor22", "可编程传感器22")
                            .Add("AIN24_2_Sensor23", "可编程传感器23")
                            .Add("AIN24_2_Sensor24", "可编程传感器24")
                        End With
                    End With

                    ' These four pages, like AnalogOutput, are opened from the default form
                    ' instance rather than a new one; see TreeViewEvents.
                    .Add("PLC", "PLC")
                    .Add("DefineXY", "自定义协议")
                    .Add("DefineBus", "自定义总线")
                    .Add("DisplaySet", "显示设置")

                End With
                ' Monitor
                TV.Nodes.Add("Monitor", "模块监控")
                ' Monitoring pages. Like all parents, the Monitor root shares its dispatch case
                ' with its first child, GenStatus.
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Control", "远程控制")
                    .Add("Electricity Display", "数据显示1")
                    .Add("Electricity Display2", "数据显示2")
                    .Add("ECU Monitor", "ECU")
                    .Add("XBMonitor", "谐波")
                    .Add("MutiGenSet", "多机组数据")
                    .Add("ExpansionMonitor", "扩展DIN16/DOUT16")
                    .Add("AIN8_Monitor", "扩展AIN8模块")
                    .Add("AIN24_Monitor", "扩展AIN24模块")
                    .Add("EventLog", "历史记录")
                    .Add("EventAnalysis", "历史数据分析")
                    .Add("DataAnalysis", "报警数据分析")

                End With
                ' Data and Adjust
                TV.Nodes.Add("Adjust", "数据校准")
                ' The calibration root has a single child, and both open the same page.
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            ' Follows the simplified branch node for node with identical keys; only the display
            ' text changes.
            Case Common._Language.繁體中文
                ' config
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Mains", "市電設置")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市電選項")
                        .Add("MainsVoltage", "市電電壓")
                        .Add("MainsFrequency", "市電頻率")
                        .Add("MainsCurrent", "市電功率")
                        .Add("MainsDecoupling", "市電解列")
                    End With
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("EngineBatteryVoltage", "發動機電池")
                        .Add("EngineRevolvingSpeed", "發動機轉速")
                        .Add("ECU", "ECU參數顯示設置")
                    End With
                    .Add("Gens", "發電機設置")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "發電機選項")
                        .Add("GensVoltage", "發電機電壓")
                        .Add("GensFrequency", "發電機頻率")
                        .Add("GensCurrent", "發電機電流")
                        .Add("GensPower", "發電機功率")
                    End With
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("SensorOption", "選項")
                        .Add("Sensor1", "可編程傳感器1")
                        .Add("Sensor2", "可編程傳感器2")
                        .Add("Sensor3", "可編程傳感器3")
                        .Add("Sensor4", "可編程傳感器4")
                        .Add("Sensor5", "可編程傳感器5")
                        .Add("Sensor6", "可編程傳感器6")
                        .Add("Sensor7", "ECU水溫傳感器")
                        .Add("Sensor8", "ECU油壓傳感器")
                    End With
                    .Add("Input", "開關量輸入口設置")
                    With TV.Nodes("Config").Nodes("Input").Nodes
                        .Add("Input_1_10", "開關量輸入口設置1-10")
                        .Add("Input_11_20", "開關量輸入口設置11-20")
                        .Add("Input_21_26", "開關量輸入口設置21-26")
                    End With
                    .Add("Output", "開關量輸出口設置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "開關量輸出口設置")
                        .Add("Output1", "自定義時間段輸出1")
                        .Add("Output2", "自定義時間段輸出2")
                        .Add("Output3", "自定義時間段輸出3")
                        .Add("Output4", "自定義時間段輸出4")
                        .Add("Output5", "自定義時間段輸出5")
                        .Add("Output6", "自定義時間段輸出6")
                        .Add("Output1_2", "自定義組合輸出1-2")
                        .Add("Output3_4", "自定義組合輸出3-4")
                        .Add("Output5_6", "自定義組合輸出5-6")

                    End With
                    .Add("AnalogOutput", "模擬量輸出口設置")
                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Maintenance", "維護設置")
                    .Add("Optional", "選擇性配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    .Add("Sync", "同步設置")
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "自動同步")
                        .Add("SyncCheck", "同步檢測")
                        .Add("MultiSet", "多機同步")
                        .Add("LoadSheddingControl", "非重要負載設置")
                        .Add("DummyLoad", "虛假負載")
                        .Add("HeavyLoad", "重載設置")
                    End With
                    .Add("SyncCalibration", "同步校準")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "多機通訊")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "負載控制")
                        .Add("LoadLevels", "負載大小")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    .Add("Expansion", "擴展模塊")
                    With TV.Nodes("Config").Nodes("Expansion")
                        .Nodes.Add("ExpInput1-8", "擴展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "擴展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "擴展DOUT16(1-16)")
                        .Nodes.Add("AIN8", "擴展AIN8")
                        With .Nodes("AIN8").Nodes
                            .Add("AIN8_Basic", "基本設置")
                            .Add("AIN8_Sensor1", "可編程傳感器1")
                            .Add("AIN8_Sensor2", "可編程傳感器2")
                            .Add("AIN8_Sensor3", "可編程傳感器3")
                            .Add("AIN8_Sensor4", "可編程傳感器4")
                            .Add("AIN8_Sensor5", "可編程傳感器5")
                            .Add("AIN8_Sensor6", "可編程傳感器6")
                            .Add("AIN8_Sensor7", "可編程傳感器7")
                            .Add("AIN8_Sensor8", "可編程傳感器8")
                        End With
                        .Nodes.Add("AIN24_1", "擴展AIN24 1")
                        With .Nodes("AIN24_1").Nodes
                            .Add("AIN24_1_Basic", "基本設置")
                            .Add("AIN24_1_Sensor15", "可編程傳感器15")
                            .Add("AIN24_1_Sensor16", "可編程傳感器16")
                            .Add("AIN24_1_Sensor17", "可編程傳感器17")
                            .Add("AIN24_1_Sensor18", "可編程傳感器18")
                            .Add("AIN24_1_Sensor19", "可編程傳感器19")
                            .Add("AIN24_1_Sensor20", "可編程傳感器20")
                            .Add("AIN24_1_Sensor21", "可編程傳感器21")
                            .Add("AIN24_1_Sensor22", "可編程傳感器22")
                            .Add("AIN24_1_Sensor23", "可編程傳感器23")
                            .Add("AIN24_1_Sensor24", "可編程傳感器24")
                        End With
                        .Nodes.Add("AIN24_2", "擴展AIN24 2")
                        With .Nodes("AIN24_2").Nodes
                            .Add("AIN24_2_Basic", "基本設置")
                            .Add("AIN24_2_Sensor15", "可編程傳感器15")
                            .Add("AIN24_2_Sensor16", "可編程傳感器16")
                            .Add("AIN24_2_Sensor17", "可編程傳感器17")
                            .Add("AIN24_2_Sensor18", "可編程傳感器18")
                            .Add("AIN24_2_Sensor19", "可編程傳感器19")
                            .Add("AIN24_2_Sensor20", "可編程傳感器20")
                            .Add("AIN24_2_Sensor21", "可編程傳感器21")
                            .Add("AIN24_2_Sensor22", "可編程傳感器22")
                            .Add("AIN24_2_Sensor23", "可編程傳感器23")
                            .Add("AIN24_2_Sensor24", "可編程傳感器24")
                        End With
                    End With

                    .Add("PLC", "PLC")
                    .Add("DefineXY", "自定義協議")
                    .Add("DefineBus", "自定義總綫")
                    .Add("DisplaySet", "顯示設置")

                End With
                ' Monitor
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Control", "遠程控制")
                    .Add("Electricity Display", "數據顯示1")
                    .Add("Electricity Display2", "數據顯示2")
                    .Add("ECU Monitor", "ECU")
                    .Add("XBMonitor", "諧波")
                    .Add("MutiGenSet", "多機組數據")
                    .Add("ExpansionMonitor", "擴展DIN16/DOUT16")
                    .Add("AIN8_Monitor", "擴展AIN8模塊")
                    .Add("AIN24_Monitor", "擴展AIN24模塊")
                    .Add("EventLog", "歷史記錄")
                    .Add("EventAnalysis", "歷史數據分析")
                    .Add("DataAnalysis", "報警數據分析")
                End With
                ' Data and Adjust
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
            ' English labels for every language other than the two Chinese ones. The keys are the
            ' same as in the branches above.
            Case Else
                ' config
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Mains", "Mains")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "Mains Options")
                        .Add("MainsVoltage", "Mains Voltage")
                        .Add("MainsFrequency", "Mains Frequency")
                        .Add("MainsCurrent", "Mains Power")
                        .Add("MainsDecoupling", "Mains Decoupling")
                    End With
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("EngineBatteryVoltage", "Battery Voltage")
                        .Add("EngineRevolvingSpeed", "Speed Setting")
                        .Add("ECU", "ECU Parameter Display")
                    End With
                    .Add("Gens", "Generator")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "Gen Options")
                        .Add("GensVoltage", "Gen Voltage")
                        .Add("GensFrequency", "Gen Frequency")
                        .Add("GensCurrent", "Gens Current")
                        .Add("GensPower", "Gens Power")
                    End With
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("SensorOption", "Options")
                        .Add("Sensor1", "Flexible Sensor 1")
                        .Add("Sensor2", "Flexible Sensor 2")
                        .Add("Sensor3", "Flexible Sensor 3")
                        .Add("Sensor4", "Flexible Sensor 4")
                        .Add("Sensor5", "Flexible Sensor 5")
                        .Add("Sensor6", "Flexible Sensor 6")
                        .Add("Sensor7", "ECU Temperature Sensor")
                        .Add("Sensor8", "ECU Oil Pressure Sensor")
                    End With
                    .Add("Input", "Digital Input")
                    With TV.Nodes("Config").Nodes("Input").Nodes
                        .Add("Input_1_10", "Digital Input 1-10")
                        .Add("Input_11_20", "Digital Input 11-20")
                        .Add("Input_21_26", "Digital Input 21-26")
                    End With
                    .Add("Output", "Digital Output")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "Relay Outputs")
                        .Add("Output1", "Custom Period 1")
                        .Add("Output2", "Custom Period 2")
                        .Add("Output3", "Custom Period 3")
                        .Add("Output4", "Custom Period 4")
                        .Add("Output5", "Custom Period 5")
                        .Add("Output6", "Custom Period 6")
                        .Add("Output1_2", "Custom Combined 1-2")
                        .Add("Output3_4", "Custom Combined 3-4")
                        .Add("Output5_6", "Custom Combined 5-6")
                    End With
                    .Add("AnalogOutput", "Analog Output")
                    .Add("Scheduled Run", "Scheduled Run")
                    .Add("Scheduled Not Run", "Scheduled Not Run")
                    .Add("Maintenance", "Maintenance")
                    .Add("Optional", "Alternative Config")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "Alternative Configeration 1")
                        .Add("Optional2", "Alternative Configeration 2")
                        .Add("Optional3", "Alternative Configeration 3")
                    End With
                    .Add("Sync", "Sync")
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "Auto Sync")
                        .Add("SyncCheck", "Check Sync")
                        .Add("MultiSet", "Multi Sync")
                        .Add("LoadSheddingControl", "Load Shedding Control")
                        .Add("DummyLoad", "Dummy Load")
                        .Add("HeavyLoad", "Heavy Load")
                    End With
                    .Add("SyncCalibration", "Sync Calibration")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "MSC")
                        .Add("SyncControl", "Sync Control")
                        .Add("LoadControl", "Load Control")
                        .Add("LoadLevels", "Load Levels")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    .Add("Expansion", "Expansion")
                    With TV.Nodes("Config").Nodes("Expansion")
                        .Nodes.Add("ExpInput1-8", "Expansion DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "Expansion DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "Expansion DOUT16(1-16)")
                        .Nodes.Add("AIN8", "Expansion AIN8")
                        With .Nodes("AIN8").Nodes
                            .Add("AIN8_Basic", "Basic Settings")
                            .Add("AIN8_Sensor1", "Flexible Sensor 1")
                            .Add("AIN8_Sensor2", "Flexible Sensor 2")
                            .Add("AIN8_Sensor3", "Flexible Sensor 3")
                            .Add("AIN8_Sensor4", "Flexible Sensor 4")
                            .Add("AIN8_Sensor5", "Flexible Sensor 5")
                            .Add("AIN8_Sensor6", "Flexible Sensor 6")
                            .Add("AIN8_Sensor7", "Flexible Sensor 7")
                            .Add("AIN8_Sensor8", "Flexible Sensor 8")
                        End With
                        .Nodes.Add("AIN24_1", "Expansion AIN24 1")
                        With .Nodes("AIN24_1").Nodes
                            .Add("AIN24_1_Basic", "Basic Settings")
                            .Add("AIN24_1_Sensor15", "Flexible Sensor 15")
                            .Add("AIN24_1_Sensor16", "Flexible Sensor 16")
                            .Add("AIN24_1_Sensor17", "Flexible Sensor 17")
                            .Add("AIN24_1_Sensor18", "Flexible Sensor 18")
                            .Add("AIN24_1_Sensor19", "Flexible Sensor 19")
                            .Add("AIN24_1_Sensor20", "Flexible Sensor 20")
                            .Add("AIN24_1_Sensor21", "Flexible Sensor 21")
                            .Add("AIN24_1_Sensor22", "Flexible Sensor 22")
                            .Add("AIN24_1_Sensor23", "Flexible Sensor 23")
                            .Add("AIN24_1_Sensor24", "Flexible Sensor 24")
                        End With
                        .Nodes.Add("AIN24_2", "Expansion AIN24 2")
                        With .Nodes("AIN24_2").Nodes
                            .Add("AIN24_2_Basic", "Basic Settings")
                            .Add("AIN24_2_Sensor15", "Flexible Sensor 15")
                            .Add("AIN24_2_Sensor16", "Flexible Sensor 16")
                            .Add("AIN24_2_Sensor17", "Flexible Sensor 17")
                            .Add("AIN24_2_Sensor18", "Flexible Sensor 18")
                            .Add("AIN24_2_Sensor19", "Flexible Sensor 19")
                            .Add("AIN24_2_Sensor20", "Flexible Sensor 20")
                            .Add("AIN24_2_Sensor21", "Flexible Sensor 21")
                            .Add("AIN24_2_Sensor22", "Flexible Sensor 22")
                            .Add("AIN24_2_Sensor23", "Flexible Sensor 23")
                            .Add("AIN24_2_Sensor24", "Flexible Sensor 24")
                        End With
                    End With

                    .Add("PLC", "PLC")
                    .Add("DefineXY", "Custom Protocol")
                    .Add("DefineBus", "Custom Bus")
                    .Add("DisplaySet", "Display")


                End With
                ' Monitor
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Data Display 1")
                    .Add("Electricity Display2", "Data Display 2")
                    .Add("ECU Monitor", "ECU")
                    .Add("XBMonitor", "THD")
                    .Add("MutiGenSet", "Multi Genset")
                    .Add("ExpansionMonitor", "Expansion DIN16/DOUT16")
                    .Add("AIN8_Monitor", "Expansion AIN8")
                    .Add("AIN24_Monitor", "Expansion AIN24")
                    .Add("EventLog", "Event Log")
                    .Add("EventAnalysis", "Event Log Data Analysis")
                    .Add("DataAnalysis", "Alarm Data Analysis")
                End With
                ' Data and Adjust
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select

        ' Ends the update started above, so the finished tree is painted once.
        TV.EndUpdate()
        ' Every branch creates exactly three root nodes (Config, Monitor, Adjust), so indices 0-2
        ' are always valid here. Adding or removing a root means changing these three lines.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' Setting SelectedNode raises the TreeView's selection events, so a handler attached to
        ' them can open the Config page at once. Config shares its case with Module in
        ' TreeViewEvents.
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    ''' <summary>
    ''' Maps the selected node's key to a page form held in the shared Common.fr, then shows that
    ''' page maximised inside the MDI window. Only one page is open at a time, because the previous
    ''' page is closed first. A parent key shares its Case with its first child, so selecting a
    ''' group opens its first page. A key with no Case leaves no page and only updates the top
    ''' caption.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' The old page closes before the Select below rewrites the shared sensor and selection
        ' values, so any closing logic it has still sees the values it was opened with.
        If Common.fr IsNot Nothing Then
            Common.fr.Close()
        End If
        ' ExpInfo stays empty except on expansion-module sensor pages, where it adds the parent
        ' module's text to the caption.
        Dim ExpInfo As String = ""
        ' Typed locals let a case set page-specific members, such as baseIndex, indexInt or a
        ' label, before the form is stored in Common.fr as a plain form.
        Dim fr2 As Frm_Out_Relay_Com
        Dim fr3 As Frm_Config
        Dim fr5 As Frm_Out_Delay_User
        Select Case e.Node.Name
            Case "Config", "Module"
                Common.fr = New Frm_Module
            Case "Mains", "MainsOptions"
                Common.fr = New Frm_Mains
            Case "MainsVoltage"
                Common.fr = New Frm_Mains_V
            Case "MainsFrequency"
                Common.fr = New Frm_Mains_F
            Case "MainsCurrent"
                Common.fr = New Frm_Mains_Current
            Case "MainsDecoupling"
                Common.fr = New Frm_MainsSync
            Case "Timer"
                Common.fr = New Frm_Timer
            Case "Engine", "EngineOptions"
                Common.fr = New Frm_Engine
            Case "EngineBatteryVoltage"
                Common.fr = New Frm_Engine_Volt
            Case "EngineRevolvingSpeed"
                Common.fr = New Frm_Engine_Speed
            Case "ECU"
                ' ECU, PLC, DefineXY, DefineBus, DisplaySet, AnalogOutput, MutiGenSet and
                ' XBMonitor use the Visual Basic default form instance instead of New, so each of
                ' these pages is one object shared by the whole program. When Close disposes a
                ' default instance, the next access creates a fresh one.
                Common.fr = Frm_ECUPara
            Case "Gens", "GensOptions"
                Common.fr = New Frm_Gens
            Case "GensVoltage"
                Common.fr = New Frm_Gens_V
            Case "GensFrequency"
                Common.fr = New Frm_Gens_F
            Case "GensCurrent"
                Common.fr = New Frm_Loads_A
            Case "GensPower"
                Common.fr = New Frm_Loads_kW
            Case "Switch"
                Common.fr = New Frm_Switch
            Case "Sensor", "SensorOption"
                Common.fr = New Frm_SensorOption

            ' The six flexible sensors share one page type. SelectSensorID (1-6) and SensorType
            ' are written to shared Define_8510 state before New, so the page can tell which
            ' sensor it edits from the moment it is created.
            Case "Sensor1"
                Define_8510.SelectSensorID = 1
                Define_8510.SensorType = Define_8510._SensorType.NormalSensor
                Common.fr = New Frm_FlexSensor
            Case "Sensor2"
                Define_8510.SelectSensorID = 2
                Define_8510.SensorType = Define_8510._SensorType.NormalSensor
                Common.fr = New Frm_FlexSensor
            Case "Sensor3"
                Define_8510.SelectSensorID = 3
                Define_8510.SensorType = Define_8510._SensorType.NormalSensor
                Common.fr = New Frm_FlexSensor
            Case "Sensor4"
                Define_8510.SelectSensorID = 4
                Define_8510.SensorType = Define_8510._SensorType.NormalSensor
                Common.fr = New Frm_FlexSensor
            Case "Sensor5"
                Define_8510.SelectSensorID = 5
                Define_8510.SensorType = Define_8510._SensorType.NormalSensor
                Common.fr = New Frm_FlexSensor
            Case "Sensor6"
                Define_8510.SelectSensorID = 6
                Define_8510.SensorType = Define_8510._SensorType.NormalSensor
                Common.fr = New Frm_FlexSensor

            ' The ECU temperature and oil-pressure entries each have a dedicated page and do not
            ' touch SelectSensorID or SensorType.
            Case "Sensor7"
                Common.fr = New Frm_ECUWaterTemp
            Case "Sensor8"
                Common.fr = New Frm_ECUOilPress
            ' The input group opens its first page, inputs 1-10.
            Case "Input", "Input_1_10"
                Common.fr = New Frm_Input_1_10
            Case "Input_11_20"
                Common.fr = New Frm_Input_11_20
            Case "Input_21_26"
                Common.fr = New Frm_Input_21_26
            Case "Output", "OutputOptions"
                Common.fr = New Frm_Output
            ' The six custom-period outputs share Frm_Out_Delay_User. The output number reaches
            ' the page only through Label16's text, set after construction and before Show;
            ' Output4, for example, gives "4".
            Case "Output1"
                fr5 = New Frm_Out_Delay_User
                fr5.Label16.Text = "1"
                Common.fr = fr5
            Case "Output2"
                fr5 = New Frm_Out_Delay_User
                fr5.Label16.Text = "2"
                Common.fr = fr5
            Case "Output3"
                fr5 = New Frm_Out_Delay_User
                fr5.Label16.Text = "3"
                Common.fr = fr5
            Case "Output4"
                fr5 = New Frm_Out_Delay_User
                fr5.Label16.Text = "4"
                Common.fr = fr5
            Case "Output5"
                fr5 = New Frm_Out_Delay_User
                fr5.Label16.Text = "5"
                Common.fr = fr5
            Case "Output6"
                fr5 = New Frm_Out_Delay_User
                fr5.Label16.Text = "6"
                Common.fr = fr5
            ' baseIndex counts pairs, not outputs, so Output3_4 gives 2 and Output5_6 gives 3.
            Case "Output1_2"
                fr2 = New Frm_Out_Relay_Com
                fr2.baseIndex = 1
                Common.fr = fr2

            Case "Output3_4"
                fr2 = New Frm_Out_Relay_Com
                fr2.baseIndex = 2
                Common.fr = fr2

            Case "Output5_6"
                fr2 = New Frm_Out_Relay_Com
                fr2.baseIndex = 3
                Common.fr = fr2

            Case "Scheduled Run"
                Common.fr = New Frm_Start
            Case "Scheduled Not Run"
                Common.fr = New Frm_Stop
            Case "Maintenance"
                Common.fr = New Frm_Maintenance
            ' The monitor root and GenStatus open the same status page.
            Case "Monitor", "GenStatus"
                Common.fr = New Frm_GenStatus
            ' indexInt is zero-based while the node keys count from 1: Optional1 and the Optional
            ' group give 0, and Optional3 gives 2.
            Case "Optional", "Optional1"
                fr3 = New Frm_Config
                fr3.indexInt = 0
                Common.fr = fr3
            Case "Optional2"
                fr3 = New Frm_Config
                fr3.indexInt = 1
                Common.fr = fr3
            Case "Optional3"
                fr3 = New Frm_Config
                fr3.indexInt = 2
                Common.fr = fr3
            ' The sync group opens Auto Sync, its first child.
            Case "Sync", "AutoSync"
                Common.fr = New Frm_1AutoSync
            Case "SyncCheck"
                Common.fr = New Frm_2SyncCheck
            Case "MultiSet"
                Common.fr = New Frm_3MultiSet
            Case "LoadSheddingControl"
                Common.fr = New Frm_4LoadShedding
            Case "DummyLoad"
                Common.fr = New Frm_5DummyLoad
            Case "HeavyLoad"
                Common.fr = New Frm_6HeavyLoad

            ' The sync calibration group opens MSC, its first child.
            Case "SyncCalibration", "MSC"
                Common.fr = New Frm_1MSC
            Case "SyncControl"
                Common.fr = New Frm_2SyncControl
            Case "LoadControl"
                Common.fr = New Frm_3LoadControl
            Case "LoadLevels"
                Common.fr = New Frm_4LoadLevels
            Case "GOV_AVR"
                Common.fr = New Frm_5GOVAVR
            ' The expansion group opens the DIN16 inputs 1-8 page, its first child.
            Case "Expansion", "ExpInput1-8"
                Common.fr = New Frm_EXPInput1_8
            Case "ExpInput9-16"
                Common.fr = New Frm_EXPInput9_16
            Case "ExpOutput1-16"
                Common.fr = New Frm_EXPOutput
            Case "AIN8", "AIN8_Basic"
                Common.fr = New Frm_AIN8_Basic
            ' AIN8 sensor pages set SensorType to EXPAIN8 and pick the sensor through FlexSensor8,
            ' an enum separate from the one the AIN24 pages use. ExpInfo wraps the parent's text,
            ' so in English AIN8_Sensor1 is captioned "Flexible Sensor 1(Expansion AIN8)".
            Case "AIN8_Sensor1"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器1
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN8_Sensor2"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器2
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN8_Sensor3"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器3
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN8_Sensor4"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器4
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN8_Sensor5"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器5
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN8_Sensor6"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器6
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN8_Sensor7"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器7
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN8_Sensor8"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN8
                Define_8510.FlexSensor8 = Define_8510._FlexibleSensor_Num8.扩展AIN8可编程传感器8
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor


            ' The first AIN24 module and its Basic child share the basic-settings page.
            Case "AIN24_1", "AIN24_1_Basic"
                Common.fr = New Frm_AIN24_1_Basic
            ' For AIN24 modules, SensorType gives the module (EXPAIN24_1 here, EXPAIN24_2 below)
            ' and FlexSensor_Num gives the sensor. Both modules reuse the same FlexSensor_Num
            ' values 15-24, so only SensorType tells them apart.
            Case "AIN24_1_Sensor15"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器15
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor16"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器16
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor17"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器17
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor18"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器18
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor19"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器19
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor20"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器20
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor21"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器21
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor22"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器22
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor23"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器23
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor24"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_1
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器24
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor


            ' The second AIN24 module has its own basic-settings form type, separate from the
            ' first module's.
            Case "AIN24_2", "AIN24_2_Basic"
                Common.fr = New Frm_AIN24_2_Basic
            ' Example: in English, AIN24_2_Sensor17 leaves SensorType at EXPAIN24_2 and
            ' FlexSensor_Num at sensor 17, with the caption "Flexible Sensor 17(Expansion AIN24
            ' 2)".
            Case "AIN24_2_Sensor15"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器15
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor16"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器16
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor17"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器17
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor18"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器18
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor19"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器19
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor20"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器20
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor21"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器21
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor22"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器22
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor23"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器23
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor24"
                Define_8510.SensorType = Define_8510._SensorType.EXPAIN24_2
                Define_8510.FlexSensor_Num = Define_8510._FlexibleSensor_Num.扩展AIN24可编程传感器24
                ExpInfo = "(" + e.Node.Parent.Text + ")"
                Common.fr = New Frm_EXPSensor

            ' Monitor pages below are built with New, except MutiGenSet and XBMonitor further
            ' down.
            Case "Control"
                Common.fr = New Frm_Control
            Case "Electricity Display"
                Common.fr = New Frm_Monitor1
            Case "Electricity Display2"
                Common.fr = New Frm_Monitor2
            Case "ECU Monitor"
                Common.fr = New Frm_Monitor_ECU
            Case "ExpansionMonitor"
                Common.fr = New Frm_EXPMonitor
            Case "AIN8_Monitor"
                Common.fr = New Frm_AIN8_Monitor
            Case "AIN24_Monitor"
                Common.fr = New Frm_AIN24_Monitor
            Case "EventLog"
                Common.fr = New Frm_Event
            Case "EventAnalysis"
                Common.fr = New Frm_ReadLog
            Case "DataAnalysis"
                Common.fr = New Frm_DataAnalysis
            ' The Adjust root and TimeAdjust share the date/time page.
            Case "TimeAdjust", "Adjust"
                Common.fr = New Frm_TimeAdjust
            Case "DataAdjust"
                Common.fr = New Frm_Calibrate_VoltCurrent
            Case "PLC"
                Common.fr = Frm_PLC
            Case "DefineXY"
                Common.fr = Frm_DefXY1
            Case "DefineBus"
                Common.fr = Frm_CustomBus
            Case "DisplaySet"
                Common.fr = Frm_DisplaySet
            Case "AnalogOutput"
                Common.fr = Frm_AnalogOut
            Case "MutiGenSet"
                Common.fr = Frm_MutiGenSet
            Case "XBMonitor"
                Common.fr = Frm_XieBo
            ' Any other key clears Common.fr. The caption is still updated below, and the method
            ' returns before touching a form.
            Case Else
                Common.fr = Nothing
        End Select
        ' The shared top label changes even when no page opens, so it always shows the node last
        ' selected.
        Common.TopLable.Text = e.Node.Text + ExpInfo
        If Common.fr Is Nothing Then Exit Sub
        ' The window caption matches the top label, including any module suffix from ExpInfo.
        Common.fr.Text = e.Node.Text + ExpInfo
        ' No AutoSize here: under Mono an AutoSize (GrowAndShrink) maximised MDI child keeps
        ' re-laying itself out (Frm_Timer took minutes to open), and a maximised page fills the
        ' window anyway.
        Common.fr.AutoScroll = True
        ' MdiParent must be set before Show so the page opens inside the main MDI window. With
        ' ControlBox off the page has no buttons of its own, so pages are switched only through
        ' the tree.
        Common.fr.MdiParent = Common.Frm_MDI
        Common.fr.ControlBox = False
        ' Maximising lets the page fill the MDI client area; AutoScroll set above covers pages
        ' larger than that area.
        Common.fr.WindowState = FormWindowState.Maximized
        Common.fr.Show()
    End Sub
    ''' <summary>
    ''' Writes the complete configuration to an XML file. Returns True only after the whole document
    ''' is written. A name shorter than five characters, or one whose last four characters are not
    ''' ".hgm" in any letter case, returns False without creating a file. There is no Try, so an I/O
    ''' or XML error from XmlWriter reaches the caller instead of becoming False. Element names and
    ''' ordering here must stay in step with LoadFile, LoadBigConfig and LoadPLCConfig.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean

        ' numI serves as a 1-based element counter for the config sections and as a zero-based
        ' array index in the PLC loops.
        Dim numI As Integer = 0
        Dim ischg As Boolean = False
        ' Mid starting at Len-3 with length 4 takes the last four characters. For "cfg.HGM"
        ' (length 7) it starts at 4 and yields ".HGM", which LCase turns into ".hgm". Five is the
        ' shortest length that leaves one character before the extension.
        If Len(FileName) >= 5 Then
            ' Exit Function returns the default False here; ischg is never consulted.
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function
            ' Cleared before writing. Only LoadFile sets it back to True, after a successful load.
            Define_8510.ReadValueFlag = False
            ' Switching Enabled off and straight back on leaves the open page enabled. The only
            ' effect is the change notifications the page gets from the two assignments.
            Common.fr.Enabled = False
            Common.fr.Enabled = True

            ' Indentation is only for people reading the file. XmlDocument.Load drops
            ' insignificant whitespace by default, so the ChildNodes loops in the loaders see no
            ' extra text nodes.
            Dim SetT As New System.Xml.XmlWriterSettings
            SetT.Indent = True
            ' Create replaces any existing file of that name. Using closes the file even when a
            ' write throws.
            Using xml As XmlWriter = XmlWriter.Create(FileName, SetT)
                xml.WriteStartElement("Controller")

                ' LoadFile reads only IFWriteContrPassword back from Info. Version and ConName are
                ' written into the file but are not restored by LoadFile.
                xml.WriteStartElement("Info")
                xml.WriteElementString("Version", System.Windows.Forms.Application.ProductVersion)
                xml.WriteElementString("ConName", Common.ContrConfigName)
                ' IIf returns a boxed 1 or 0, which becomes the text "1" or "0". LoadFile maps Val
                ' = 1 to True and anything else to False.
                xml.WriteElementString("IFWriteContrPassword", IIf(Define_8510.IFWriteContrPassword, 1, 0))
                xml.WriteEndElement()

                ' The Config element wraps every BigConfig section, and also the PLC block and
                ' PicData further down.
                xml.WriteStartElement("Config")

                ' Mains
                xml.WriteStartElement(Define_8510.BigConfig_Mains.Name)
                numI = 0
                ' IndataValue goes out as text in the Value attribute and comes back through Val,
                ' so it must read back as a number to survive a save and load.
                For Each Con As Config In Define_8510.BigConfig_Mains.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' Timer
                xml.WriteStartElement(Define_8510.BigConfig_Timer.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Timer.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' Engine
                xml.WriteStartElement(Define_8510.BigConfig_Engine.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Engine.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' Gen
                xml.WriteStartElement(Define_8510.BigConfig_Gen.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Gen.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' Load
                xml.WriteStartElement(Define_8510.BigConfig_Load.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Load.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' Switch
                xml.WriteStartElement(Define_8510.BigConfig_Switch.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Switch.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'Moudle
                xml.WriteStartElement(Define_8510.BigConfig_Module.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Module.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'start
                xml.WriteStartElement(Define_8510.BigConfig_Start.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Start.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' AIN
                xml.WriteStartElement(Define_8510.BigConfig_Sensor.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Sensor.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'input
                xml.WriteStartElement(Define_8510.BigConfig_Input.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Input.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' output
                xml.WriteStartElement(Define_8510.BigConfig_Output.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Output.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' content1
                xml.WriteStartElement(Define_8510.BigConfig_Content1.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Content1.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' content2
                xml.WriteStartElement(Define_8510.BigConfig_Content2.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Content2.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' content3
                xml.WriteStartElement(Define_8510.BigConfig_Content3.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Content3.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' sync
                xml.WriteStartElement(Define_8510.BigConfig_Sync.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Sync.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'BigConfig_EXPInput
                xml.WriteStartElement(Define_8510.BigConfig_EXPInput.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_EXPInput.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'BigConfig_EXPOutput
                xml.WriteStartElement(Define_8510.BigConfig_EXPOutput.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_EXPOutput.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'BigConfig_EXPAIN8
                xml.WriteStartElement(Define_8510.BigConfig_EXPAIN8.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_EXPAIN8.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'BigConfig_EXPAIN24_1
                xml.WriteStartElement(Define_8510.BigConfig_EXPAIN24_1.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_EXPAIN24_1.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'BigConfig_EXPAIN24_2
                xml.WriteStartElement(Define_8510.BigConfig_EXPAIN24_2.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_EXPAIN24_2.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' The maintenance section has no comment marker in the file; like every section,
                ' it is identified only by its Name.
                xml.WriteStartElement(Define_8510.BigConfig_Maintenance.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_Maintenance.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' BigConfig_DefineXY
                xml.WriteStartElement(Define_8510.BigConfig_DefineXY.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_DefineXY.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' BigConfig_DefineBus
                xml.WriteStartElement(Define_8510.BigConfig_DefineBus.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_DefineBus.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' display set
                xml.WriteStartElement(Define_8510.BigConfig_DisplaySet.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_DisplaySet.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                'BigConfig_AnalogOutput
                xml.WriteStartElement(Define_8510.BigConfig_AnalogOutput.Name)
                numI = 0
                For Each Con As Config In Define_8510.BigConfig_AnalogOutput.ConfigList
                    numI += 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Con.IndataValue)
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' The PLC block stores fixed-size arrays under zero-based names, N0000 up to
                ' Length-1, except Fun, whose names start at N0001. LoadPLCConfig ignores the
                ' names and refills each array from index 0 in child order.
                xml.WriteStartElement("PLC")
                xml.WriteStartElement("Timer")
                ' Every slot up to the array's Length is written, whether or not it is in use, so
                ' the file always holds full arrays.
                For numI = 0 To Mod_PLCReadWrite.PLC_Timer_Data.Length - 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Mod_PLCReadWrite.PLC_Timer_Data(numI))
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()
                xml.WriteStartElement("Counter")
                For numI = 0 To Mod_PLCReadWrite.PLC_Counter_Data.Length - 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Mod_PLCReadWrite.PLC_Counter_Data(numI))
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()
                xml.WriteStartElement("Fun")
                For numI = 0 To Mod_PLCReadWrite.PLC_Function_Data.Length - 1
                    ' The +1 shifts only the element name. The values still follow array order,
                    ' which is all the loader reads.
                    xml.WriteStartElement("N" & Format(numI + 1, "0000"))
                    xml.WriteAttributeString("Value", Mod_PLCReadWrite.PLC_Function_Data(numI))
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()
                xml.WriteStartElement("CycleTimer")
                For numI = 0 To Mod_PLCReadWrite.PLC_CycleTimer_Data.Length - 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Mod_PLCReadWrite.PLC_CycleTimer_Data(numI))
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()
                xml.WriteStartElement("CommRT")
                For numI = 0 To Mod_PLCReadWrite.PLC_CommRT_Data.Length - 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Mod_PLCReadWrite.PLC_CommRT_Data(numI))
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()
                xml.WriteStartElement("CustomDis")
                For numI = 0 To Mod_PLCReadWrite.PLC_CustomDis_Data.Length - 1
                    xml.WriteStartElement("N" & Format(numI, "0000"))
                    xml.WriteAttributeString("Value", Mod_PLCReadWrite.PLC_CustomDis_Data(numI))
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                ' Amount stores PLC_Count, the number of logic rows. LoadPLCConfig reads it first
                ' and uses it to size its buffer for Data.
                xml.WriteStartElement("Amount")
                xml.WriteAttributeString("Value", Mod_PLCReadWrite.PLC_Count)
                xml.WriteEndElement()
                ' Data is left out when PLC_Count is 0, so such a file carries only Amount for the
                ' logic.
                If Mod_PLCReadWrite.PLC_Count > 0 Then
                    xml.WriteStartElement("Data")
                    If Mod_PLCReadWrite.PLC_Count > 0 Then
                        ' TwoToOneArray flattens the first PLC_Count rows of PLC_Logic_Data into
                        ' one byte array. LoadPLCConfig reads it back as 16 bytes per row: with
                        ' PLC_Count = 3 it keeps at most 48 values, and row 2, column 5 comes from
                        ' N0037.
                        Dim datatt() As Byte = Mod_PLCReadWrite.TwoToOneArray(Mod_PLCReadWrite.PLC_Logic_Data, Mod_PLCReadWrite.PLC_Count)
                        For numI = 0 To datatt.Length - 1
                            xml.WriteStartElement("N" & Format(numI, "0000"))
                            xml.WriteAttributeString("Value", datatt(numI))
                            xml.WriteEndElement()
                        Next
                    End If
                    xml.WriteEndElement()
                End If
                xml.WriteEndElement()
                ' PicData sits inside Config, next to PLC. LoadFile finds it with //PicData, so
                ' its position does not matter.
                xml.WriteStartElement("PicData")
                Dim str As New System.Text.StringBuilder
                Dim tempStr As String
                ' Each pixel becomes exactly six hex digits with no separator. &H1A2B gives
                ' "1A2B", padded to "0000001A2B", and Right keeps "001A2B". The same Right drops
                ' any bits above the lowest 24, and all pixels are joined into one string.
                For Each uintColor As UInteger In Define_8510.ListPicDataStr
                    ' Val turns the UInteger into a Double before Hex, which gives the same digits
                    ' for a whole number.
                    tempStr = Hex(Val(uintColor))
                    tempStr = "000000" + tempStr
                    tempStr = Microsoft.VisualBasic.Right(tempStr, 6)
                    str.Append(tempStr)
                Next
                ' The whole picture is the Value attribute of a single N001 element. LoadFile
                ' reads only the first child of PicData.
                xml.WriteStartElement("N001")
                xml.WriteAttributeString("Value", str.ToString)
                xml.WriteEndElement()
                xml.WriteEndElement()
                xml.WriteEndElement()

                xml.WriteEndElement()
                ' Flushes before the Using block closes the writer. ischg becomes True only after
                ' every element above has been written without an exception.
                xml.Flush()
                ischg = True
            End Using
        End If
        Return ischg
    End Function
    ''' <summary>
    ''' Reads a file written by SaveFile back into the shared configuration, PLC arrays and user
    ''' picture, and returns True on success. Any exception is caught and returns False: a missing
    ''' file, malformed XML, no IFWriteContrPassword element, or a missing Value attribute. Sections
    ''' copied before the failure keep their new values, since nothing is rolled back. Sections
    ''' absent from the file keep their current values.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As XmlDocument
        xmlDoc = New XmlDocument
        ' With no resolver, Load does not fetch external DTDs or entities the file refers to.
        xmlDoc.XmlResolver = Nothing
        Try

            xmlDoc.Load(FileName)

            Dim BitNode As XmlNode
            Dim numInt As Integer
            Dim numStr As String

            ' SelectSingleNode returns Nothing when the element is absent, and reading InnerText
            ' on Nothing throws. A file without this element therefore fails here, before any
            ' section is changed.
            BitNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' "1" gives True. "0", empty text or non-numeric text all give False, because Val
            ' returns 0 for them.
            Define_8510.IFWriteContrPassword = IIf(Val(BitNode.InnerText) = 1, True, False)

            ' Each section is found by name anywhere in the document, so this call order need not
            ' match the order in which SaveFile writes the elements.
            LoadBigConfig(Define_8510.BigConfig_Mains, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Timer, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Engine, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Gen, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Load, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Switch, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Module, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Start, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Sensor, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Input, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Output, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Content1, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Content2, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Content3, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_Sync, xmlDoc)

            LoadBigConfig(Define_8510.BigConfig_EXPInput, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_EXPOutput, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_EXPAIN8, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_EXPAIN24_1, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_EXPAIN24_2, xmlDoc)

            LoadBigConfig(Define_8510.BigConfig_Maintenance, xmlDoc)

            LoadBigConfig(Define_8510.BigConfig_DefineXY, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_DefineBus, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_DisplaySet, xmlDoc)
            LoadBigConfig(Define_8510.BigConfig_AnalogOutput, xmlDoc)
            ' The PLC arrays are restored after all BigConfig sections, so a PLC failure still
            ' leaves the sections above loaded.
            LoadPLCConfig(xmlDoc)
            ' The picture list is emptied before the file is checked. A file without a usable
            ' picture leaves ListPicDataStr empty, while Common.userPagePic and
            ' ModDefine.isLoadPicture keep whatever they held before.
            ListPicDataStr.Clear()
            numInt = 0
            BitNode = xmlDoc.SelectSingleNode("//PicData")
            numStr = ""
            If BitNode IsNot Nothing Then
                ' ChildNodes(0) is the N001 element. A PicData element with no child, or a child
                ' without a Value attribute, throws, and the load returns False.
                numStr = BitNode.ChildNodes(0).Attributes("Value").Value
            End If
            ' A string of 10000 characters or fewer counts as no picture. A longer one must hold
            ' all 480 × 272 = 130,560 pixels at six hex digits each, which is 783,360 characters.
            ' Any length between the two makes Substring throw, and the load returns False.
            If numStr.Length > 10000 Then
                For numInt = 0 To 480 * 272 - 1
                    ' Pixel n occupies characters n*6 to n*6+5; for n = 2 that is Substring(12,
                    ' 6). The "&H" prefix makes CUInt read the six characters as hexadecimal.
                    ListPicDataStr.Add(CUInt("&H" & numStr.Substring(numInt * 6, 6)))
                Next
                ' The bitmap matches the fixed 480x272 pixel count the loop above expects.
                Dim bmp As Bitmap = New Bitmap(480, 272)
                Dim tempColor As System.Drawing.Color
                For i As Integer = 0 To 271
                    For j As Integer = 0 To 479
                        ' Pixels are stored row by row: row i, column j is entry i*480+j, so row
                        ' 1, column 0 is entry 480. The shifts and masks split the value into
                        ' 8-bit channels; &H12AB34 gives R = &H12, G = &HAB, B = &H34.
                        tempColor = System.Drawing.Color.FromArgb((ListPicDataStr(i * 480 + j) >> 16) And &HFFUL, (ListPicDataStr(i * 480 + j) >> 8) And &HFFUL, ListPicDataStr(i * 480 + j) And &HFFUL)
                        ' SetPixel takes x before y, so column j comes first here, while PicData
                        ' is indexed row first.
                        bmp.SetPixel(j, i, tempColor)
                        ' PicData gets the same pixel converted to RGB565 by Frm_DownLoadPic's
                        ' helper, next to the 24-bit bitmap.
                        PicData(i, j) = Frm_DownLoadPic.RGB888ToRGB565(tempColor.R, tempColor.G, tempColor.B)
                    Next
                Next
                ' The shared bitmap and the load flag change only when a full picture has been
                ' decoded.
                Common.userPagePic = bmp
                ModDefine.isLoadPicture = True
            End If
            ' ReadValueFlag returns to True only once everything above has succeeded; on failure
            ' it keeps its earlier value.
            Define_8510.ReadValueFlag = True
            ' The same off-and-on toggle as in SaveFile, done here only after a complete load.
            Common.fr.Enabled = False
            Common.fr.Enabled = True
            Return True
        Catch ex As Exception
            ' The exception is dropped; callers learn only that the load failed, not why.
            Return False
        Finally
            ' Finally runs on both paths and releases the document reference.
            xmlDoc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Refills the PLC arrays from the file. Each array fills from index 0 in child order. A
    ''' missing element leaves its array as it was, and fewer children leave the tail unchanged.
    ''' More children than the array holds throw IndexOutOfRangeException, which LoadFile turns into
    ''' False. Val turns non-numeric text into 0.
    ''' </summary>
    Private Sub LoadPLCConfig(ByVal xmlDoc As XmlDocument)
        Dim numS As String = ""
        Dim numB() As Byte
        Dim numI As Integer = 0
        Dim num1 As Integer
        Dim num2 As Integer
        ' These searches use //Name, which selects the first element of that name anywhere in the
        ' document. Only Amount and Data below are anchored under PLC.
        Dim BitNode As XmlNode = xmlDoc.SelectSingleNode("//Timer")
        If BitNode IsNot Nothing Then
            For Each BitNode1 As XmlNode In BitNode.ChildNodes
                Mod_PLCReadWrite.PLC_Timer_Data(numI) = Val(BitNode1.Attributes("Value").Value)
                numI += 1
            Next
        End If

        ' numI is reset before each array so every one starts at index 0.
        numI = 0
        BitNode = xmlDoc.SelectSingleNode("//Counter")
        If BitNode IsNot Nothing Then
            For Each BitNode1 As XmlNode In BitNode.ChildNodes
                Mod_PLCReadWrite.PLC_Counter_Data(numI) = Val(BitNode1.Attributes("Value").Value)
                numI += 1
            Next
        End If

        numI = 0
        BitNode = xmlDoc.SelectSingleNode("//Fun")
        If BitNode IsNot Nothing Then
            For Each BitNode1 As XmlNode In BitNode.ChildNodes
                ' Fun's element names start at N0001, but the values still fill from index 0, in
                ' line with SaveFile's zero-based loop.
                numS = BitNode1.Attributes("Value").Value
                Mod_PLCReadWrite.PLC_Function_Data(numI) = Val(numS)
                numI += 1
            Next
        End If
        numI = 0
        BitNode = xmlDoc.SelectSingleNode("//CycleTimer")
        If BitNode IsNot Nothing Then
            For Each BitNode1 As XmlNode In BitNode.ChildNodes
                Mod_PLCReadWrite.PLC_CycleTimer_Data(numI) = Val(BitNode1.Attributes("Value").Value)
                numI += 1
            Next
        End If
        numI = 0
        BitNode = xmlDoc.SelectSingleNode("//CommRT")
        If BitNode IsNot Nothing Then
            For Each BitNode1 As XmlNode In BitNode.ChildNodes
                Mod_PLCReadWrite.PLC_CommRT_Data(numI) = Val(BitNode1.Attributes("Value").Value)
                numI += 1
            Next
        End If
        numI = 0
        BitNode = xmlDoc.SelectSingleNode("//CustomDis")
        If BitNode IsNot Nothing Then
            For Each BitNode1 As XmlNode In BitNode.ChildNodes
                Mod_PLCReadWrite.PLC_CustomDis_Data(numI) = Val(BitNode1.Attributes("Value").Value)
                numI += 1
            Next
        End If
        ' If Amount is missing, PLC_Count keeps its current value, and that value still decides
        ' how many Data bytes are read below.
        BitNode = xmlDoc.SelectSingleNode("//PLC/Amount")
        If BitNode IsNot Nothing Then
            ' Val runs twice, number to text and back. Non-numeric Amount text ends up as 0, which
            ' skips Data.
            numS = Val(BitNode.Attributes("Value").Value)
            PLC_Count = Val(numS)
        End If
        BitNode = xmlDoc.SelectSingleNode("//PLC/Data")
        If BitNode IsNot Nothing Then
            ' With PLC_Count 0 or less, the Data element is ignored and PLC_Logic_Data keeps its
            ' old rows.
            If Mod_PLCReadWrite.PLC_Count > 0 Then
                ' The buffer holds exactly PLC_Count rows of 16 bytes; PLC_Count = 2 gives indices
                ' 0-31. A freshly ReDim'd array is zero-filled, so if Data has fewer children the
                ' missing bytes load as 0 rather than keeping old values.
                ReDim numB(Mod_PLCReadWrite.PLC_Count * 16 - 1)
                numI = 0
                For Each BitNode1 As XmlNode In BitNode.ChildNodes
                    numS = Val(BitNode1.Attributes("Value").Value)
                    ' Children beyond the buffer are skipped, unlike the fixed arrays above, where
                    ' surplus children throw.
                    If numI = numB.Length Or numI > numB.Length Then Exit For
                    ' Storing into a Byte converts the number. A value outside 0-255 throws an
                    ' overflow, and LoadFile reports that as False.
                    numB(numI) = Val(numS)
                    numI += 1
                Next
                ' Row num1, column num2 comes from byte num1*16+num2; with PLC_Count = 2, row 1,
                ' column 3 is numB(19). Rows at or beyond PLC_Count keep their earlier content.
                For num1 = 0 To Mod_PLCReadWrite.PLC_Count - 1
                    For num2 = 0 To 15
                        Mod_PLCReadWrite.PLC_Logic_Data(num1, num2) = numB(num1 * 16 + num2)
                    Next
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies one section's Value attributes into BigCon.ConfigList by position. If no element
    ''' named BigCon.Name exists, the list is left unchanged. Entries past the file's children keep
    ''' their current values, and surplus children are ignored. A section saved from 10 entries and
    ''' loaded into a list of 12 updates entries 0-9 only.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim BitNode As XmlNode
        Dim numI As Integer = 0
        ' "//" selects the first element with this name at any depth, which is why section names
        ' must be unique across the file.
        BitNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If BitNode Is Nothing Then Exit Sub
        For Each BitNode1 As XmlNode In BitNode.ChildNodes
            ' Stops as soon as the list is full, so a longer section from another file cannot run
            ' past the list's end.
            If numI > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' Val reads the leading number of the text and gives 0 for non-numeric text. A child
            ' without a Value attribute throws, and LoadFile reports that as False.
            BigCon.ConfigList(numI).IndataValue = Val(BitNode1.Attributes("Value").Value)
            numI += 1
        Next

    End Sub
    ''' <summary>
    ''' Periodic work hook. The base cycle runs first and WorkMain_8510.Main_BigCycle second, so the
    ''' latter sees whatever the base step did in the same pass.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_8510.Main_BigCycle()
    End Sub
End Class
