' Adapts the shared Common controller base to one controller family. It builds the navigation
' tree, opens the matching settings or monitoring form when a node is chosen, and moves the
' parameter tables held in Define_7100N to and from .hgm XML files. LoadTree creates node keys,
' and TreeViewEvents switches on exactly those keys, so the two must use the same strings.
' SaveFile writes each BigConfig section as numbered elements plus a block of named strings;
' LoadFile reads them back by section name and by element position. ConvertConfigFile fills two
' sections from a fixed-width text record and then reuses SaveFile, and the shared fr form
' reference is replaced on each tree selection and toggled after save and load.
Imports System.Threading
Imports System.Windows.Forms
Imports System.Math
Imports System.IO
Imports System.IO.Ports
Imports System.Xml
Imports System.Collections.Generic
Imports NorleNix

Public Class HGM7100N
    Inherits Common

    ''' <summary>
    ''' Sets up a controller instance. _Name always becomes the monitor name, but becomes the config
    ''' name only when ifSetContrName is True. Initial values and sensor curve points are then
    ''' prepared before any form or file call uses them.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New()
        ' With ifSetContrName False, the ContrConfigName already held by the base is kept.
        ' LoadTree tests that name for "HGM7120N", so it decides whether the Mains branch appears.
        If ifSetContrName = True Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        ' Default parameter values are loaded at construction, so a later SaveFile without a prior
        ' LoadFile writes these defaults.
        Call Initvalue_7100N.SetInitvalue()
        ' Only when ComStyle is 4 is Mod_HTTP.ReadConfig_OK_Flag cleared here; every other
        ' ComStyle leaves that flag as it was.
        If ComStyle = 4 Then
            Mod_HTTP.ReadConfig_OK_Flag = False
        End If
        Call Mod_SersorPoint.Initial_CurvePoint()
        ' ComCmd is switched to Unicode reading for this controller type.
        ComCmd.ReadUnicode = True


    End Sub

