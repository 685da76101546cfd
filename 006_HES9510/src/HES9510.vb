' Edits, saves and loads the settings of one controller model, and drives its periodic work cycle.
' The constructor sets up the shared module state once, LoadTree builds a navigation tree, and
' TreeViewEvents maps the key of the selected node to a settings or monitoring form shown inside
' the MDI window. SaveFile writes every configuration list and the PLC tables to an XML file
' ending in .hgm, and LoadFile reads them back in the same order through LoadBigConfig and
' LoadPLCConfig. ConvertConfigFile fills two of those lists from a fixed-width text record and
' then saves through SaveFile under a new numbered name.
Imports System.Xml
Imports NorleNix

''' <summary>
''' Controller-specific subclass of Common; it works on global configuration lists and arrays rather
''' than on its own fields, so every instance reads and writes the same shared state.
''' </summary>
Public Class HES9510
    Inherits Common

    ''' <summary>
    ''' Passing False for ifSetContrName leaves ContrConfigName as it was and only updates
    ''' ContrMonitorName, so the monitoring name can change while the configured name stays the
    ''' same.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ' ContrMonitorName is always overwritten, whatever the flag.
        ContrMonitorName = _Name

        ' Initial values are set first, then the PLC tables and the sensor curve points are
        ' prepared, all before any form or tree uses them.
        Initvalue_HES9510.SetInitvalue()

        Mod_PLCReadWrite.InitPLC()

        Mod_SersorPoint.Initial_CurvePoint()
        ' Each new instance clears the pending controller password and turns off password writing;
        ' LoadFile can turn IFWriteContrPassword back on from a saved file.
        TempContrPassword = ""
        IFWriteContrPassword = False
        ComCmd.ReadUnicode = True
        ' The font dictionary is filled on a separate thread and the constructor does not wait for
        ' it, so code that runs right after construction may find it still being filled.
        Dim thFont As New Threading.Thread(AddressOf FontDic.initDic)
        thFont.Start()
    End Sub


    ''' <summary>
    ''' Rebuilds the navigation tree from scratch in the current Language. The three branches add
    ''' the same node keys in the same layout and differ only in display text, and those keys are
    ''' what TreeViewEvents switches on. Any key added here needs a matching Case there, or
    ''' selecting the node opens no form.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        ' PLC alarm strings are rebuilt each time the tree is rebuilt, before any node exists.
        PLC_Define.InitPLCAlarmStr()
        TV.Nodes.Clear()
        ' BeginUpdate holds back redrawing until EndUpdate, so the many Add calls below repaint
        ' the control only once.
        TV.BeginUpdate()

        ' Chinese and traditional Chinese have their own text; every other Language value falls to
        ' the English branch in Case Else.
        Select Case Language
            Case _Language.CHINESE
                TV.Nodes.Add("Config", "模块配置")
                Call TV.Nodes("Config").Nodes.Add("Module", "模块设置")
                Call TV.Nodes("Config").Nodes("Module").Nodes.Add("ModuleSet", "模块设置")
                Call TV.Nodes("Config").Nodes("Module").Nodes.Add("BatteryVoltage", "电源电压")
                Call TV.Nodes("Config").Nodes.Add("Bus", "母排设置")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusOptions", "母排选项")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusVoltage", "母排电压")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusFrequency", "母排频率")
                Call TV.Nodes("Config").Nodes.Add("Timer", "定时器设置")
                Call TV.Nodes("Config").Nodes.Add("NewEnergy", "新能源设置")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVVoltage", "新能源电压")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVFrequency", "新能源频率")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVCurrent", "新能源电流")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVPower", "新能源功率")
                Call TV.Nodes("Config").Nodes.Add("Switch", "开关设置")
                Call TV.Nodes("Config").Nodes.Add("Sensor", "模拟传感器设置")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable1", "可编程传感器1")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable2", "可编程传感器2")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable3", "可编程传感器3")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable4", "可编程传感器4")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable5", "可编程传感器5")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("ProgramOut1", "模拟量输出1")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("ProgramOut2", "模拟量输出2")
                Call TV.Nodes("Config").Nodes.Add("Input", "开关量输入口设置")
                Call TV.Nodes("Config").Nodes.Add("Output", "开关量输出口设置")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("OutputOptions", "开关量输出口设置")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output1_2", "自定义组合输出1-2")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output3_4", "自定义组合输出3-4")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output5_6", "自定义组合输出5-6")
                Call TV.Nodes("Config").Nodes.Add("System", "系统应用设置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("SystemSet", "系统设置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("CNDZSet", "储能电站设置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("NBQSet", "逆变器设置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("PVPower1", "PV功率设置1")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("PVPower2", "PV功率设置2")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("LoadControl", "负载大小控制")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("DJTX", "多机通信")
                Call TV.Nodes("Config").Nodes.Add("Expansion", "扩展模块")
                ' Nested With blocks add the expansion module nodes, and then the eight AIN8
                ' sensor nodes under the AIN8 node, without repeating the lookup path.
                With TV.Nodes("Config").Nodes("Expansion")
                    .Nodes.Add("ExpInput1-8", "扩展DIN16(1-8)")
                    .Nodes.Add("ExpInput9-16", "扩展DIN16(9-16)")
                    .Nodes.Add("ExpOutput1-16", "扩展DOUT16(1-16)")
                    .Nodes.Add("AIN8", "扩展AIN8")
                    ' The AIN8 sensor nodes share their display text with the main sensor nodes,
                    ' which is why TreeViewEvents adds the parent's text to their captions.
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
                End With
                Call TV.Nodes("Config").Nodes.Add("PLC", "PLC")

                ' Second root, holding the monitoring pages; its index 1 is relied on by the
                ' Expand calls below.
                TV.Nodes.Add("Monitor", "模块监控")
                Call TV.Nodes("Monitor").Nodes.Add("PVStatus", "新能源状态")
                Call TV.Nodes("Monitor").Nodes.Add("Control", "远程控制")
                Call TV.Nodes("Monitor").Nodes.Add("Electricity Display", "电参量显示")
                Call TV.Nodes("Monitor").Nodes.Add("ExpansionMonitor", "扩展DIN16/DOUT16")
                Call TV.Nodes("Monitor").Nodes.Add("AIN8_Monitor", "扩展AIN8模块")
                Call TV.Nodes("Monitor").Nodes.Add("EventLog", "历史记录")
                Call TV.Nodes("Monitor").Nodes.Add("DataAnalysis", "数据分析")

                ' Third root, holding calibration; only one child is added here.
                TV.Nodes.Add("Adjust", "数据校准")
                Call TV.Nodes("Adjust").Nodes.Add("TimeAdjust", "日期/时间及累计数据")
                Exit Select
            Case _Language.CHINESE_FANTI
                TV.Nodes.Add("Config", "模塊配置")
                Call TV.Nodes("Config").Nodes.Add("Module", "模塊設置")
                Call TV.Nodes("Config").Nodes("Module").Nodes.Add("ModuleSet", "模塊設置")
                Call TV.Nodes("Config").Nodes("Module").Nodes.Add("BatteryVoltage", "電源電壓")
                Call TV.Nodes("Config").Nodes.Add("Bus", "母排設置")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusOptions", "母排選項")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusVoltage", "母排電壓")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusFrequency", "母排頻率")
                Call TV.Nodes("Config").Nodes.Add("Timer", "定時器設置")
                Call TV.Nodes("Config").Nodes.Add("NewEnergy", "新能源設置")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVVoltage", "新能源電壓")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVFrequency", "新能源頻率")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVCurrent", "新能源電流")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVPower", "新能源功率")
                Call TV.Nodes("Config").Nodes.Add("Switch", "開關設置")
                Call TV.Nodes("Config").Nodes.Add("Sensor", "模擬傳感器設置")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable1", "可編程傳感器1")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable2", "可編程傳感器2")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable3", "可編程傳感器3")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable4", "可編程傳感器4")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable5", "可編程傳感器5")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("ProgramOut1", "模擬量輸出1")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("ProgramOut2", "模擬量輸出2")
                Call TV.Nodes("Config").Nodes.Add("Input", "開關量輸入口設置")
                Call TV.Nodes("Config").Nodes.Add("Output", "開關量輸出口設置")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("OutputOptions", "開關量輸出口設置")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output1_2", "自定義組合輸出1-2")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output3_4", "自定義組合輸出3-4")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output5_6", "自定義組合輸出5-6")
                Call TV.Nodes("Config").Nodes.Add("System", "系統應用設置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("SystemSet", "系統設置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("CNDZSet", "儲能電站設置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("NBQSet", "逆變器設置")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("PVPower1", "PV功率設置1")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("PVPower2", "PV功率設置2")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("LoadControl", "負載大小控制")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("DJTX", "多機通信")
                Call TV.Nodes("Config").Nodes.Add("Expansion", "擴展模塊")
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
                End With
                Call TV.Nodes("Config").Nodes.Add("PLC", "PLC")

                TV.Nodes.Add("Monitor", "模塊監控")
                Call TV.Nodes("Monitor").Nodes.Add("PVStatus", "新能源狀態")
                Call TV.Nodes("Monitor").Nodes.Add("Control", "遠程控制")
                Call TV.Nodes("Monitor").Nodes.Add("Electricity Display", "電參量顯示")
                Call TV.Nodes("Monitor").Nodes.Add("ExpansionMonitor", "擴展DIN16/DOUT16")
                Call TV.Nodes("Monitor").Nodes.Add("AIN8_Monitor", "擴展AIN8模塊")
                Call TV.Nodes("Monitor").Nodes.Add("EventLog", "歷史記錄")
                Call TV.Nodes("Monitor").Nodes.Add("DataAnalysis", "數據分析")

                TV.Nodes.Add("Adjust", "數據校準")
                Call TV.Nodes("Adjust").Nodes.Add("TimeAdjust", "日期/時間及累計數據")
                Exit Select
            ' Case Else has no Exit Select, but it is the last case, so the result is the same.
            Case Else
                TV.Nodes.Add("Config", "Module")
                Call TV.Nodes("Config").Nodes.Add("Module", "Module Settings")
                Call TV.Nodes("Config").Nodes("Module").Nodes.Add("ModuleSet", "Module")
                Call TV.Nodes("Config").Nodes("Module").Nodes.Add("BatteryVoltage", "Supply Power Voltage")
                Call TV.Nodes("Config").Nodes.Add("Bus", "Bus")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusOptions", "Bus Options")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusVoltage", "Bus Voltage")
                Call TV.Nodes("Config").Nodes("Bus").Nodes.Add("BusFrequency", "Bus Frequency")
                Call TV.Nodes("Config").Nodes.Add("Timer", "Timers")
                Call TV.Nodes("Config").Nodes.Add("NewEnergy", "New Energy")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVVoltage", "Energy Voltage")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVFrequency", "Energy Frequency")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVCurrent", "Energy Current")
                Call TV.Nodes("Config").Nodes("NewEnergy").Nodes.Add("PVPower", "Energy Power")
                Call TV.Nodes("Config").Nodes.Add("Switch", "Switch")
                Call TV.Nodes("Config").Nodes.Add("Sensor", "Sensor")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable1", "Flex. Sensor 1")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable2", "Flex. Sensor 2")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable3", "Flex. Sensor 3")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable4", "Flex. Sensor 4")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("Programmable5", "Flex. Sensor 5")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("ProgramOut1", "Analog Output 1")
                Call TV.Nodes("Config").Nodes("Sensor").Nodes.Add("ProgramOut2", "Analog Output 2")
                Call TV.Nodes("Config").Nodes.Add("Input", "Digital Input")
                Call TV.Nodes("Config").Nodes.Add("Output", "Digital Output")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("OutputOptions", "Relay Outputs")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output1_2", "Custom Combined 1-2")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output3_4", "Custom Combined 3-4")
                Call TV.Nodes("Config").Nodes("Output").Nodes.Add("Output5_6", "Custom Combined 5-6")
                Call TV.Nodes("Config").Nodes.Add("System", "System APP")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("SystemSet", "System Setting")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("CNDZSet", "Energy Storage")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("NBQSet", "Inverter Setting")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("PVPower1", "PV Power 1")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("PVPower2", "PV Power 2")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("LoadControl", "Load Levels")
                Call TV.Nodes("Config").Nodes("System").Nodes.Add("DJTX", "MSC")
                Call TV.Nodes("Config").Nodes.Add("Expansion", "Expansion")
                With TV.Nodes("Config").Nodes("Expansion")
                    .Nodes.Add("ExpInput1-8", "Exp DIN16(1-8)")
                    .Nodes.Add("ExpInput9-16", "Exp DIN16(9-16)")
                    .Nodes.Add("ExpOutput1-16", "Exp DOUT16(1-16)")
                    .Nodes.Add("AIN8", "Exp AIN8")
                    With .Nodes("AIN8").Nodes
                        .Add("AIN8_Basic", "Basic Settings")
                        .Add("AIN8_Sensor1", "Flex. Sensor 1")
                        .Add("AIN8_Sensor2", "Flex. Sensor 2")
                        .Add("AIN8_Sensor3", "Flex. Sensor 3")
                        .Add("AIN8_Sensor4", "Flex. Sensor 4")
                        .Add("AIN8_Sensor5", "Flex. Sensor 5")
                        .Add("AIN8_Sensor6", "Flex. Sensor 6")
                        .Add("AIN8_Sensor7", "Flex. Sensor 7")
                        .Add("AIN8_Sensor8", "Flex. Sensor 8")
                    End With
                End With
                Call TV.Nodes("Config").Nodes.Add("PLC", "PLC")

                TV.Nodes.Add("Monitor", "Module Monitoring")
                Call TV.Nodes("Monitor").Nodes.Add("PVStatus", "New Energy Status")
                Call TV.Nodes("Monitor").Nodes.Add("Control", "Control")
                Call TV.Nodes("Monitor").Nodes.Add("Electricity Display", "Electricity Quantity")
                Call TV.Nodes("Monitor").Nodes.Add("ExpansionMonitor", "Expansion DIN16/DOUT16")
                Call TV.Nodes("Monitor").Nodes.Add("AIN8_Monitor", "Expansion AIN8")
                Call TV.Nodes("Monitor").Nodes.Add("EventLog", "Event Log")
                Call TV.Nodes("Monitor").Nodes.Add("DataAnalysis", "Data Analysis")

                TV.Nodes.Add("Adjust", "Module Calibrate")
                Call TV.Nodes("Adjust").Nodes.Add("TimeAdjust", "Date/Time and Accumulation")
        End Select
        ' EndUpdate must come before the Expand calls so the expanded roots are drawn.
        TV.EndUpdate()
        ' Indexes 0, 1 and 2 are the Config, Monitor and Adjust roots, in the order they were
        ' added in every branch, so each of the three is opened.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' The Config root becomes the selected node once the tree is built.
        TV.SelectedNode = TV.Nodes(0)

    End Sub
    ''' <summary>
    ''' Opens the form for the selected node. Any form open from an earlier selection is closed
    ''' first, a new one is chosen by the node's key, and, if one was chosen, it gets the node text
    ''' as its title and is shown maximized inside the MDI window. Some cases also set shared
    ''' globals that tell a reused form class which sensor or output group to show.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        Dim CaptionLeft As String
        ' The previous form is closed before a new one is chosen, so only one child form is open
        ' at a time; when the key is unknown the old form is still closed and none replaces it.
        If fr IsNot Nothing Then
            fr.Close()
        End If
        ' CaptionLeft stays empty except for AIN8 sensor nodes, so most titles are just the node
        ' text.
        CaptionLeft = ""
        Dim temp_frmRelay As Frm_Out_Relay_Com
        Dim temp_frmDelayUser As Frm_Out_Delay_User

        ' Matching is on the node key (Name), not on the display text, so the same cases work in
        ' all three languages.
        Select Case e.Node.Name
            ' Clicking a parent node opens the same form as its first child; for example "Config"
            ' and "Module" both open the module form.
            Case "Config", "Module", "ModuleSet"
                fr = New Frm_Module
            Case "System", "SystemSet"
                fr = New Frm_SystemSet
            Case "CNDZSet"
                fr = New Frm_CNDZSet
            Case "NBQSet"
                fr = New Frm_NBQSet
            Case "PVPower1"
                fr = New Frm_PVPower1
            Case "PVPower2"
                fr = New Frm_PVPower2
            Case "LoadControl"
                fr = New Frm_LoadControl
            Case "DJTX"
                fr = New Frm_DJTX
            ' The single-line cases use the colon form; they behave just like the multi-line
            ' cases.
            Case "BatteryVoltage" : fr = New Frm_Battery_Volt
            Case "Bus", "BusOptions" : fr = New Frm_Bus
            Case "BusVoltage" : fr = New Frm_Bus_V
            Case "BusFrequency" : fr = New Frm_Bus_F
            Case "Timer" : fr = New Frm_Timer
            Case "NewEnergy", "PVVoltage" : fr = New Frm_PV_V
            Case "PVFrequency" : fr = New Frm_PV_F
            Case "PVCurrent" : fr = New Frm_PVLoad_A
            Case "PVPower" : fr = New Frm_PVLoad_kW
            Case "Switch" : fr = New Frm_Switch
            ' The five programmable sensor nodes share one form class. The only difference between
            ' them is CurveDefine.ProgramSensorID, so it is set before the form is constructed.
            Case "Sensor", "Programmable1"
                CurveDefine.ProgramSensorID = _ProgramSensorID.可编程传感器1
                fr = New Frm_Programmable1
            ' Same as sensor 1, but with the second sensor ID; sensors 3 to 5 follow the same
            ' pattern.
            Case "Programmable2"
                CurveDefine.ProgramSensorID = _ProgramSensorID.可编程传感器2
                fr = New Frm_Programmable1
            Case "Programmable3"
                CurveDefine.ProgramSensorID = _ProgramSensorID.可编程传感器3
                fr = New Frm_Programmable1
            Case "Programmable4"
                CurveDefine.ProgramSensorID = _ProgramSensorID.可编程传感器4
                fr = New Frm_Programmable1
            Case "Programmable5"
                CurveDefine.ProgramSensorID = _ProgramSensorID.可编程传感器5
                fr = New Frm_Programmable1
            Case "Input" : fr = New Frm_Input
            Case "Output", "OutputOptions" : fr = New Frm_Output
            Case "Output1"
                temp_frmDelayUser = New Frm_Out_Delay_User
                temp_frmDelayUser.Label16.Text = "1"
                fr = temp_frmDelayUser
            Case "Output2"
                temp_frmDelayUser = New Frm_Out_Delay_User
                temp_frmDelayUser.Label16.Text = "2"
                fr = temp_frmDelayUser
            Case "Output3"
                temp_frmDelayUser = New Frm_Out_Delay_User
                temp_frmDelayUser.Label16.Text = "3"
                fr = temp_frmDelayUser
            Case "Output4"
                temp_frmDelayUser = New Frm_Out_Delay_User
                temp_frmDelayUser.Label16.Text = "4"
                fr = temp_frmDelayUser
            Case "Output5"
                temp_frmDelayUser = New Frm_Out_Delay_User
                temp_frmDelayUser.Label16.Text = "5"
                fr = temp_frmDelayUser
            Case "Output6"
                temp_frmDelayUser = New Frm_Out_Delay_User
                temp_frmDelayUser.Label16.Text = "6"
                fr = temp_frmDelayUser
            ' baseIndex is the output pair number: outputs 1-2 give 1, 3-4 give 2 and 5-6 give 3,
            ' that is (first output + 1) / 2, so for "Output5_6" it is (5 + 1) / 2 = 3.
            Case "Output1_2"
                temp_frmRelay = New Frm_Out_Relay_Com
                temp_frmRelay.baseIndex = 1
                fr = temp_frmRelay
            Case "Output3_4"
                temp_frmRelay = New Frm_Out_Relay_Com
                temp_frmRelay.baseIndex = 2
                fr = temp_frmRelay
            Case "Output5_6"
                temp_frmRelay = New Frm_Out_Relay_Com
                temp_frmRelay.baseIndex = 3
                fr = temp_frmRelay
            Case "Monitor", "PVStatus"
                fr = New Frm_PVStatus
            Case "Expansion", "ExpInput1-8"
                fr = New Frm_EXPInput1_8
            Case "ExpInput9-16"
                fr = New Frm_EXPInput9_16
            Case "ExpOutput1-16"
                fr = New Frm_EXPOutput

            ' The AIN8 parent node opens its basic settings form, as for the other parent nodes.
            Case "AIN8", "AIN8_Basic"
                fr = New Frm_AIN8_Basic
            Case "AIN8_Sensor1"
                ' All eight AIN8 sensor cases set SensorType to the expansion type and FlexSensor8
                ' to the matching sensor before creating the shared Frm_EXPSensor, so that one
                ' form class serves all eight.
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器1
                ' The parent text is added in brackets to tell these nodes apart from the main
                ' sensors; in English, sensor 3 gets the title "Flex. Sensor 3(Exp AIN8)".
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor2"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器2
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor3"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器3
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor4"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器4
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor5"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器5
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor6"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器6
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor7"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器7
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor8"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器8
                CaptionLeft = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "Control"
                fr = New Frm_Control
            Case "Electricity Display"
                fr = New Frm_Monitor1
            Case "ExpansionMonitor"
                fr = New Frm_EXPMonitor
            Case "AIN8_Monitor"
                fr = New Frm_AIN8_Monitor
            Case "EventLog"
                fr = New Frm_Event
            Case "DataAnalysis"
                fr = New Frm_DataAnalysis
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            ' The PLC page uses the project's default form instance from My.Forms instead of a new
            ' one.
            Case "PLC"
                fr = My.Forms.Frm_PLC
            ' Both analog output pages share Frm_Programout; output 1 sets the first programmable
            ' sensor ID and output 2 sets the second one.
            Case "ProgramOut1"
                CurveDefine.ProgramSensorID = _ProgramSensorID.可编程传感器1
                fr = New Frm_Programout
            Case "ProgramOut2"
                CurveDefine.ProgramSensorID = _ProgramSensorID.可编程传感器2
                fr = New Frm_Programout
            ' For a key with no case, fr is set to Nothing, and the method leaves after updating
            ' the top label.
            Case Else
                fr = Nothing
        End Select
        ' The top label is updated even when no form opens, so it always shows the last selected
        ' node.
        TopLable.Text = e.Node.Text & CaptionLeft
        If fr Is Nothing Then
            Exit Sub
        Else
            ' The form title matches the top label, including any AIN8 bracket suffix.
            fr.Text = e.Node.Text & CaptionLeft
            fr.AutoScroll = True
            fr.AutoSize = True
            fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            ' Each form is made an MDI child with no control box and is maximized, so it fills the
            ' main window and is closed only through the next selection.
            fr.MdiParent = Frm_MDI
            fr.ControlBox = False
            fr.WindowState = FormWindowState.Maximized
            fr.Show()
        End If
    End Sub
    ''' <summary>
    ''' Writes the whole configuration to an XML file and returns True only after the writer has
    ''' been flushed. The layout is Controller, then Info (program version, configured name and the
    ''' password-write flag), then Config, which holds one element for each configuration list
    ''' followed by a PLC element with its tables, the logic amount and the logic data. Every value
    ''' sits in a Value attribute on an element named N followed by four digits. LoadFile reads
    ''' these back by position, not by element name.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim i As Integer
        SaveFile = False
        ' A name shorter than five characters cannot hold at least one character plus ".hgm", so
        ' the method returns False without writing anything.
        If Len(FileName) < 5 Then Exit Function
        ' Mid is 1-based, so starting at Len - 3 takes the last four characters; for "a.hgm" that
        ' is Mid(s, 2, 4) = ".hgm". LCase makes the check case-insensitive, so ".HGM" also passes.
        If LCase(Mid(FileName, (Len(FileName) - 3), 4)) <> ".hgm" Then
            Exit Function
        End If
        ' Saving clears ReadValueFlag and LoadFile sets it, each time just before the same Enabled
        ' off/on toggle on the open form.
        ReadValueFlag = False
        ' Turning Enabled off and back on leaves the form enabled but raises its EnabledChanged
        ' event twice, which lets the open form react to the new flag value.
        fr.Enabled = False
        fr.Enabled = True
        Dim xmlSet As New XmlWriterSettings()
        xmlSet.Indent = True
        ' The Using block disposes the writer even if an exception leaves early; exceptions from
        ' here are not caught and reach the caller.
        Using xmlW As XmlWriter = XmlWriter.Create(FileName, xmlSet)
            xmlW.WriteStartElement("Controller")

            xmlW.WriteStartElement("Info")
            ' The program's version string is stored in Info; LoadFile does not read it back.
            xmlW.WriteElementString("Version", Application.ProductVersion)
            xmlW.WriteElementString("ConName", ContrConfigName)
            ' The flag is written as 1 or 0, and LoadFile treats exactly 1 as True.
            xmlW.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlW.WriteEndElement()


            ' Config stays open until the end, so the PLC element below is written inside it.
            xmlW.WriteStartElement("Config")


            ' Each list becomes an element named after its Name property, which LoadBigConfig
            ' later looks up. The eleven lists here must be in the same set as the ones LoadFile
            ' loads.
            xmlW.WriteStartElement(BigConfig_Bus.Name)
            i = 0
            For Each itm As Config In BigConfig_Bus.ConfigList
                i += 1
                ' The counter goes up before the name is built, so list children are numbered from
                ' N0001.
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                ' CUInt rounds fractional values to the nearest integer, and a negative value
                ' throws an OverflowException that leaves SaveFile.
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement(BigConfig_Timer.Name)
            i = 0
            For Each itm As Config In BigConfig_Timer.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            xmlW.WriteStartElement(BigConfig_PVSet.Name)
            i = 0
            For Each itm As Config In BigConfig_PVSet.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement(BigConfig_PVLoad.Name)
            i = 0
            For Each itm As Config In BigConfig_PVLoad.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement(BigConfig_Switch.Name)
            i = 0
            For Each itm As Config In BigConfig_Switch.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement(BigConfig_Module.Name)
            i = 0
            For Each itm As Config In BigConfig_Module.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            xmlW.WriteStartElement(BigConfig_Sensor.Name)
            i = 0
            For Each itm As Config In BigConfig_Sensor.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement(BigConfig_Input.Name)
            i = 0
            For Each itm As Config In BigConfig_Input.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement(BigConfig_Output.Name)
            i = 0
            For Each itm As Config In BigConfig_Output.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            xmlW.WriteStartElement(BigConfig_Energy.Name)
            i = 0
            For Each itm As Config In BigConfig_Energy.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            xmlW.WriteStartElement(BigConfig_EXPAIN8.Name)
            i = 0
            For Each itm As Config In BigConfig_EXPAIN8.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", CUInt(itm.IndataValue))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            'PLC部分
            xmlW.WriteStartElement("PLC")
            ' PLC tables are numbered from N0000 because i is the array index itself; the loader
            ' ignores these names and uses child order only.
            xmlW.WriteStartElement("Timer")
            For i = 0 To PLC_Timer_Data.Length - 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", PLC_Timer_Data(i))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement("Counter")
            For i = 0 To PLC_Counter_Data.Length - 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", PLC_Counter_Data(i))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            ' Function entries are named from N0001 (i + 1), unlike the other PLC tables, but the
            ' loader reads all of them by position, so the numbering does not affect loading.
            xmlW.WriteStartElement("Fun")
            For i = 0 To PLC_Function_Data.Length - 1
                xmlW.WriteStartElement("N" & Format(i + 1, "0000"))
                xmlW.WriteAttributeString("Value", PLC_Function_Data(i))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()

            xmlW.WriteStartElement("CycleTimer")
            For i = 0 To PLC_CycleTimer_Data.Length - 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", PLC_CycleTimer_Data(i))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            xmlW.WriteStartElement("CommRT")
            For i = 0 To PLC_CommRT_Data.Length - 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", PLC_CommRT_Data(i))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            xmlW.WriteStartElement("CustomDis")
            For i = 0 To PLC_CustomDis_Data.Length - 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", PLC_CustomDis_Data(i))
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()


            ' Amount stores PLC_Count, the number of logic rows, and LoadPLCConfig needs it to
            ' size and split the Data bytes.
            xmlW.WriteStartElement("Amount")
            xmlW.WriteAttributeString("Value", PLC_Count)
            xmlW.WriteEndElement()

            ' With no logic rows no Data element is written, and LoadPLCConfig then leaves the
            ' logic table unchanged.
            If PLC_Count > 0 Then
                xmlW.WriteStartElement("Data")
                If PLC_Count > 0 Then
                    Dim temparr() As Byte
                    ' The logic table is flattened to one byte sequence. LoadPLCConfig splits it
                    ' back into rows of 16 bytes, so this byte order must match the rows read
                    ' there.
                    temparr = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                    For i = 0 To temparr.Length - 1
                        xmlW.WriteStartElement("N" & Format(i, "0000"))
                        xmlW.WriteAttributeString("Value", temparr(i))
                        xmlW.WriteEndElement()
                    Next
                End If
                xmlW.WriteEndElement()
            End If

            ' Closes PLC; the next call closes Config and the one after that closes Controller.
            xmlW.WriteEndElement()

            xmlW.WriteEndElement()


            xmlW.WriteEndElement()
            xmlW.Flush()
            ' The return value becomes True only after Flush, so any exception raised earlier
            ' leaves the result at False.
            SaveFile = True
        End Using
    End Function
    ''' <summary>
    ''' 加载配置文件
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        ' Loads a file written by SaveFile into the shared configuration. It reads the
        ' password-write flag, then each configuration list, then the PLC tables, and then sets
        ' ReadValueFlag and toggles the open form. Any exception makes it return False, but
        ' sections read before the failure keep their new values.
        LoadFile = False
        Dim xmlDoc As New XmlDocument
        Try
            ' With no resolver set, no external DTDs or entities are fetched while the document
            ' loads.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            ' The flag element is found anywhere in the document. If it is missing, the next line
            ' throws on Nothing, and this happens before any setting has changed.
            Dim ifWritePwdNode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val of "1" gives 1 and so True; any other text, including non-numeric text that Val
            ' reads as 0, gives False.
            IFWriteContrPassword = IIf(Val(ifWritePwdNode.InnerText) = 1, True, False)
            ' The lists load in the same order SaveFile writes them, and each is found by its
            ' Name, so a missing list element leaves that list as it was.
            LoadBigConfig(BigConfig_Bus, xmlDoc)
            LoadBigConfig(BigConfig_Timer, xmlDoc)
            LoadBigConfig(BigConfig_PVSet, xmlDoc)
            LoadBigConfig(BigConfig_PVLoad, xmlDoc)
            LoadBigConfig(BigConfig_Switch, xmlDoc)
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_Sensor, xmlDoc)
            LoadBigConfig(BigConfig_Input, xmlDoc)
            LoadBigConfig(BigConfig_Output, xmlDoc)
            LoadBigConfig(BigConfig_Energy, xmlDoc)
            LoadBigConfig(BigConfig_EXPAIN8, xmlDoc)
            ' PLC tables come last, after all configuration lists.
            LoadPLCConfig(xmlDoc)
            ' ReadValueFlag is set before the Enabled toggle, the reverse of SaveFile, which
            ' clears it.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True

            LoadFile = True
        Catch ex As Exception
            ' Any failure, whether a bad file, a missing attribute or an index past an array end,
            ' is reported only as False, with no detail.
            LoadFile = False
        Finally
            ' Setting the local to Nothing in Finally only drops this method's reference to the
            ' document.
            xmlDoc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills the PLC arrays from the PLC part of the document. Each table is matched by element
    ''' name anywhere in the document, and its children are read by position into the array from
    ''' index 0. A missing table leaves that array unchanged, and a table with more children than
    ''' the array has slots throws, which LoadFile turns into False. The logic rows are then rebuilt
    ''' from Amount and Data.
    ''' </summary>
    Private Sub LoadPLCConfig(ByVal xmlDoc As XmlDocument)
        Dim i As Integer
        Dim locValue As String = ""
        i = 0
        ' "//Timer" returns the first element named Timer anywhere in the document, in document
        ' order.
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//Timer")
        'Timer数据
        If xmlNode IsNot Nothing Then
            ' Children are stored in the order they appear, whatever their N names, and i resets
            ' to 0 before each table.
            For Each x As XmlNode In xmlNode.ChildNodes
                ' Val reads the leading numeric part of the attribute text, so "12abc" gives 12
                ' and text that is not a number gives 0; a missing Value attribute throws.
                PLC_Timer_Data(i) = Val(x.Attributes("Value").Value)
                i += 1
            Next
        End If
        i = 0
        xmlNode = xmlDoc.SelectSingleNode("//Counter")
        'Counter
        If xmlNode IsNot Nothing Then
            For Each x As XmlNode In xmlNode.ChildNodes
                PLC_Counter_Data(i) = Val(x.Attributes("Value").Value)
                i += 1
            Next
        End If


        i = 0
        xmlNode = xmlDoc.SelectSingleNode("//Fun")
        'Fun功能
        If xmlNode IsNot Nothing Then
            For Each x As XmlNode In xmlNode.ChildNodes
                locValue = x.Attributes("Value").Value
                PLC_Function_Data(i) = Val(locValue)
                i += 1
            Next
        End If

        i = 0
        xmlNode = xmlDoc.SelectSingleNode("//CycleTimer")
        'CycleTimer功能
        If xmlNode IsNot Nothing Then
            For Each x As XmlNode In xmlNode.ChildNodes
                PLC_CycleTimer_Data(i) = Val(x.Attributes("Value").Value)
                i += 1
            Next
        End If
        i = 0
        xmlNode = xmlDoc.SelectSingleNode("//CommRT")
        'CommRT功能
        If xmlNode IsNot Nothing Then
            For Each x As XmlNode In xmlNode.ChildNodes
                PLC_CommRT_Data(i) = Val(x.Attributes("Value").Value)
                i += 1
            Next
        End If
        i = 0
        xmlNode = xmlDoc.SelectSingleNode("//CustomDis")
        'CustomDis功能
        If xmlNode IsNot Nothing Then
            For Each x As XmlNode In xmlNode.ChildNodes
                PLC_CustomDis_Data(i) = Val(x.Attributes("Value").Value)
                i += 1
            Next
        End If
        'Count
        xmlNode = xmlDoc.SelectSingleNode("//PLC/Amount")
        ' If Amount is missing, PLC_Count keeps its previous value, and that value then sizes the
        ' Data read below.
        If xmlNode IsNot Nothing Then
            ' The attribute is parsed with Val, kept as text in locValue and parsed again, so
            ' PLC_Count gets the numeric value.
            locValue = Val(xmlNode.Attributes("Value").Value)
            PLC_Count = Val(locValue)
        End If
        'Data
        xmlNode = xmlDoc.SelectSingleNode("//PLC/Data")
        If xmlNode IsNot Nothing Then
            ' A count of zero or less skips the logic data even when a Data element exists.
            If PLC_Count > 0 Then

                ' The buffer holds exactly 16 bytes per row; for PLC_Count = 3 it has 48 slots,
                ' indexes 0 to 47.
                Dim tempArr2(PLC_Count * 16 - 1) As Byte

                i = 0
                For Each x As XmlNode In xmlNode.ChildNodes
                    locValue = Val(x.Attributes("Value").Value)
                    ' Bytes past the buffer end are ignored instead of throwing. If there are
                    ' fewer bytes than slots, the unfilled slots stay 0 and are copied into the
                    ' table as zeros.
                    If i = tempArr2.Length Or i > tempArr2.Length Then
                        Exit For
                    Else
                        tempArr2(i) = Val(locValue)
                        i += 1
                    End If
                Next
                ' Row j, column m comes from flat index j * 16 + m; with three rows, row 2 column
                ' 5 reads tempArr2(37).
                For j As Integer = 0 To PLC_Count - 1
                    Dim m As UInt16
                    For m = 0 To 15
                        ' Only the first PLC_Count rows of the logic table are overwritten; any
                        ' rows after them keep their previous contents.
                        PLC_Logic_Data(j, m) = tempArr2(j * 16 + m)
                    Next
                Next

            End If
        End If

    End Sub
    ''' <summary>
    ''' Copies the Value attributes under the element named after BigCon.Name into the list items,
    ''' by position. If the element is missing, nothing changes. Extra children past the end of the
    ''' list are ignored, and if there are fewer children, the remaining items keep their current
    ''' values.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        Dim xNode As XmlNode
        ' The lookup is document-wide and returns the first element with this name.
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlNode Is Nothing Then
            Exit Sub
        End If
        For Each xNode In xmlNode.ChildNodes
            ' Stops as soon as the list is full, so a file with more entries than the list can
            ' still load.
            If i > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' Val turns the attribute text into a number, and unreadable text gives 0; if the
            ' Value attribute is missing, the access throws and the exception goes on to LoadFile.
            BigCon.ConfigList(i).IndataValue = Val(xNode.Attributes("Value").Value)
            i += 1
        Next

    End Sub
    ''' <summary>
    ''' Runs the base class's cycle first and then this controller's own large cycle, on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_HES9510.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Builds a .hgm file from a fixed-width text record. The bus and timer lists are read from
    ''' tempStr, and the result is saved next to Filename under the first free numbered name. All
    ''' other lists are saved with their current in-memory values, unchanged.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim i As Integer
            For i = 0 To BigConfig_Bus.ConfigList.Count - 1
                ' Each bus value is a 5-character field starting at 1-based position 11; item 0
                ' reads characters 11 to 15, and item 1 reads 16 to 20.
                BigConfig_Bus.ConfigList(i).IndataValue = Val(Mid(tempStr, (i * 5) + 11, 5))
            Next
            For i = 0 To BigConfig_Timer.ConfigList.Count - 1
                ' Timer fields come after 110 five-character fields; timer item 0 starts at (0 +
                ' 110) * 5 + 11 = 561. A field past the end of tempStr gives an empty string,
                ' which Val reads as 0.
                BigConfig_Timer.ConfigList(i).IndataValue = Val(Mid(tempStr, ((i + 110) * 5) + 11, 5))
            Next

            ' Drops the last four characters, which are taken to be a dot and a three-letter
            ' extension; "cfg.txt" becomes "cfg".
            Dim tempFileName As String = Mid(Filename, 1, Filename.Length - 4)

            ' Tries "cfg_1.hgm" through "cfg_99.hgm" and saves to the first one that does not
            ' exist yet. If all 99 exist, nothing is saved and the function keeps its default
            ' result of False.
            For i = 1 To 99
                If System.IO.File.Exists(tempFileName & "_" & i & ".hgm") Then
                Else
                    ' SaveFile applies its own extension check and writes the XML file; its result
                    ' becomes the result of this function.
                    If SaveFile(tempFileName & "_" & i & ".hgm") Then
                        ConvertConfigFile = True
                    Else
                        ConvertConfigFile = False
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' Exceptions from parsing or from SaveFile, such as the OverflowException that CUInt
            ' throws for a negative value, end up here as False.
            ConvertConfigFile = False
        End Try

    End Function

End Class
