' Drives one controller model inside a larger configuration tool. It fills a TreeView with
' localized pages for mains, engine, generator, sensor, I/O, schedule, sync, expansion and PLC
' settings, and opens the matching form as a maximized MDI child when a node is selected.
' TreeViewEvents switches on the node Name keys that LoadTree assigns, so the two must change
' together. The form it opens is held in the field fr, which SaveFile and LoadFile also touch.
' SaveFile writes the BigConfig parameter blocks and the PLC timer, counter, function and logic
' arrays to an indented XML .hgm file, and LoadFile reads that layout back by element position
' rather than by element name. ConvertConfigFile fills the first two blocks from fixed-width text
' and then reuses SaveFile to write a new numbered .hgm file.
Imports System.Threading
Imports NorleNix

Public Class HGM9800N
    Inherits Common
    ''' <summary>
    ''' _Name always becomes ContrMonitorName but becomes ContrConfigName only when ifSetContrName
    ''' is True, so passing False leaves the configuration name as it was.
    ''' Initvalue_9800N.SetInitvalue runs first, and the PLC count reset and curve-point setup run
    ''' after it.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then ContrConfigName = _Name '20180403
        ContrMonitorName = _Name
        Initvalue_9800N.SetInitvalue()

        ' PLC_Count is the number of 16-byte PLC logic rows in use. Zero means SaveFile writes an
        ' Amount of 0 and no Data element, and LoadPLCConfig skips the Data section. Resetting it
        ' after SetInitvalue means a new object starts with no logic rows, whatever that call
        ' leaves in it.
        PLC_Count = 0
        Initial_CurvePoint()

    End Sub
    ''' <summary>
    ''' Rebuilds the whole navigation tree for the current Language. There are two Chinese branches,
    ''' and a third branch with English text covers every other Language value. Only the node Text
    ''' differs between branches. Every branch adds the same Name keys under the same parents in the
    ''' same order, and TreeViewEvents depends on that. InitPLCAlarmStr runs before the tree exists,
    ''' so it has run before any page can be opened from it.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        InitPLCAlarmStr()
        TV.Nodes.Clear()
        ' BeginUpdate holds off repainting while more than a hundred nodes are added. EndUpdate at
        ' the end of the method releases it, and the nodes are expanded only after that.
        TV.BeginUpdate()

        Select Case Language
            Case _Language.汉语
                TV.Nodes.Add("Config", "模块配置")
                ' TreeNodeCollection.Add(key, text) stores the key as the node Name. The nested
                ' With blocks then find parents by that key, so each parent must already be added
                ' before the block that fills its children refers to it.
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Mains", "市电设置")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市电选项")
                        .Add("MainsVoltage", "市电电压")
                        .Add("MainsFrequency", "市电频率")
                        .Add("MainsCurrent", "市电电流/功率")
                        .Add("MainsDecoupling", "市电解列")
                    End With
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("EngineBatteryVoltage", "电池电压")
                        .Add("EngineRevolvingSpeed", "转速设置")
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
                        .Add("TemperatureSensor", "温度传感器")
                        .Add("PressureSensor", "压力传感器")
                        .Add("LevelSensor", "燃油位传感器")
                        .Add("Programmable1", "可编程传感器1")
                        .Add("Programmable2", "可编程传感器2")
                    End With
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "开关量输出口设置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        ' OutputOptions repeats the parent's label and opens the same form as the
                        ' Output node itself.
                        .Add("OutputOptions", "开关量输出口设置")
                        .Add("Output1", "自定义时间段输出1")
                        .Add("Output2", "自定义时间段输出2")
                        .Add("Output3", "自定义时间段输出3")
                        .Add("Output4", "自定义时间段输出4")
                        .Add("Output5", "自定义时间段输出5")
                        .Add("Output6", "自定义时间段输出6")
                        ' The three combined-output keys map to baseIndex 1, 2 and 3 in
                        ' TreeViewEvents, one per pair of outputs.
                        .Add("Output1_2", "自定义组合输出1_2")
                        .Add("Output3_4", "自定义组合输出3_4")
                        .Add("Output5_6", "自定义组合输出5_6")

                    End With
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
                    End With
                    .Add("SyncCalibration", "同步校准")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "多机通讯")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "负载控制")
                        .Add("LoadLevels", "负载大小")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    .Add("Expansion", "扩展板E01")
                    With TV.Nodes("Config").Nodes("Expansion").Nodes
                        ' The expansion keys contain spaces and are used only as lookup keys. The
                        ' Select Case strings in TreeViewEvents must match them character for
                        ' character, or the node opens nothing.
                        .Add("Expansion Input 9-16", "开关量输入口")
                        .Add("Expansion Output 11-18", "开关量输出口")
                        .Add("ExpSensor", "模拟量输入口")
                        With TV.Nodes("Config").Nodes("Expansion").Nodes("ExpSensor").Nodes
                            .Add("ExpSensor3", "可编程传感器3")
                            .Add("ExpSensor4", "可编程传感器4")
                            .Add("ExpSensor5", "可编程传感器5")
                            .Add("ExpSensor6", "可编程传感器6")
                        End With
                    End With
                    ' PLC is a leaf with the same text in every language, and its page is obtained
                    ' differently from the others in TreeViewEvents.
                    .Add("PLC", "PLC")

                End With
                ' Monitor is added as the second root and Adjust as the third. The Expand calls at
                ' the end rely on this position.
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "数据显示1")
                    .Add("Electricity Display2", "数据显示2")
                    .Add("ExpansionMonitor", "扩展E01模块")
                    .Add("EventLog", "历史记录")

                End With
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            ' This branch has the same keys and structure as the one above, with only the Text
            ' values changed.
            Case _Language.繁体
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Mains", "市電設置")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市電選項")
                        .Add("MainsVoltage", "市電電壓")
                        .Add("MainsFrequency", "市電頻率")
                        .Add("MainsCurrent", "市電電流/功率")
                        .Add("MainsDecoupling", "市电解列")

                    End With
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("EngineBatteryVoltage", "電池電壓")
                        .Add("EngineRevolvingSpeed", "轉速設置")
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
                        .Add("TemperatureSensor", "溫度傳感器")
                        .Add("PressureSensor", "壓力傳感器")
                        .Add("LevelSensor", "燃油位傳感器")
                        .Add("Programmable1", "可編程傳感器1")
                        .Add("Programmable2", "可編程傳感器2")
                    End With
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "開關量輸出口設置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "开关量輸出口設置")
                        .Add("Output1", "自定義時間段輸出1")
                        .Add("Output2", "自定義時間段輸出2")
                        .Add("Output3", "自定義時間段輸出3")
                        .Add("Output4", "自定義時間段輸出4")
                        .Add("Output5", "自定義時間段輸出5")
                        .Add("Output6", "自定義時間段輸出6")
                        .Add("Output1_2", "自定義組合輸出1_2")
                        .Add("Output3_4", "自定義組合輸出3_4")
                        .Add("Output5_6", "自定義組合輸出5_6")

                    End With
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

                    End With

                    .Add("SyncCalibration", "同步校準")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "多機通訊")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "負載控制")
                        .Add("LoadLevels", "負載大小")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    .Add("Expansion", "擴展板E01")
                    With TV.Nodes("Config").Nodes("Expansion").Nodes
                        .Add("Expansion Input 9-16", "開關量輸入口")
                        .Add("Expansion Output 11-18", "開關量輸出口")
                        .Add("ExpSensor", "模擬量輸入口")
                        With TV.Nodes("Config").Nodes("Expansion").Nodes("ExpSensor").Nodes
                            .Add("ExpSensor3", "可編程傳感器3")
                            .Add("ExpSensor4", "可編程傳感器4")
                            .Add("ExpSensor5", "可編程傳感器5")
                            .Add("ExpSensor6", "可編程傳感器6")
                        End With
                    End With
                    .Add("PLC", "PLC")

                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "數據顯示1")
                    .Add("Electricity Display2", "數據顯示2")
                    .Add("ExpansionMonitor", "擴展E01模塊")
                    .Add("EventLog", "歷史記錄")

                End With
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
            ' This is the fallback for every Language value not matched above, with English
            ' display text and the same keys.
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Mains", "Mains")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "Mains Options")
                        .Add("MainsVoltage", "Mains Voltage")
                        .Add("MainsFrequency", "Mains Frequency")
                        .Add("MainsCurrent", "Mains Current/Power")
                        .Add("MainsDecoupling", "Mains Decoupling")

                    End With
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("EngineBatteryVoltage", "Battery Voltage")
                        .Add("EngineRevolvingSpeed", "Speed Setting")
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
                        .Add("TemperatureSensor", "Temperature Sensor")
                        .Add("PressureSensor", "Pressure Sensor")
                        .Add("LevelSensor", "Fuel Level Sensor")
                        .Add("Programmable1", "Flexible Sensor 1")
                        .Add("Programmable2", "Flexible Sensor 2")
                    End With
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "Relay Outputs")
                        .Add("Output1", "UserDefinedTime1")
                        .Add("Output2", "UserDefinedTime2")
                        .Add("Output3", "UserDefinedTime3")
                        .Add("Output4", "UserDefinedTime4")
                        .Add("Output5", "UserDefinedTime5")
                        .Add("Output6", "UserDefinedTime6")
                        .Add("Output1_2", "UserCombiOutput1-2")
                        .Add("Output3_4", "UserCombiOutput3-4")
                        .Add("Output5_6", "UserCombiOutput5-6")

                    End With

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

                    End With
                    .Add("SyncCalibration", "Sync Calibration")
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "MSC")
                        .Add("SyncControl", "Sync Control")
                        .Add("LoadControl", "Load Control")
                        .Add("LoadLevels", "Load Levels")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    .Add("Expansion", "Expansion E01")
                    With TV.Nodes("Config").Nodes("Expansion").Nodes
                        .Add("Expansion Input 9-16", "Digital Inputs")
                        .Add("Expansion Output 11-18", "Digital Output")
                        .Add("ExpSensor", "Analog Inputs")

                        With TV.Nodes("Config").Nodes("Expansion").Nodes("ExpSensor").Nodes
                            .Add("ExpSensor3", "Flexible Sensor 3")
                            .Add("ExpSensor4", "Flexible Sensor 4")
                            .Add("ExpSensor5", "Flexible Sensor 5")
                            .Add("ExpSensor6", "Flexible Sensor 6")
                        End With
                    End With
                    .Add("PLC", "PLC")

                End With

                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Data Display 1")
                    .Add("Electricity Display2", "Data Display 2")
                    .Add("ExpansionMonitor", "Expansion E01")
                    .Add("EventLog", "Event Log")
                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select

        ' The three Expand calls assume that exactly Config, Monitor and Adjust were added as
        ' roots, in that order. Adding a root before Adjust, or removing one, shifts these indices
        ' or makes Nodes(2) fail.
        TV.EndUpdate()
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' Each rebuild ends with the Config root selected.
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    ''' <summary>
    ''' Replaces the open page with the one mapped to the selected node's Name key. The previous
    ''' page is closed before anything else, so only one page is ever held in fr. The top label
    ''' takes the node text even when the key has no page.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        If fr IsNot Nothing Then fr.Close()
        Common.TopLable.Text = e.Node.Text
        Dim Frm_s As Frm_Out_Relay_Com
        Dim Frm_output As Frm_Config
        Dim Delay_User As Frm_Out_Delay_User

        ' Parent nodes open the same form as their first child. For example, Mains and
        ' MainsOptions both create Frm_Mains, Sensor opens the temperature sensor page, Sync opens
        ' auto sync, and SyncCalibration opens the MSC page.
        Select Case e.Node.Name
            Case "Config"
                fr = New Frm_Module
            Case "Module"
                fr = New Frm_Module
            Case "Mains"
                fr = New Frm_Mains
            Case "MainsOptions"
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
            Case "Engine"
                fr = New Frm_Engine
            Case "EngineOptions"
                fr = New Frm_Engine
            Case "EngineBatteryVoltage"
                fr = New Frm_Engine_V
            Case "EngineRevolvingSpeed"
                fr = New Frm_Engine_R
            Case "Gens"
                fr = New Frm_Gens
            Case "GensOptions"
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
            Case "Sensor"
                fr = New Frm_TemperatureSensor
            Case "TemperatureSensor"
                fr = New Frm_TemperatureSensor
            Case "PressureSensor"
                fr = New Frm_PressureSensor
            Case "LevelSensor"
                fr = New Frm_LevelSensor
            Case "Programmable1"
                fr = New Frm_Programmable1
            Case "Programmable2"
                fr = New Frm_Programmable2
            Case "Input"
                fr = New Frm_Input
            Case "Output"
                fr = New Frm_Output
            Case "OutputOptions"
                fr = New Frm_Output
            ' The six timed outputs share one form class. The output number reaches the form only
            ' as the text of Label16, "1" to "6", set before the form is shown.
            Case "Output1"
                Delay_User = New Frm_Out_Delay_User
                Delay_User.Label16.Text = "1"
                fr = Delay_User
            Case "Output2"
                Delay_User = New Frm_Out_Delay_User
                Delay_User.Label16.Text = "2"
                fr = Delay_User
            Case "Output3"
                Delay_User = New Frm_Out_Delay_User
                Delay_User.Label16.Text = "3"
                fr = Delay_User
            Case "Output4"
                Delay_User = New Frm_Out_Delay_User
                Delay_User.Label16.Text = "4"
                fr = Delay_User
            Case "Output5"
                Delay_User = New Frm_Out_Delay_User
                Delay_User.Label16.Text = "5"
                fr = Delay_User
            Case "Output6"
                Delay_User = New Frm_Out_Delay_User
                Delay_User.Label16.Text = "6"
                fr = Delay_User
            ' The pair is turned into baseIndex as (first output + 1) / 2. Output1_2 gives (1 + 1)
            ' / 2 = 1, Output3_4 gives 2, and Output5_6 gives 3.
            Case "Output1_2"
                Frm_s = New Frm_Out_Relay_Com
                Frm_s.baseIndex = 1
                fr = Frm_s
            Case "Output3_4"
                Frm_s = New Frm_Out_Relay_Com
                Frm_s.baseIndex = 2
                fr = Frm_s
            Case "Output5_6"
                Frm_s = New Frm_Out_Relay_Com
                Frm_s.baseIndex = 3
                fr = Frm_s
            Case "Scheduled Run"
                fr = New Frm_Start
            Case "Scheduled Not Run"
                fr = New Frm_Stop
            Case "Maintenance"
                fr = New Frm_Maintenance
            Case "Monitor"
                fr = New Frm_GenStatus
            Case "GenStatus"
                fr = New Frm_GenStatus
            ' Optional and Optional1 both open configuration index 0, and Optional2 and Optional3
            ' use 1 and 2. indexInt is zero-based while the node keys count from 1.
            Case "Optional"
                Frm_output = New Frm_Config
                Frm_output.indexInt = 0
                fr = Frm_output
            Case "Optional1"
                Frm_output = New Frm_Config
                Frm_output.indexInt = 0
                fr = Frm_output
            Case "Optional2"
                Frm_output = New Frm_Config
                Frm_output.indexInt = 1
                fr = Frm_output
            Case "Optional3"
                Frm_output = New Frm_Config
                Frm_output.indexInt = 2
                fr = Frm_output

            Case "Sync"
                fr = New Frm_1AutoSync
            Case "AutoSync"
                fr = New Frm_1AutoSync
            Case "SyncCheck"
                fr = New Frm_2SyncCheck
            Case "MultiSet"
                fr = New Frm_3MultiSet
            Case "LoadSheddingControl"
                fr = New Frm_4非重要负载设置
            Case "SyncCalibration"
                fr = New Frm_1MSC
            Case "MSC"
                fr = New Frm_1MSC
            Case "SyncControl"
                fr = New Frm_2SyncControl
            Case "LoadControl"
                fr = New Frm_3LoadControl
            Case "LoadLevels"
                fr = New Frm_4LoadLevels
            Case "GOV_AVR"
                fr = New Frm_5GOVAVR
            Case "Expansion"
                fr = New Frm_EXPEnable
            Case "Expansion Input 9-16"
                fr = New Frm_EXPInput9_16
            Case "Expansion Output 11-18"
                fr = New Frm_EXPOutput
            Case "ExpSensor"
                fr = New Frm_ExpProgrammable3
            Case "ExpSensor3"
                fr = New Frm_ExpProgrammable3
            Case "ExpSensor4"
                fr = New Frm_ExpProgrammable4
            Case "ExpSensor5"
                fr = New Frm_ExpProgrammable5
            Case "ExpSensor6"
                fr = New Frm_ExpProgrammable6

            Case "Control"
                fr = New Frm_Control
            Case "Electricity Display"
                fr = New Frm_Electric
            Case "Electricity Display2"
                fr = New Frm_Sync
            Case "ExpansionMonitor"
                fr = New Frm_E01_Monitor
            Case "EventLog"
                fr = New Frm_Event
            Case "TimeAdjust"
                fr = New Frm_TimeAdjust
            Case "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            Case "UserPage"
                fr = New Frm_UserPage_HGM9800N
            ' Frm_PLC is referenced by class name without New. In Visual Basic this uses the
            ' form's default instance, unlike every other case here, which constructs a fresh
            ' form.
            Case "PLC"
                fr = Frm_PLC
            ' An unknown key leaves fr as Nothing. The method then returns after the old page has
            ' already been closed and the title changed, so no page is shown.
            Case Else
                fr = Nothing
        End Select

        If fr Is Nothing Then Exit Sub
        ' Every page gets the same window setup. It is titled with the node text, hosted inside
        ' Common.Frm_MDI without a control box, and maximized, with AutoScroll and grow-and-shrink
        ' sizing set before Show.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        fr.MdiParent = Common.Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()

    End Sub
    ''' <summary>
    ''' Writes the configuration as XML rooted at Controller. Info holds the program version, the
    ''' configuration name and the password flag. Config holds one element per parameter block
    ''' followed by a PLC element. Returns False without touching the disk when the name fails the
    ''' extension test; otherwise it returns True after Flush. Exceptions from the writer are not
    ''' caught and reach the caller.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim n As Integer
        Dim ifOK As Boolean
        Dim myXmlWriSet As Xml.XmlWriterSettings


        n = 0
        ifOK = False
        ' Example: "a.hgm" has length 5, and Mid$ from position Len - 3 = 2 takes the last four
        ' characters, ".hgm". LCase makes the test case-insensitive, so "X.HGM" also passes. Exit
        ' Function returns the default False.
        If Len(FileName) < 5 Then Exit Function
        If Not LCase(Mid$(FileName, Len(FileName) - 3, 4)) = ".hgm" Then Exit Function
        ' ReadValueFlag is cleared here before writing, and only LoadFile sets it back to True.
        ReadValueFlag = False
        ' Setting Enabled to False and then True on the open page raises its EnabledChanged event
        ' twice. fr must reference a live page at this point, because this runs before the file is
        ' created and outside any error handling.
        fr.Enabled = False
        fr.Enabled = True
        myXmlWriSet = New Xml.XmlWriterSettings()
        myXmlWriSet.Indent = True
        ' The Using block disposes the writer, closing the file, even when a write throws partway
        ' through.
        Using myXmlWri As Xml.XmlWriter = Xml.XmlWriter.Create(FileName, myXmlWriSet)
        With myXmlWri

            .WriteStartElement("Controller") '控制器
            .WriteStartElement("Info")  '信息
            .WriteElementString("Version", Application.ProductVersion)  'exe版本
            .WriteElementString("ConName", ContrConfigName)
            ' The flag is stored as 1 or 0, and LoadFile treats only the value 1 as True.
            .WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            .WriteEndElement()

            .WriteStartElement("Config") '参数
            ' Each block becomes an element named by its Name property, with children N0001, N0002
            ' and so on in ConfigList order. LoadBigConfig ignores these child names and reads by
            ' position, so the order of ConfigList is the real file format.
            .WriteStartElement(BigConfig_1000.Name)
            n = 0
            For Each temp As Config In BigConfig_1000.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                ' IndataValue is written as an unsigned integer. LoadBigConfig reads it back
                ' through CUShort, so a stored value above 65535 would make loading that file
                ' fail.
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_1100.Name)
            n = 0
            For Each temp As Config In BigConfig_1100.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()


            .WriteStartElement(BigConfig_1200.Name)
            n = 0
            For Each temp As Config In BigConfig_1200.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_1300.Name)
            n = 0
            For Each temp As Config In BigConfig_1300.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_1400.Name)
            n = 0
            For Each temp As Config In BigConfig_1400.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_1500.Name)
            n = 0
            For Each temp As Config In BigConfig_1500.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_1600.Name)
            n = 0
            For Each temp As Config In BigConfig_1600.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_1900.Name)
            n = 0
            For Each temp As Config In BigConfig_1900.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_2000.Name)
            n = 0
            For Each temp As Config In BigConfig_2000.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_2500.Name)
            n = 0
            For Each temp As Config In BigConfig_2500.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_3000.Name)
            n = 0
            For Each temp As Config In BigConfig_3000.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_4000.Name)
            n = 0
            For Each temp As Config In BigConfig_4000.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_4300.Name)
            n = 0
            For Each temp As Config In BigConfig_4300.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement(BigConfig_5000.Name)
            n = 0
            For Each temp As Config In BigConfig_5000.ConfigList
                n = n + 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CUInt(temp.IndataValue))
                .WriteEndElement()
            Next
            .WriteEndElement()

            ' In the PLC section, Timer and Counter children are numbered from N0000 by array
            ' index, unlike the parameter blocks, which start at N0001. The loader reads both by
            ' position, so the numbering does not affect loading.
            .WriteStartElement("PLC")
            .WriteStartElement("Timer")
            For n = 0 To PLC_Timer_Data.Length - 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CStr(PLC_Timer_Data(n)))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement("Counter")
            For n = 0 To PLC_Counter_Data.Length - 1
                .WriteStartElement("N" & Format(n, "0000"))
                .WriteAttributeString("Value", CStr(PLC_Counter_Data(n)))
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteStartElement("Fun")
            For n = 0 To PLC_Function_Data.Length - 1
                ' Function elements are numbered n + 1, so array index 0 is written as N0001.
                .WriteStartElement("N" & Format(n + 1, "0000"))
                ' At indices 10, 40, 70 and so on up to 580 (every 30th index starting at 10), the
                ' element carries one of twenty display strings instead of the array byte. Index
                ' 10 + 30 × (k - 1) carries string k; for example, index 250 carries string (250 -
                ' 10) / 30 + 1 = 9. LoadPLCConfig relies on the same positions.
                Select Case n
                    Case 10
                        .WriteAttributeString("Value", Config_string.函数1显示字符串)
                    Case 40
                        .WriteAttributeString("Value", Config_string.函数2显示字符串)
                    Case 70
                        .WriteAttributeString("Value", Config_string.函数3显示字符串)
                    Case 100
                        .WriteAttributeString("Value", Config_string.函数4显示字符串)
                    Case 130
                        .WriteAttributeString("Value", Config_string.函数5显示字符串)
                    Case 160
                        .WriteAttributeString("Value", Config_string.函数6显示字符串)
                    Case 190
                        .WriteAttributeString("Value", Config_string.函数7显示字符串)
                    Case 220
                        .WriteAttributeString("Value", Config_string.函数8显示字符串)
                    Case 250
                        .WriteAttributeString("Value", Config_string.函数9显示字符串)
                    Case 280
                        .WriteAttributeString("Value", Config_string.函数10显示字符串)
                    Case 310
                        .WriteAttributeString("Value", Config_string.函数11显示字符串)
                    Case 340
                        .WriteAttributeString("Value", Config_string.函数12显示字符串)
                    Case 370
                        .WriteAttributeString("Value", Config_string.函数13显示字符串)
                    Case 400
                        .WriteAttributeString("Value", Config_string.函数14显示字符串)
                    Case 430
                        .WriteAttributeString("Value", Config_string.函数15显示字符串)
                    Case 460
                        .WriteAttributeString("Value", Config_string.函数16显示字符串)
                    Case 490
                        .WriteAttributeString("Value", Config_string.函数17显示字符串)
                    Case 520
                        .WriteAttributeString("Value", Config_string.函数18显示字符串)
                    Case 550
                        .WriteAttributeString("Value", Config_string.函数19显示字符串)
                    Case 580
                        .WriteAttributeString("Value", Config_string.函数20显示字符串)
                    Case Else
                        .WriteAttributeString("Value", CStr(PLC_Function_Data(n)))
                End Select
                .WriteEndElement()
            Next
            .WriteEndElement()
            ' Amount always records PLC_Count, while Data is written only when PLC_Count is
            ' positive.
            .WriteStartElement("Amount")
            .WriteAttributeString("Value", CStr(PLC_Count))
            .WriteEndElement()
            If PLC_Count > 0 Then
                .WriteStartElement("Data")
                If PLC_Count > 0 Then
                    ' Each byte from TwoToOneArray becomes one child element. LoadPLCConfig reads
                    ' the sequence back as PLC_Count rows of 16 bytes each, so both sides must
                    ' agree on that row layout.
                    Dim tempData() As Byte = TwoToOneArray(PLC_Logic_Data, CShort(PLC_Count))
                    For n = 0 To tempData.Length - 1 '总循环次数
                        .WriteStartElement("N" & Format(n, "0000"))
                        .WriteAttributeString("Value", CStr(tempData(n)))
                        .WriteEndElement()
                    Next
                End If
                .WriteEndElement()
            End If

            ' These closes end PLC, then Config, then Controller. Flush then pushes buffered
            ' output to the file before success is reported.
            .WriteEndElement()

            .WriteEndElement() '参数


            .WriteEndElement() '控制器
            .Flush()
            ifOK = True

        End With
        End Using
        Return ifOK

    End Function
    ''' <summary>
    ''' Reads an .hgm file in SaveFile's layout into the password flag, the parameter blocks and the
    ''' PLC data, and returns True on success. Any exception makes it return False, for example a
    ''' missing IFWriteContrPassword element or a value too large for its target type. Blocks read
    ''' before the failure keep their new values.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim _Xml As Xml.XmlDocument
        Dim temp As Xml.XmlNode

        _Xml = New Xml.XmlDocument
        ' Clearing XmlResolver keeps the document from fetching external DTDs or entities while it
        ' loads.
        _Xml.XmlResolver = Nothing
        Try
            _Xml.Load(FileName)

            ' The descendant path matches the flag wherever it sits. If it is absent, temp is
            ' Nothing and reading InnerText throws, which the Catch turns into False before any
            ' block is touched.
            temp = _Xml.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(temp.InnerText) = 1, True, False)

            ' Each block is located by its Name anywhere in the document. A block absent from the
            ' file is skipped and keeps its current values, so loading an older or smaller file
            ' changes only what it contains.
            LoadBigConfig(BigConfig_1000, _Xml)
            LoadBigConfig(BigConfig_1100, _Xml)

            LoadBigConfig(BigConfig_1200, _Xml)
            LoadBigConfig(BigConfig_1300, _Xml)

            LoadBigConfig(BigConfig_1400, _Xml)
            LoadBigConfig(BigConfig_1500, _Xml)

            LoadBigConfig(BigConfig_1600, _Xml)

            LoadBigConfig(BigConfig_1900, _Xml)
            LoadBigConfig(BigConfig_2000, _Xml)

            LoadBigConfig(BigConfig_2500, _Xml)
            LoadBigConfig(BigConfig_3000, _Xml)

            LoadBigConfig(BigConfig_4000, _Xml)
            LoadBigConfig(BigConfig_4100, _Xml)
            LoadBigConfig(BigConfig_4200, _Xml)
            LoadBigConfig(BigConfig_4300, _Xml)
            LoadBigConfig(BigConfig_5000, _Xml)

            ' PLC data is read after all blocks. ReadValueFlag is set only once everything has
            ' loaded without an exception.
            LoadPLCConfig(_Xml)
            ReadValueFlag = True

            ' As in SaveFile, the open page's Enabled is toggled to raise EnabledChanged. If fr is
            ' Nothing here, this throws and the method returns False even though all data has
            ' already been stored.
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            _Xml = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Copies the PLC section into the PLC arrays by child position, not by child name. Each
    ''' section is found by a descendant search, and a section absent from the file leaves its array
    ''' untouched. Any conversion or index error propagates to LoadFile's Catch.
    ''' </summary>
    Private Sub LoadPLCConfig(ByVal xmlDoc As Xml.XmlDocument)

        Dim temp As Xml.XmlNode
        Dim strValue As String = ""
        Dim nValue As Integer = 0

        '定时器
        nValue = 0
        ' SelectSingleNode returns the first element named Timer in document order. Each child's
        ' Value is stored into PLC_Timer_Data in sequence. A value above 255 throws in CByte, and
        ' more children than the array has slots throws an index error.
        temp = xmlDoc.SelectSingleNode("//Timer")
        If temp IsNot Nothing Then
            For Each item As Xml.XmlNode In temp.ChildNodes
                PLC_Timer_Data(nValue) = CByte(Val(item.Attributes("Value").Value))
                nValue = nValue + 1
            Next
        End If
        nValue = 0
        temp = xmlDoc.SelectSingleNode("//Counter")
        If temp IsNot Nothing Then
            For Each item As Xml.XmlNode In temp.ChildNodes
                PLC_Counter_Data(nValue) = CByte(Val(item.Attributes("Value").Value))
                nValue = nValue + 1
            Next
        End If
        'Fun
        nValue = 0
        temp = xmlDoc.SelectSingleNode("//Fun")
        If temp IsNot Nothing Then
            ' Positions 10, 40, …, 580 restore the twenty display strings at the same positions
            ' SaveFile used. Every other position is parsed into PLC_Function_Data, so the array
            ' bytes at the string positions keep whatever they held before.
            For Each item As Xml.XmlNode In temp.ChildNodes
                strValue = item.Attributes("Value").Value
                Select Case nValue

                    Case 10
                        Config_string.函数1显示字符串 = strValue
                    Case 40
                        Config_string.函数2显示字符串 = strValue
                    Case 70
                        Config_string.函数3显示字符串 = strValue
                    Case 100
                        Config_string.函数4显示字符串 = strValue
                    Case 130
                        Config_string.函数5显示字符串 = strValue
                    Case 160
                        Config_string.函数6显示字符串 = strValue
                    Case 190
                        Config_string.函数7显示字符串 = strValue
                    Case 220
                        Config_string.函数8显示字符串 = strValue
                    Case 250
                        Config_string.函数9显示字符串 = strValue
                    Case 280
                        Config_string.函数10显示字符串 = strValue
                    Case 310
                        Config_string.函数11显示字符串 = strValue
                    Case 340
                        Config_string.函数12显示字符串 = strValue
                    Case 370
                        Config_string.函数13显示字符串 = strValue
                    Case 400
                        Config_string.函数14显示字符串 = strValue
                    Case 430
                        Config_string.函数15显示字符串 = strValue
                    Case 460
                        Config_string.函数16显示字符串 = strValue
                    Case 490
                        Config_string.函数17显示字符串 = strValue
                    Case 520
                        Config_string.函数18显示字符串 = strValue
                    Case 550
                        Config_string.函数19显示字符串 = strValue
                    Case 580
                        Config_string.函数20显示字符串 = strValue
                    Case Else
                        PLC_Function_Data(nValue) = CByte(Val(strValue))
                End Select
                nValue = nValue + 1
            Next
        End If
        'Amount
        temp = xmlDoc.SelectSingleNode("//PLC/Amount")
        ' Amount is read before Data because PLC_Count sizes the buffer below. Without an Amount
        ' element the current PLC_Count is kept and used.
        If temp IsNot Nothing Then
            ' Val reads only a leading number, so a non-numeric Value yields 0, and then the Data
            ' section is skipped.
            strValue = CStr(Val(temp.Attributes("Value").Value))
            PLC_Count = CInt(Val(strValue))

        End If
        temp = xmlDoc.SelectSingleNode("//PLC/Data")
        If temp IsNot Nothing AndAlso PLC_Count > 0 Then
            ' The buffer holds PLC_Count rows of 16 bytes. With PLC_Count = 3 it has 48 slots, and
            ' row 2, column 5 later comes from slot 2 × 16 + 5 = 37.
            Dim tempArr((PLC_Count) * 16 - 1) As Byte
            Dim n As Integer
            Dim m As UShort
            nValue = 0
            For Each item As Xml.XmlNode In temp.ChildNodes

                strValue = CStr(Val(item.Attributes("Value").Value))

                ' Children beyond the buffer are ignored. If the file has fewer, the remaining
                ' slots stay 0 and are still copied, so short data zeroes the tail of those rows.
                If nValue = tempArr.Length Or nValue > tempArr.Length Then
                    Exit For
                End If
                tempArr(nValue) = CByte(Val(strValue))
                nValue = nValue + 1

            Next
            ' Only rows 0 to PLC_Count - 1 of PLC_Logic_Data are overwritten, and any rows beyond
            ' them keep their previous bytes.
            For n = 0 To PLC_Count - 1
                For m = 0 To 15
                    PLC_Logic_Data(n, m) = tempArr(n * 16 + m)
                Next
            Next

        End If

    End Sub
    ''' <summary>
    ''' Fills BigCon.ConfigList in order from the children of the first element named BigCon.Name,
    ''' without checking the child names. Extra children are ignored, and missing ones leave the
    ''' rest of the list unchanged. A value outside 0 to 65535, including a negative one, throws
    ''' from CUShort and ends LoadFile with False.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As Xml.XmlDocument)
        Dim n As Integer
        n = 0
        Dim Temp As Xml.XmlNode
        Temp = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If Temp Is Nothing Then Exit Sub
        For Each item As Xml.XmlNode In Temp.ChildNodes
            If n > BigCon.ConfigList.Count - 1 Then Exit Sub
            BigCon.ConfigList(n).IndataValue = CUShort(Val(item.Attributes("Value").Value))
            n = n + 1
        Next
    End Sub
    ''' <summary>
    ''' Runs the base class cycle first and then Main_BigCycle, on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub
    ''' <summary>
    ''' Parses fixed-width numeric text into the first two parameter blocks, then saves them to a
    ''' new .hgm file beside Filename. Everything else currently in memory is saved along with them.
    ''' Returns SaveFile's result, or False when a field cannot be converted; items converted before
    ''' a failure keep their new values.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            For i As Integer = 0 To BigConfig_1000.ConfigList.Count - 1
                ' Field i of the first block is the five characters starting at 1-based position
                ' 11 + 5 × i. So item 0 comes from characters 11 to 15 and item 1 from 16 to 20.
                BigConfig_1000.ConfigList(i).IndataValue = CUShort(Val(Mid$(tempStr, i * 5 + 11, 5)))
            Next
            For i As Integer = 0 To BigConfig_1100.ConfigList.Count - 1
                ' The second block is offset by 110 fields. Its item 0 starts at (0 + 110) × 5 +
                ' 11 = 561, directly after 110 five-character fields in the first layout.
                BigConfig_1100.ConfigList(i).IndataValue = CUShort(Val(Mid$(tempStr, (i + 110) * 5 + 11, 5)))
            Next
            ' The last four characters of Filename are dropped whatever they are. For "cfg.txt"
            ' the candidates are cfg_1.hgm, cfg_2.hgm and so on, and the first name not already on
            ' disk is used, so no existing file is overwritten by this loop's choice.
            Dim tempFileName As String = Mid$(Filename, 1, Filename.Length - 4)
            Dim index As Integer = 1
            Do While System.IO.File.Exists(tempFileName & "_" & index & ".hgm")
                index = index + 1
            Loop

            ' The generated name always ends in .hgm and is longer than five characters, so
            ' SaveFile's name check passes and its own result decides the return value.
            If SaveFile(tempFileName & "_" & index & ".hgm") Then Return True
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