#Region "7100配置"
    ''' <summary>
    ''' Rebuilds the whole navigation tree from scratch in one of three label languages. Each node
    ''' is added as (key, text): the key becomes the node's Name, which TreeViewEvents matches, and
    ''' the text is only what the user sees.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        Dim list As TreeNodeCollection

        ' Language 0 gives simplified Chinese labels, 2 gives traditional Chinese, and any other
        ' value gives English. The keys are the same in every branch, so form dispatch does not
        ' depend on the language.
        Select Case Language
            Case 0
                TV.Nodes.Add("Config", "模块配置")
                ' list is the child collection of the Config root. Nodes added through it are
                ' later found again by key through TV.Nodes("Config").Nodes(...) to attach their
                ' own children.
                list = TV.Nodes("Config").Nodes
                ' The Mains branch and its three leaves exist only when the config name is exactly
                ' "HGM7120N". Added first, it becomes the first child under Config.
                If ContrConfigName = "HGM7120N" Then
                    list.Add("Mains", "市电设置")
                    ' Looking a node up by key here relies on the key having just been added. If
                    ' the key were misspelled, the lookup would return Nothing and the With block
                    ' would fail.
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市电选项")
                        .Add("MainsVoltage", "市电电压")
                        .Add("MainsFrequency", "市电频率")
                    End With
                End If


                ' Nodes without children, such as Timer, open their own form directly. Parent
                ' nodes below open the same form as their first child.
                list.Add("Timer", "定时器设置")
                list.Add("Engine", "发动机设置")
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineOptions", "发动机选项")
                    .Add("EngineBatteryVoltage", "发动机电池电压")
                    .Add("EngineRevolvingSpeed", "转速设置")

                End With
                list.Add("Gens", "发电机设置")
                With TV.Nodes("Config").Nodes("Gens").Nodes
                    .Add("GensOptions", "发电机选项")
                    .Add("GensVoltage", "发电机电压")
                    .Add("GensFrequency", "发电机频率")
                End With

                list.Add("LoadSet", "负载设置")
                With TV.Nodes("Config").Nodes("LoadSet").Nodes
                    .Add("Load", "负载")
                    .Add("DummyLoad", "虚拟负载")

                End With
                list.Add("Switch", "开关设置")
                list.Add("Sensor", "模拟传感器设置")
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "压力传感器")
                    .Add("LevelSensor", "燃油位传感器")
                    .Add("Programmable1", "可编程传感器1")
                    .Add("Programmable2", "可编程传感器2")
                End With
                list.Add("Input", "开关量输入口设置")
                list.Add("Output", "继电器输出口设置")
                With TV.Nodes("Config").Nodes("Output").Nodes
                    .Add("OutputOptions", "继电器输出口设置")
                    ' Output1 to Output6 all open one shared form type; TreeViewEvents tells them
                    ' apart by the digit in the key.
                    .Add("Output1", "自定义时间段输出1")
                    .Add("Output2", "自定义时间段输出2")
                    .Add("Output3", "自定义时间段输出3")
                    .Add("Output4", "自定义时间段输出4")
                    .Add("Output5", "自定义时间段输出5")
                    .Add("Output6", "自定义时间段输出6")
                    ' The three combined-output keys are pairs of adjacent outputs, and
                    ' TreeViewEvents maps them to baseIndex 1, 2 and 3.
                    .Add("Output1_2", "自定义组合输出1_2")
                    .Add("Output3_4", "自定义组合输出3_4")
                    .Add("Output5_6", "自定义组合输出5_6")

                End With

                list.Add("Module", "模块设置")
                list.Add("Scheduled Run", "定时开机设置")
                list.Add("Maintenance", "维护设置")
                list.Add("Scheduled Not Run", "定时不开机设置")
                list.Add("Optional", "选择性配置")

                ' Three alternative-config leaves; TreeViewEvents turns Optional1..Optional3 into
                ' zero-based indexes 0..2.
                With TV.Nodes("Config").Nodes("Optional").Nodes
                    .Add("Optional1", "配置1")
                    .Add("Optional2", "配置2")
                    .Add("Optional3", "配置3")
                End With
                list.Add("MasterSlave", "主备循环开机设置")
                list.Add("NetWork", "网络设置")
                list.Add("Cloud", "云设置")

                ' From here the Monitor and Adjust roots are added through TV.Nodes directly, so
                ' list is no longer needed.
                list = Nothing
                ' Monitor is the second root node, and its children cover live status, control,
                ' electrical readings, event history and data analysis.
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "电量显示")
                    .Add("EventLog", "历史记录")
                    .Add("EventLog1", "数据分析")
                End With

                ' Adjust is the third and last root. LoadTree's closing lines depend on there
                ' being exactly three roots.
                TV.Nodes.Add("Adjust", "数据校准")

                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            ' Same keys and layout as the simplified branch, with traditional Chinese labels.
            Case 2
                TV.Nodes.Add("Config", "模塊配置")
                list = TV.Nodes("Config").Nodes
                If ContrConfigName = "HGM7120N" Then
                    list.Add("Mains", "市電設置")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市電選項")
                        .Add("MainsVoltage", "市電電壓")
                        .Add("MainsFrequency", "市電頻率")
                    End With
                End If


                list.Add("Timer", "定時器設置")
                list.Add("Engine", "發動機設置")
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineOptions", "發動機選項")
                    .Add("EngineBatteryVoltage", "發動機電池電壓")
                    .Add("EngineRevolvingSpeed", "轉速設置")

                End With
                list.Add("Gens", "發電機設置")
                With TV.Nodes("Config").Nodes("Gens").Nodes
                    .Add("GensOptions", "發電機選項")
                    .Add("GensVoltage", "發電機電壓")
                    .Add("GensFrequency", "發電機頻率")
                End With

                list.Add("LoadSet", "負載設置")
                With TV.Nodes("Config").Nodes("LoadSet").Nodes
                    .Add("Load", "負載")
                    .Add("DummyLoad", "虛擬負載")

                End With
                list.Add("Switch", "開關設置")
                list.Add("Sensor", "模擬傳感器設置")
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "壓力傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                    .Add("Programmable1", "可編程傳感器1")
                    .Add("Programmable2", "可編程傳感器2")
                End With
                list.Add("Input", "開關量輸入口設置")
                list.Add("Output", "繼電器輸出口設置")
                With TV.Nodes("Config").Nodes("Output").Nodes
                    .Add("OutputOptions", "繼電器輸出口設置")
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

                list.Add("Module", "模塊設置")
                list.Add("Scheduled Run", "定時開機設置")
                list.Add("Maintenance", "維護設置")
                list.Add("Scheduled Not Run", "定時不開機設置")
                list.Add("Optional", "選擇性配置")

                With TV.Nodes("Config").Nodes("Optional").Nodes
                    .Add("Optional1", "配置1")
                    .Add("Optional2", "配置2")
                    .Add("Optional3", "配置3")
                End With
                list.Add("MasterSlave", "主備循環開機設置")
                list.Add("NetWork", "網絡設置")
                list.Add("Cloud", "雲設置")


                list = Nothing
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "電量顯示")
                    .Add("EventLog", "歷史記錄")
                    .Add("EventLog1", "數據分析")
                End With


                TV.Nodes.Add("Adjust", "數據校準")

                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
            ' Any language value other than 0 or 2 falls here and gets English labels with the
            ' identical key set.
            Case Else
                TV.Nodes.Add("Config", "Module")
                list = TV.Nodes("Config").Nodes
                If ContrConfigName = "HGM7120N" Then
                    list.Add("Mains", "Mains")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "Mains Options")
                        .Add("MainsVoltage", "Mains Voltage")
                        .Add("MainsFrequency", "Mains Frequency")
                    End With
                End If
                list.Add("Timer", "Timers")
                list.Add("Engine", "Engine")
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineOptions", "Engine Options")
                    .Add("EngineBatteryVoltage", "Engine's Battery Voltage")
                    .Add("EngineRevolvingSpeed", "Engine's Rated Speed")

                End With
                list.Add("Gens", "Generator")
                With TV.Nodes("Config").Nodes("Gens").Nodes
                    .Add("GensOptions", "Generator Options")
                    .Add("GensVoltage", "Generator Voltage")
                    .Add("GensFrequency", "Generator Frequency")
                End With

                list.Add("LoadSet", "Load")
                With TV.Nodes("Config").Nodes("LoadSet").Nodes
                    .Add("Load", "Load")
                    .Add("DummyLoad", "Dummy Load")
                End With

                list.Add("Switch", "Switch")
                list.Add("Sensor", "Sensor")
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "Pressure Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                    .Add("Programmable1", "Programmable1 Sensor 1")
                    .Add("Programmable2", "Programmable1 Sensor 2")
                End With

                list.Add("Input", "Digital Inputs")
                list.Add("Output", "Relay Outputs")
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
                list.Add("Module", "Module Settings")
                list.Add("Scheduled Run", "Scheduled Run")

                list.Add("Maintenance", "Maintenance")
                list.Add("Scheduled Not Run", "Scheduled Not Run")
                list.Add("Optional", "Alternative Config")
                With TV.Nodes("Config").Nodes("Optional").Nodes
                    .Add("Optional1", "Alternative Config 1")
                    .Add("Optional2", "Alternative Config 2")
                    .Add("Optional3", "Alternative Config 3")
                End With
                list.Add("MasterSlave", "Master Or Slave")
                list.Add("NetWork", "NetWork")
                list.Add("Cloud", "Cloud")

                list = Nothing
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                    .Add("EventLog1", "Data Analysis")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")

                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With

        End Select
        ' Each branch adds exactly three roots (Config, Monitor, Adjust), so indexes 0 to 2 are
        ' valid and all three are shown expanded.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' Selecting the Config root raises the TreeView's selection events; in TreeViewEvents the
        ' "Config" key opens Frm_Module, so a form is shown as soon as the tree is built.
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    ''' <summary>
    ''' Responds to a tree selection by closing the current child form and opening the one mapped to
    ''' the selected node's key. fr is shared with the base class, so SaveFile and LoadFile later
    ''' act on whichever form this method left open.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        ' The previous form is closed before the key is examined, so at most one child form is
        ' open. An unmapped key therefore leaves the work area empty.
        If Not fr Is Nothing Then
            fr.Close()
        End If

        ' The header label shows the node text even when no form is opened for that node.
        TopLable.Text = e.Node.Text
        ' Dispatch uses Name, which is the key given in LoadTree, not the visible text. Renaming a
        ' label is harmless, but renaming a key breaks this mapping.
        Select Case e.Node.Name

            ' Parent nodes open the same form as their first child; for example "Engine" and
            ' "EngineOptions" both open Frm_Engine.
            Case "Config", "Module"
                fr = New Frm_Module()
            ' Mains keys only exist in the tree when the config name is "HGM7120N", so these cases
            ' are reached only for that model.
            Case "Mains", "MainsOptions"
                fr = New Frm_Mains()
            Case "MainsVoltage"
                fr = New Frm_Mains_V()
            Case "MainsFrequency"
                fr = New Frm_Mains_F()
            Case "Gens", "GensOptions"
                fr = New Frm_Gens()
            Case "GensVoltage"
                fr = New Frm_Gens_V()
            Case "GensFrequency"
                fr = New Frm_Gens_F()
            Case "Timer"
                fr = New Frm_Timer()

            Case "Engine", "EngineOptions"
                fr = New Frm_Engine()
            Case "EngineBatteryVoltage"
                fr = New Frm_Engine_V()
            Case "EngineRevolvingSpeed"
                fr = New Frm_Engine_R()
            Case "LoadSet", "Load"
                fr = New Frm_Loads()
            Case "DummyLoad"
                fr = New Frm_5DummyLoad()
            Case "Switch"
                fr = New Frm_Switch()
            Case "Sensor", "TemperatureSensor"
                fr = New Frm_TemperatureSensor()
            Case "PressureSensor"
                fr = New Frm_PressureSensor()
            Case "LevelSensor"
                fr = New Frm_LevelSensor()
            Case "Programmable1"
                fr = New Frm_Programmable1()
            Case "Programmable2"
                fr = New Frm_Programmable2()
            Case "Input"
                fr = New Frm_Input()
            Case "Output", "OutputOptions"
                fr = New Frm_Output()

            ' The six timed outputs share Frm_Out_Delay_User. The output number reaches the form
            ' only through Label16's text, "1" to "6", which is set before Show so the form sees
            ' it when it loads.
            Case "Output1"
                Dim m As New Frm_Out_Delay_User()
                m.Label16.Text = "1"
                fr = m
            Case "Output2"
                Dim m As New Frm_Out_Delay_User()
                m.Label16.Text = "2"
                fr = m
            Case "Output3"
                Dim m As New Frm_Out_Delay_User()
                m.Label16.Text = "3"
                fr = m
            Case "Output4"
                Dim m As New Frm_Out_Delay_User()
                m.Label16.Text = "4"
                fr = m
            Case "Output5"
                Dim m As New Frm_Out_Delay_User()
                m.Label16.Text = "5"
                fr = m
            Case "Output6"
                Dim m As New Frm_Out_Delay_User()
                m.Label16.Text = "6"
                fr = m
            ' Combined outputs pass a pair index rather than an output number: Output1_2 gives 1,
            ' Output3_4 gives 2, and Output5_6 gives 3.
            Case "Output1_2"
                Dim m As New Frm_Out_Relay_Com()
                m.baseIndex = 1
                fr = m
            Case "Output3_4"
                Dim m As New Frm_Out_Relay_Com()
                m.baseIndex = 2
                fr = m
            Case "Output5_6"
                Dim m As New Frm_Out_Relay_Com()
                m.baseIndex = 3
                fr = m
            Case "Scheduled Run"
                fr = New Frm_Start()
            Case "Scheduled Not Run"
                fr = New Frm_Stop()
            Case "Maintenance"
                fr = New Frm_Maintenance()
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus()
            ' indexInt is zero-based, so Optional1 gives 0 and Optional3 gives 2. The parent
            ' "Optional" node opens the first configuration.
            Case "Optional1", "Optional"
                Dim m As New Frm_OptionalConfig()
                m.indexInt = 0
                fr = m
            Case "Optional2"
                Dim m As New Frm_OptionalConfig()
                m.indexInt = 1
                fr = m
            Case "Optional3"
                Dim m As New Frm_OptionalConfig()
                m.indexInt = 2
                fr = m
            Case "MasterSlave"
                fr = New Frm_MasterAndSlaver()
            Case "NetWork"
                fr = New Frm_Network()
            Case "Cloud"
                fr = New Frm_Cloud()
            Case "Control"
                fr = New Frm_Control()
            Case "Electricity Display"
                fr = New Frm_Electric()
            Case "EventLog"
                fr = New Frm_Event()
            Case "EventLog1"
                fr = New Frm_DataAnalysis()
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust()
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent()
            Case "UserPage"
                fr = New Frm_UserPage_HGM7100N()
            ' Any key not listed leaves fr as Nothing. The check below then returns without
            ' showing anything.
            Case Else
                fr = Nothing
        End Select
        If fr Is Nothing Then
            Exit Sub
        End If
        ' The caption repeats the node text, so it follows the language chosen in LoadTree.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ' Each form becomes an MDI child of Frm_MDI, maximized and without window buttons, so it
        ' fills the main window's client area until another node is selected.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

#End Region

#Region "CONFIG"
    ''' <summary>
    ''' Writes every parameter section and string setting to an XML .hgm file. It returns True only
    ''' when the whole document has been written. A name that fails the extension check returns
    ''' False without touching the disk, and writer exceptions are not caught here, so they reach
    ''' the caller.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim SetCount As Integer = 0
        Dim Re As Boolean = False
        ' The name needs at least five characters and must end in ".hgm" in any letter case. For
        ' "a.HGM", Len is 5, Mid(FileName, 2, 4) is ".HGM", and LCase makes it match.
        If Len(FileName) >= 5 Then
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) = ".hgm" Then

                ' ReadValueFlag is cleared and the open form's Enabled property is toggled, which
                ' raises its EnabledChanged event twice. Any handler on that form runs with the
                ' flag False before the tables are written; LoadFile repeats this with the flag
                ' True.
                Define_7100N.ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ' Indentation only affects readability; LoadFile ignores the whitespace it adds.
                Dim settings As New XmlWriterSettings()
                ' In this example I want to indent the XML tree so it is more readable.
                settings.Indent = True
                ' XmlWriter.Create replaces any existing file of that name. The Using block
                ' disposes the writer and releases the file even if a later write throws.
                Using writer As XmlWriter = XmlWriter.Create(FileName, settings)
                    ' The document layout is Controller > Info (version, config name, password
                    ' flag) followed by Controller > Config (one element per parameter section,
                    ' then Config_字串).
                    writer.WriteStartElement("Controller")
                    writer.WriteStartElement("Info")
                    ' Version and ConName are written for reference, but LoadFile reads only
                    ' IFWriteContrPassword from this Info block.
                    writer.WriteElementString("Version", Application.ProductVersion)
                    writer.WriteElementString("ConName", Common.ContrConfigName)
                    ' The Boolean is stored as 1 or 0; LoadFile treats only a numeric value of 1
                    ' as True.
                    writer.WriteElementString("IFWriteContrPassword", CStr(IIf(Define_7100N.IFWriteContrPassword = True, 1, 0)))
                    writer.WriteEndElement()


                    writer.WriteStartElement("Config")


                    '-------参数---------
                    '定时器
                    writer.WriteStartElement(Define_7100N.BigConfig_1000.Name)
                    ' SetCount restarts at 0 for each section, so every section numbers its
                    ' entries from N0001. The numbers only record order: LoadBigConfig assigns
                    ' values by position and ignores element names.
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1000.ConfigList
                        SetCount = SetCount + 1
                        ' Format pads the counter to four digits: entry 1 becomes "N0001" and
                        ' entry 37 becomes "N0037".
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        ' Each entry stores only its current IndataValue as text. The position
                        ' inside the section is what ties it back to the same ConfigList item on
                        ' load.
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    '发动机信息
                    writer.WriteStartElement(Define_7100N.BigConfig_1100.Name)
                    ' Each following section repeats the same pattern. Its element name comes from
                    ' the BigConfig's Name, and LoadFile finds it again by that name.
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1100.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    '发电机信息
                    writer.WriteStartElement(Define_7100N.BigConfig_1200.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1200.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()


                    '负载
                    writer.WriteStartElement(Define_7100N.BigConfig_1300.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1300.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    '开关


                    writer.WriteStartElement(Define_7100N.BigConfig_1400.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1400.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    '模拟传感器
                    writer.WriteStartElement(Define_7100N.BigConfig_1500.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1500.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                    '模拟传感器曲线
                    writer.WriteStartElement(Define_7100N.BigConfig_1600.Name)
                    ' The curve section is saved like the others, as a flat list of values in
                    ' ConfigList order.
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1600.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                    '开关量输入口

                    writer.WriteStartElement(Define_7100N.BigConfig_1900.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_1900.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()


                    '输出继电器

                    writer.WriteStartElement(Define_7100N.BigConfig_2000.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_2000.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    '模块
                    writer.WriteStartElement(Define_7100N.BigConfig_2500.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_2500.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                    '备用配置
                    writer.WriteStartElement(Define_7100N.BigConfig_3000.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_3000.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    ' Sections 4000 to 4700 follow the same scheme. LoadFile must list every
                    ' section written here, or its values are saved but never read back.
                    writer.WriteStartElement(Define_7100N.BigConfig_4000.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_4000.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(Define_7100N.BigConfig_4100.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_4100.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(Define_7100N.BigConfig_4200.Name)
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_4200.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(Define_7100N.BigConfig_4500.Name)   ''主备循环
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_4500.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(Define_7100N.BigConfig_4600.Name)   ''主备循环
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_4600.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(Define_7100N.BigConfig_4700.Name)   ''云
                    SetCount = 0
                    For Each itm As Config In Define_7100N.BigConfig_4700.ConfigList
                        SetCount = SetCount + 1
                        writer.WriteStartElement("N" + Format(SetCount, "0000"))
                        writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    '字符串
                    writer.WriteStartElement("Config_字串")
                    ' The strings block stores named text settings rather than numbered values.
                    ' Concatenating with "" turns a Nothing value into an empty attribute instead
                    ' of passing Nothing to the writer.
                    writer.WriteStartElement("传感器4字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.传感器4字符串)
                    writer.WriteEndElement()

                    writer.WriteStartElement("传感器5字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.传感器5字符串)
                    writer.WriteEndElement()


                    ' Each of the seven digital-input display strings gets its own named element;
                    ' LoadStringConfig matches them by these exact names.
                    writer.WriteStartElement("开关量输入口1显示字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.开关量输入口1显示字符串)
                    writer.WriteEndElement()
                    writer.WriteStartElement("开关量输入口2显示字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.开关量输入口2显示字符串)
                    writer.WriteEndElement()

                    writer.WriteStartElement("开关量输入口3显示字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.开关量输入口3显示字符串)
                    writer.WriteEndElement()

                    writer.WriteStartElement("开关量输入口4显示字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.开关量输入口4显示字符串)
                    writer.WriteEndElement()
                    writer.WriteStartElement("开关量输入口5显示字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.开关量输入口5显示字符串)
                    writer.WriteEndElement()
                    writer.WriteStartElement("开关量输入口6显示字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.开关量输入口6显示字符串)
                    writer.WriteEndElement()
                    writer.WriteStartElement("开关量输入口7显示字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.开关量输入口7显示字符串)
                    writer.WriteEndElement()

                    writer.WriteStartElement("维护警告字符串")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.维护警告字符串)
                    writer.WriteEndElement()

                    ' The cloud settings are saved as plain attribute text, in the same way as the
                    ' other strings.
                    writer.WriteStartElement("云服务站点名")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.云服务站点名)
                    writer.WriteEndElement()

                    writer.WriteStartElement("云服务域名地址")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.云服务域名地址)
                    writer.WriteEndElement()

                    writer.WriteStartElement("云服务密码")
                    writer.WriteAttributeString("Value", "" & Define_7100N.Config_string.云服务密码)
                    writer.WriteEndElement()

                    ' The three end calls close, in order, Config_字串, Config and Controller.
                    ' Removing one would leave the XML unbalanced.
                    writer.WriteEndElement()

                    writer.WriteEndElement()

                    writer.WriteEndElement()
                    ' Flush pushes buffered output to the file before the result is marked as
                    ' successful.
                    writer.Flush()
                    ' Re becomes True only after every element has been written. Any exception
                    ' above leaves the method without returning a value.
                    Re = True

                End Using
            End If

        End If
        ' False here means the name failed the length or extension check, and no file was created.
        Return Re
    End Function
    ''' <summary>
    ''' Reads an .hgm file back into the Define_7100N tables and strings. Any exception, from a
    ''' missing file, malformed XML, a missing password node or a bad number, is caught, and the
    ''' method returns False.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As XmlDocument = New XmlDocument()
        Try
            ' XmlDocument.Load throws for a missing or unreadable file or invalid XML. That lands
            ' in the Catch block before any table has changed.
            xmlDoc.Load(FileName)
            ' If the file has no IFWriteContrPassword element, xmlnode is Nothing and the next
            ' line throws. The load then fails before any section is read.
            Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val parses the leading number: "1" gives True, while "0", "" or any other value
            ' gives False.
            Define_7100N.IFWriteContrPassword = CBool(IIf(Val(xmlnode.InnerText) = 1, True, False))
            ' Sections are found by name, so their order in the file does not matter. A missing
            ' section leaves that table unchanged. If an exception occurs partway through, the
            ' sections already loaded keep their new values and the method still returns False.
            LoadBigConfig(Define_7100N.BigConfig_1000, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_1100, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_1200, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_1300, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_1400, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_1500, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_1600, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_1900, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_2000, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_2500, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_3000, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_4000, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_4100, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_4200, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_4500, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_4600, xmlDoc)
            LoadBigConfig(Define_7100N.BigConfig_4700, xmlDoc)
            ' Named strings are loaded last, after all numeric sections.
            LoadStringConfig(xmlDoc)
            ' The flag is set to True and the open form's Enabled property is toggled, which
            ' raises EnabledChanged twice so any handler on that form runs after the new values
            ' are in place.
            Define_7100N.ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            ' The exception is discarded; callers only learn that loading failed, not why.
            Return False
        Finally
            xmlDoc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Copies one section's values into BigCon.ConfigList by position. The first child element
    ''' fills item 0, the second fills item 1, and so on, whatever the element names are.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        Dim SubNode As XmlNode
        ' The "//" XPath searches the whole document and takes the first element with this name. A
        ' section that is absent leaves the list untouched.
        Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlnode Is Nothing Then
            Exit Sub
        End If
        For Each SubNode In xmlnode.ChildNodes
            ' Surplus elements are ignored. With a 10-item list and 12 elements, only the first 10
            ' are used; with only 8 elements, items 8 and 9 keep their previous values.
            If i > BigCon.ConfigList.Count - 1 Then
                Exit Sub
            End If

            ' Val reads the leading number and gives 0 for non-numeric text, so "12x" becomes 12.
            ' CUShort throws for values outside 0 to 65535, and a missing Value attribute also
            ' throws; either exception ends the whole LoadFile call.
            BigCon.ConfigList(i).IndataValue = CUShort(Val(SubNode.Attributes("Value").Value))
            i = i + 1
        Next
    End Sub
    ''' <summary>
    ''' Loads the named string settings. Matching is by element name, so order does not matter,
    ''' unknown names are skipped, and any string absent from the file keeps its current value.
    ''' </summary>
    Private Sub LoadStringConfig(ByVal xmlDoc As XmlDocument)

        Dim i As Integer = 0
        Dim SubNode As XmlNode
        Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//Config_字串")
        If xmlnode Is Nothing Then
            Exit Sub
        End If
        ' A listed element without a Value attribute throws here, and that exception ends LoadFile
        ' with False.
        For Each SubNode In xmlnode.ChildNodes
            Select Case SubNode.Name
                Case "传感器4字符串"
                    Define_7100N.Config_string.传感器4字符串 = SubNode.Attributes("Value").Value
                Case "传感器5字符串"
                    Define_7100N.Config_string.传感器5字符串 = SubNode.Attributes("Value").Value
                Case "开关量输入口1显示字符串"
                    Define_7100N.Config_string.开关量输入口1显示字符串 = SubNode.Attributes("Value").Value
                Case "开关量输入口2显示字符串"
                    Define_7100N.Config_string.开关量输入口2显示字符串 = SubNode.Attributes("Value").Value
                Case "开关量输入口3显示字符串"
                    Define_7100N.Config_string.开关量输入口3显示字符串 = SubNode.Attributes("Value").Value
                Case "开关量输入口4显示字符串"
                    Define_7100N.Config_string.开关量输入口4显示字符串 = SubNode.Attributes("Value").Value
                Case "开关量输入口5显示字符串"
                    Define_7100N.Config_string.开关量输入口5显示字符串 = SubNode.Attributes("Value").Value
                Case "开关量输入口6显示字符串"
                    Define_7100N.Config_string.开关量输入口6显示字符串 = SubNode.Attributes("Value").Value
                Case "开关量输入口7显示字符串"
                    Define_7100N.Config_string.开关量输入口7显示字符串 = SubNode.Attributes("Value").Value
                Case "维护警告字符串"
                    Define_7100N.Config_string.维护警告字符串 = SubNode.Attributes("Value").Value
                Case "云服务站点名"
                    Define_7100N.Config_string.云服务站点名 = SubNode.Attributes("Value").Value
                Case "云服务域名地址"
                    Define_7100N.Config_string.云服务域名地址 = SubNode.Attributes("Value").Value
                Case "云服务密码"
                    Define_7100N.Config_string.云服务密码 = SubNode.Attributes("Value").Value
            End Select

            i = i + 1
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Each cycle runs the base class's work first and then this controller's own cycle in
    ''' WorkMain_7100N.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_7100N.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Fills the first two parameter sections from a fixed-width text record, then saves the full
    ''' configuration as a new .hgm file next to Filename. It returns SaveFile's result, or False if
    ''' any step throws.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Dim i As Integer
        Try
            ' Each value is a 5-character field, with the first field starting at character 11
            ' (Mid is 1-based). Item 0 reads characters 11 to 15 and item 1 reads 16 to 20. A
            ' field past the end of tempStr reads as "" and becomes 0.
            For i = 0 To Define_7100N.BigConfig_1000.ConfigList.Count - 1
                Define_7100N.BigConfig_1000.ConfigList(i).IndataValue = CInt(Val(Mid(tempStr, i * 5 + 11, 5)))
            Next
            For i = 0 To Define_7100N.BigConfig_1100.ConfigList.Count - 1
                ' The second section's fields start 110 fields later: item 0 reads from character
                ' (0 + 110) * 5 + 11 = 561. Its fields therefore follow the 110 field positions
                ' reserved for the first section.
                Define_7100N.BigConfig_1100.ConfigList(i).IndataValue = CInt(Val(Mid(tempStr, (i + 110) * 5 + 11, 5)))
            Next

            Dim exName As String
            ' The last four characters are assumed to be the extension and are removed: "old.cfg"
            ' becomes "old". A name shorter than four characters makes Mid throw, and the method
            ' returns False.
            exName = Mid(Filename, 1, Filename.Length - 4)
            i = 1
            ' The suffix counts up until it finds a name not in use, so nothing is overwritten:
            ' with old_1.hgm already present, the file becomes old_2.hgm.
            While (File.Exists(exName & "_" & i & ".hgm"))
                i = i + 1
            End While


            ' The generated name ends in ".hgm", so it passes SaveFile's extension check. Every
            ' section is written, not only the two filled above; the others keep their current
            ' values.
            If SaveFile(exName & "_" & i & ".hgm") Then

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Parse, naming and save failures all end here; the caller sees only False.
            Return False
        End Try

    End Function


End Class
