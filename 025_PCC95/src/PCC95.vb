' Adapts the shared Common controller base to one controller model. It builds the navigation tree,
' opens the matching configuration or monitoring form when a node is selected, and saves and loads
' the whole configuration as an indented XML file ending in .hgm. Tree nodes are keyed by fixed
' names that are the same in every language, and TreeViewEvents dispatches on those keys, so
' LoadTree and TreeViewEvents must change together. The current form is held in fr and replaced on
' each selection. Configuration lives in BigConfigList and the PLC_* arrays, which SaveFile writes
' and LoadFile, LoadBigConfig and LoadPLCConfig read back by position rather than by element name.
Imports System.IO
Imports NorleNix
Imports NorleNix.Language

Public Class PCC95
  Inherits Common

  ''' <summary>
  ''' Sets the names, initialises values, PLC data and curve points, clears the password state and
  ''' starts a background thread for FontDic.initDic. When ifSetContrName is False, ContrConfigName
  ''' keeps whatever value it already had, while ContrMonitorName is always set to _Name.
  ''' </summary>
  Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)

    If ifSetContrName = True Then ContrConfigName = _Name
    ContrMonitorName = _Name

    ' The three initialisation calls run in this order on every construction, before any tree or
    ' form is built.
    Initvalue_PCC95.SetInitvalue()

    Mod_PLCReadWrite.InitPLC()
    Mod_SersorPoint.Initial_CurvePoint()

    ' A fresh instance starts with an empty password and the write flag off; LoadFile later
    ' restores the flag from a file.
    TempContrPassword = ""
    IFWriteContrPassword = False

    ComCmd.ReadUnicode = True

    ' The thread is started but never joined, so the constructor returns without waiting for
    ' initDic to finish.
    Dim InitDicThr As New System.Threading.Thread(AddressOf FontDic.initDic)
    InitDicThr.Start()

  End Sub

  ''' <summary>
  ''' Rebuilds the tree from scratch in the current Language. Every branch uses the same keys and
  ''' structure and differs only in display text, and any language other than Simplified or
  ''' Traditional gets the English labels.
  ''' </summary>
  Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)

    PLC_Define.InitPLCAlarmStr()

    ' Clearing comes first so the old nodes are discarded; BeginUpdate and EndUpdate suppress
    ' repainting while the many Add calls run.
    TV.Nodes.Clear()
    TV.BeginUpdate()

    '==========Config========================================================
    Select Case Language
      Case _Language.Simplified
        TV.Nodes.Add("Config", "模块配置")
        ' Each Add takes a key, then a text. Child groups are found again through TV.Nodes(key),
        ' so a parent must be added before its With block looks it up, and keys must match the
        ' Case labels in TreeViewEvents exactly.
        With TV.Nodes("Config").Nodes
          .Add("Module", "模块设置")
          .Add("Bus", "母排设置")
          With TV.Nodes("Config").Nodes("Bus").Nodes 'Bus

            .Add("BusOptions", "母排选项")
            .Add("BusVoltage", "母排电压")
            .Add("BusFrequency", "母排频率")

          End With

          .Add("Timer", "定时器设置")
          .Add("Battery", "供电电池电压设置")
          .Add("BMS", "BMS")
          .Add("PCS", "PCS")
          With TV.Nodes("Config").Nodes("PCS").Nodes 'PCS

            .Add("PCSOptions", "PCS选项")
            .Add("PCSVoltage", "PCS电压")
            .Add("PCSFrequency", "PCS频率")

            ' LoadCurrent and LoadPower sit under PCS but open their own forms by key.
            .Add("LoadCurrent", "电流")
            .Add("LoadPower", "功率")



          End With
          .Add("Switch", "开关设置")

          .Add("Sensor", "模拟传感器设置")
          With TV.Nodes("Config").Nodes("Sensor").Nodes    'Sensor

            .Add("Programmable1", "可编程传感器1")
            .Add("Programmable2", "可编程传感器2")
            .Add("Programmable3", "可编程传感器3")
            .Add("Programmable4", "可编程传感器4")
            .Add("Programmable5", "可编程传感器5")

          End With

          .Add("Input", "开关量输入口设置")
          .Add("Output", "开关量输出口设置")
          With TV.Nodes("Config").Nodes("Output").Nodes  'Output

            .Add("OutputOptions", "开关量输出口设置")
            .Add("Output1", "自定义时间段输出1")
            .Add("Output2", "自定义时间段输出2")
            .Add("Output3", "自定义时间段输出3")
            .Add("Output4", "自定义时间段输出4")
            .Add("Output5", "自定义时间段输出5")
            .Add("Output6", "自定义时间段输出6")
            ' Combined nodes pair consecutive outputs; TreeViewEvents turns Output1_2, Output3_4
            ' and Output5_6 into baseIndex 1, 2 and 3.
            .Add("Output1_2", "自定义组合输出1-2")
            .Add("Output3_4", "自定义组合输出3-4")
            .Add("Output5_6", "自定义组合输出5-6")

          End With

          .Add("Optional", "选择性配置")

          With TV.Nodes("Config").Nodes("Optional").Nodes   'Optional
            .Add("Optional1", "配置1")
            .Add("Optional2", "配置2")
            .Add("Optional3", "配置3")
          End With

          .Add("PowerSet", "功率控制")

          With TV.Nodes("Config").Nodes("PowerSet").Nodes   'PowerSet
            .Add("SyncCheck", "同步检测")
            .Add("PowerControl", "功率控制")
            .Add("MultiSet", "多机通讯")
          End With

          .Add("PLC", "PLC")


        End With


        TV.Nodes.Add("Monitor", "模块监控")
        With TV.Nodes("Monitor").Nodes
          .Add("Control", "远程控制")


          .Add("GenStatus", "数据显示1")
          ' This key contains a space, and TreeViewEvents matches it with the same space.
          .Add("Electricity Display", "数据显示2")


          .Add("EventLog", "历史记录")
          .Add("DataAnalysis", "数据分析")
          .Add("RunData", "运行数据监控")

        End With
        TV.Nodes.Add("Adjust", "数据校准")
        With TV.Nodes("Adjust").Nodes
          .Add("TimeAdjust", "日期/时间及累计数据")

        End With

      ' The Traditional branch mirrors the Simplified branch node for node, with the same keys.
      Case _Language.Traditional
        TV.Nodes.Add("Config", "模塊配置")
        With TV.Nodes("Config").Nodes
          .Add("Module", "模塊設置")
          .Add("Bus", "母排設置")
          With TV.Nodes("Config").Nodes("Bus").Nodes 'Bus

            .Add("BusOptions", "母排選項")
            .Add("BusVoltage", "母排電壓")
            .Add("BusFrequency", "母排頻率")


          End With

          .Add("Timer", "定時器設置")
          .Add("Battery", "供電電池電壓設置")
          .Add("BMS", "BMS")
          .Add("PCS", "PCS")
          With TV.Nodes("Config").Nodes("PCS").Nodes 'PCS

            .Add("PCSOptions", "PCS選項")
            .Add("PCSVoltage", "PCS電壓")
            .Add("PCSFrequency", "PCS頻率")

            .Add("LoadCurrent", "電流")
            .Add("LoadPower", "功率")


          End With
          .Add("Switch", "開關設置")

          .Add("Sensor", "模擬傳感器設置")
          With TV.Nodes("Config").Nodes("Sensor").Nodes    'Sensor

            .Add("Programmable1", "可編程傳感器1")
            .Add("Programmable2", "可編程傳感器2")
            .Add("Programmable3", "可編程傳感器3")
            .Add("Programmable4", "可編程傳感器4")
            .Add("Programmable5", "可編程傳感器5")

          End With

          .Add("Input", "開關量輸入口設置")
          .Add("Output", "開關量輸出口設置")
          With TV.Nodes("Config").Nodes("Output").Nodes  'Output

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

          .Add("Optional", "選擇性配置")

          With TV.Nodes("Config").Nodes("Optional").Nodes   'Optional
            .Add("Optional1", "配置1")
            .Add("Optional2", "配置2")
            .Add("Optional3", "配置3")
          End With
          .Add("PowerSet", "功率控制")

          With TV.Nodes("Config").Nodes("PowerSet").Nodes   'PowerSet
            .Add("SyncCheck", "同步檢測")
            .Add("PowerControl", "功率控制")
            .Add("MultiSet", "多機通訊")
          End With
          .Add("PLC", "PLC")
        End With


        TV.Nodes.Add("Monitor", "模塊監控")
        With TV.Nodes("Monitor").Nodes
          .Add("Control", "遠程控制")


          .Add("GenStatus", "數據顯示1")
          .Add("Electricity Display", "數據顯示2")

          .Add("EventLog", "歷史記錄")
          .Add("DataAnalysis", "數據分析")
          .Add("RunData", "運行數據監控")

        End With
        TV.Nodes.Add("Adjust", "數據校準")
        With TV.Nodes("Adjust").Nodes
          .Add("TimeAdjust", "日期/時間及累計數據")

        End With
      ' Fallback branch for every other language, using English text with the same keys.
      Case Else
        TV.Nodes.Add("Config", "Module")
        With TV.Nodes("Config").Nodes
          .Add("Module", "Module")
          .Add("Bus", "Bus")
          With TV.Nodes("Config").Nodes("Bus").Nodes 'Bus
            .Add("BusOptions", "Bus Options")
            .Add("BusVoltage", "Bus Voltage")
            .Add("BusFrequency", "Bus Frequency")
          End With

          .Add("Timer", "Timers")
          .Add("Battery", "Supply Voltage")
          .Add("BMS", "BMS")
          .Add("PCS", "PCS")
          With TV.Nodes("Config").Nodes("PCS").Nodes 'PCS
            .Add("PCSOptions", "PCS Options")
            .Add("PCSVoltage", "PCS Voltage")
            .Add("PCSFrequency", "PCS Frequency")

            .Add("LoadCurrent", "Current")
            .Add("LoadPower", "Power")
          End With
          .Add("Switch", "Switch")

          .Add("Sensor", "Sensor")
          With TV.Nodes("Config").Nodes("Sensor").Nodes    'Sensor

            .Add("Programmable1", "Flexible Sensor 1")
            .Add("Programmable2", "Flexible Sensor 2")
            .Add("Programmable3", "Flexible Sensor 3")
            .Add("Programmable4", "Flexible Sensor 4")
            .Add("Programmable5", "Flexible Sensor 5")

          End With

          .Add("Input", "Digital Input")
          .Add("Output", "Digital Output")
          With TV.Nodes("Config").Nodes("Output").Nodes  'Output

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


          .Add("Optional", "Alternative Config")

          With TV.Nodes("Config").Nodes("Optional").Nodes   'Optional
            .Add("Optional1", "Alternative Configeration 1")
            .Add("Optional2", "Alternative Configeration 2")
            .Add("Optional3", "Alternative Configeration 3")
          End With

          .Add("PowerSet", "Power Control")

          With TV.Nodes("Config").Nodes("PowerSet").Nodes   'PowerSet
            .Add("SyncCheck", "Check Sync")
            .Add("PowerControl", "Power Control")
            .Add("MultiSet", "MSC")
          End With
          .Add("PLC", "PLC")
        End With

        TV.Nodes.Add("Monitor", "Module Monitoring")
        With TV.Nodes("Monitor").Nodes
          .Add("Control", "Control")


          .Add("GenStatus", "Data Display 1")
          .Add("Electricity Display", "Data Display 2")

          .Add("EventLog", "Event Log")
          .Add("DataAnalysis", "Data Analysis")
          .Add("RunData", "Running Data")

        End With
        TV.Nodes.Add("Adjust", "Module Calibrate")
        With TV.Nodes("Adjust").Nodes
          .Add("TimeAdjust", "Date/Time and Accumulation")

        End With

    End Select
    TV.EndUpdate()

    ' These three Expand calls rely on each branch adding exactly three roots, Config, Monitor and
    ' Adjust, in that order.
    TV.Nodes(0).Expand()
    TV.Nodes(1).Expand()
    TV.Nodes(2).Expand()

    ' Selecting the Config root makes it current; in TreeViewEvents the Config key opens the same
    ' page as Module.
    TV.SelectedNode = TV.Nodes(0)


  End Sub


  ''' <summary>
  ''' Shows one MDI child per selection. The previous form is closed first, a new one is chosen by
  ''' the node's key, and the shared layout settings are applied before Show. Parent nodes open the
  ''' same page as their first child; for example, Bus and BusOptions both open Frm_Bus.
  ''' </summary>
  Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

    If fr IsNot Nothing Then
      fr.Close()
    End If

    ' tmpSubType stays empty here, so captions equal the node text.
    Dim tmpSubType As String = ""

    Select Case e.Node.Name
      Case "Config", "Module"
        fr = New Frm_Module()
      Case "Bus", "BusOptions"
        fr = New Frm_Bus()
      Case "BusVoltage"
        fr = New Frm_Bus_V()
      Case "BusFrequency"
        fr = New Frm_Bus_F()
      Case "Timer"
        fr = New Frm_Timer()
      Case "Battery", "Battery"
        fr = New Frm_Battery_Volt()
      Case "BMS"
        fr = New Frm_BMS()
      Case "PCS", "PCSOptions"
        fr = New Frm_PCS()
      Case "PCSVoltage"
        fr = New Frm_PCS_V()
      Case "PCSFrequency"
        fr = New Frm_PCS_F()
      Case "LoadCurrent"
        fr = New Frm_Load_A()
      Case "LoadPower"
        fr = New Frm_Load_kW()
      Case "Switch"
        fr = New Frm_Switch()
      ' SensorType is set before the form is constructed, so the value is already in place while
      ' the form builds and loads.
      Case "Sensor", "Programmable1"
        SensorType = _SensorType.NormalSensor
        fr = New Frm_Programmable1()
      Case "Programmable2"
        SensorType = _SensorType.NormalSensor
        fr = New Frm_Programmable2()
      Case "Programmable3"
        SensorType = _SensorType.NormalSensor
        fr = New Frm_Programmable3()
      Case "Programmable4"
        SensorType = _SensorType.NormalSensor
        fr = New Frm_Programmable4()
      Case "Programmable5"
        SensorType = _SensorType.NormalSensor
        fr = New Frm_Programmable5()
      Case "Input"
        fr = New Frm_Input()
      Case "MoreInput"
        fr = New Frm_MoreInput()
      Case "Output", "OutputOptions"
        fr = New Frm_Output()
      ' Output1 to Output6 share one form class; the digit written into Label16 is what tells the
      ' instances apart.
      Case "Output1"
        Dim f As Frm_Out_Delay_User = New Frm_Out_Delay_User()
        f.Label16.Text = "1"
        fr = f
      Case "Output2"
        Dim f As Frm_Out_Delay_User = New Frm_Out_Delay_User()
        f.Label16.Text = "2"
        fr = f
      Case "Output3"
        Dim f As Frm_Out_Delay_User = New Frm_Out_Delay_User()
        f.Label16.Text = "3"
        fr = f
      Case "Output4"
        Dim f As Frm_Out_Delay_User = New Frm_Out_Delay_User()
        f.Label16.Text = "4"
        fr = f
      Case "Output5"
        Dim f As Frm_Out_Delay_User = New Frm_Out_Delay_User()
        f.Label16.Text = "5"
        fr = f
      Case "Output6"
        Dim f As Frm_Out_Delay_User = New Frm_Out_Delay_User()
        f.Label16.Text = "6"
        fr = f
      ' baseIndex k selects the pair of outputs 2k-1 and 2k, so Output3_4 gives 2.
      Case "Output1_2"
        Dim f As Frm_Out_Relay_Com = New Frm_Out_Relay_Com()
        f.baseIndex = 1
        fr = f
      Case "Output3_4"
        Dim f As Frm_Out_Relay_Com = New Frm_Out_Relay_Com()
        f.baseIndex = 2
        fr = f
      Case "Output5_6"
        Dim f As Frm_Out_Relay_Com = New Frm_Out_Relay_Com()
        f.baseIndex = 3
        fr = f
      Case "Monitor", "GenStatus"
        fr = New Frm_GenStatus
      ' indexInt is zero-based: Optional1 to Optional3 map to 0, 1 and 2.
      Case "Optional", "Optional1"
        Dim f As Frm_Config = New Frm_Config()
        f.indexInt = 0
        fr = f
      Case "Optional2"
        Dim f As Frm_Config = New Frm_Config()
        f.indexInt = 1
        fr = f
      Case "Optional3"
        Dim f As Frm_Config = New Frm_Config()
        f.indexInt = 2
        fr = f
      Case "PowerSet", "SyncCheck"
        fr = New Frm_SyncCheck
      Case "PowerControl"
        fr = New Frm_PowerControl
      Case "MultiSet"
        fr = New Frm_MultiSet
      Case "Control"
        fr = New Frm_Control()
      Case "Electricity Display"
        fr = New Frm_Monitor1()
      Case "EventLog"
        fr = New Frm_Event
      Case "DataAnalysis"
        fr = New Frm_DataAnalysis
      Case "RunData"

        fr = New Frm_RunData
      Case "TimeAdjust", "Adjust"
        fr = New Frm_TimeAdjust()
      Case "DataAdjust"
        fr = New Frm_Calibrate_VoltCurrent
      Case "UserPage"

        fr = New Frm_UserPage_HGM9800N
      Case "DefXY"
        fr = New Frm_DefXY
      ' Unlike the other cases, this assigns Frm_PLC itself rather than constructing a new form.
      Case "PLC"
        fr = Frm_PLC
      Case "NetWork"
        fr = New Frm_Network

      ' Unknown keys leave fr as Nothing, so only the top label changes and no form opens.
      Case Else
        fr = Nothing
    End Select

    TopLable.Text = e.Node.Text & tmpSubType
    If fr IsNot Nothing Then
      fr.Text = e.Node.Text & tmpSubType
      fr.AutoScroll = True
      fr.AutoSize = True
      fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
      ' Each page is a maximized MDI child of Frm_MDI with no control box.
      fr.MdiParent = Frm_MDI
      fr.ControlBox = False
      fr.WindowState = Windows.Forms.FormWindowState.Maximized

      fr.Show()
    End If

  End Sub

  ''' <summary>
  ''' Writes the configuration as indented XML and returns True only after the writer has flushed. A
  ''' name that fails the extension test returns False without touching any file. Writer exceptions
  ''' are not caught here, but the Using block still disposes the writer before they propagate.
  ''' </summary>
  Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
    Dim IndexInt As Integer = 0
    Dim OK As Boolean = False

    ' At least five characters are required: one name character plus .hgm.
    If Len(FileName) < 5 Then Return OK

    ' Mid from Len-3 takes the last four characters; for a.hgm that is positions 2 to 5, giving
    ' .hgm, and LCase lets .HGM pass too.
    If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return OK

    ' ReadValueFlag is cleared before the open form is disabled and re-enabled, and each change of
    ' Enabled raises the form's EnabledChanged event. LoadFile uses the same toggle with the flag
    ' set to True.
    ReadValueFlag = False
    fr.Enabled = False
    fr.Enabled = True

    Dim setting As New System.Xml.XmlWriterSettings
    setting.Indent = True
    Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, setting)
      ' The layout is Controller, then Info, then Config. The PLC element is written inside
      ' Config, because Config is only closed after PLC.
      writer.WriteStartElement("Controller")

      writer.WriteStartElement("Info")
      writer.WriteElementString("Version", Application.ProductVersion)
      writer.WriteElementString("ConName", ContrConfigName)
      ' The flag is stored as 1 or 0; LoadFile treats only 1 as True.
      writer.WriteElementString("IFWriteContrPassword", CStr(IIf(IFWriteContrPassword, 1, 0))) '是否有密码刷写标志
      writer.WriteEndElement()

      writer.WriteStartElement("Config")

      For Each BigCon As BigConfig In BigConfigList
        writer.WriteStartElement(BigCon.Name)
        IndexInt = 0
        ' Config children are numbered from N0001 because IndexInt is incremented before the
        ' write, so the third entry becomes N0003. LoadBigConfig ignores these names and relies on
        ' order only.
        For Each con As Config In BigCon.ConfigList
          IndexInt = IndexInt + 1
          writer.WriteStartElement("N" & Format(IndexInt, "0000"))
          ' Values are written as unsigned integers, but LoadBigConfig reads them back with
          ' CUShort, so a stored value above 65535 makes loading fail.
          writer.WriteAttributeString("Value", CStr(CUInt(con.IndataValue)))
          writer.WriteEndElement()
        Next
        writer.WriteEndElement()

      Next

      writer.WriteStartElement("PLC")

      'Timer
      writer.WriteStartElement("Timer")
      ' Timer, Counter, CycleTimer, CommRT and CustomDis entries are numbered from N0000, while
      ' Fun starts at N0001. The loaders ignore the numbers, so only element order matters.
      For IndexInt = 0 To PLC_Timer_Data.Length - 1
        writer.WriteStartElement("N" & Format(IndexInt, "0000"))
        writer.WriteAttributeString("Value", PLC_Timer_Data(IndexInt))
        writer.WriteEndElement()
      Next
      writer.WriteEndElement()
      'COunter
      writer.WriteStartElement("Counter")
      For IndexInt = 0 To PLC_Counter_Data.Length - 1
        writer.WriteStartElement("N" & Format(IndexInt, "0000"))
        writer.WriteAttributeString("Value", PLC_Counter_Data(IndexInt))
        writer.WriteEndElement()
      Next
      writer.WriteEndElement()
      'FUn
      writer.WriteStartElement("Fun")
      For IndexInt = 0 To PLC_Function_Data.Length - 1
        writer.WriteStartElement("N" & Format(IndexInt + 1, "0000"))
        writer.WriteAttributeString("Value", PLC_Function_Data(IndexInt))
        writer.WriteEndElement()
      Next
      writer.WriteEndElement()
      '循环定时器
      writer.WriteStartElement("CycleTimer")
      For IndexInt = 0 To PLC_CycleTimer_Data.Length - 1
        writer.WriteStartElement("N" & Format(IndexInt, "0000"))
        writer.WriteAttributeString("Value", PLC_CycleTimer_Data(IndexInt))
        writer.WriteEndElement()
      Next
      writer.WriteEndElement()
      '联机共享控制字
      writer.WriteStartElement("CommRT")
      For IndexInt = 0 To PLC_CommRT_Data.Length - 1
        writer.WriteStartElement("N" & Format(IndexInt, "0000"))
        writer.WriteAttributeString("Value", PLC_CommRT_Data(IndexInt))
        writer.WriteEndElement()
      Next
      writer.WriteEndElement()
      '本机显示
      writer.WriteStartElement("CustomDis")
      For IndexInt = 0 To PLC_CustomDis_Data.Length - 1
        writer.WriteStartElement("N" & Format(IndexInt, "0000"))
        writer.WriteAttributeString("Value", PLC_CustomDis_Data(IndexInt))
        writer.WriteEndElement()
      Next
      writer.WriteEndElement()

      ' Amount is written even when it is zero, because LoadPLCConfig sizes the logic buffer from
      ' it before reading Data.
      writer.WriteStartElement("Amount")
      writer.WriteAttributeString("Value", CStr(PLC_Count))
      writer.WriteEndElement()

      If PLC_Count > 0 Then
        writer.WriteStartElement("Data")


        If PLC_Count > 0 Then
          ' The two-dimensional logic table is flattened into one byte array; LoadPLCConfig
          ' rebuilds it as PLC_Count rows of 16 bytes in row order.
          Dim temp() As Byte = TwoToOneArray(PLC_Logic_Data, CShort(PLC_Count))
          For IndexInt = 0 To temp.Length - 1
            writer.WriteStartElement("N" & Format(IndexInt, "0000"))
            writer.WriteAttributeString("Value", temp(IndexInt))
            writer.WriteEndElement()
          Next
        End If
        writer.WriteEndElement()
      End If

      writer.WriteEndElement() 'End Of PLC
      writer.WriteEndElement() 'End Of Config
      writer.WriteEndElement() 'End of Controller

      ' OK becomes True only after Flush, so a failure inside the block never returns True.
      writer.Flush()
      OK = True

    End Using

    Return OK
  End Function

  ''' <summary>
  ''' Loads a file written by SaveFile: the password flag first, then each BigConfig in
  ''' BigConfigList, then the PLC sections. Any exception returns False, including a missing
  ''' IFWriteContrPassword element, since reading InnerText of Nothing throws. Values applied before
  ''' the failure stay applied, and Version and ConName are not read back.
  ''' </summary>
  Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
    Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument()

    Try

      xmlDoc.Load(FileName)
      Dim Node As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword") '是否有密码刷写标志
      ' Val turns the text into a number; only 1 sets the flag, so 0, blank text or any other
      ' value clears it.
      IFWriteContrPassword = CBool(IIf(Val(Node.InnerText) = 1, True, False))
      For Each BigCon As BigConfig In BigConfigList
        LoadBigConfig(BigCon, xmlDoc)
      Next

      LoadPLCConfig(xmlDoc)

      ' The flag is set to True before the Enabled toggle, so whatever the open form does on that
      ' change sees the loaded state.
      ReadValueFlag = True
      fr.Enabled = False
      fr.Enabled = True
      Return True
    Catch ex As Exception
      LoadFile = False
    Finally
      xmlDoc = Nothing
    End Try

  End Function

  ''' <summary>
  ''' Copies each PLC section back into its array by child position, ignoring element names. CByte
  ''' throws for values above 255, and indexing throws when a section has more children than its
  ''' array; both end in LoadFile's catch. A missing section leaves its array unchanged.
  ''' </summary>
  Private Sub LoadPLCConfig(ByVal xmlDoc As Xml.XmlDocument)

    Dim IndexStr As String = ""
    Dim IndexInt As Integer = 0

    Dim Node As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//Timer")
    If Node IsNot Nothing Then
      For Each cn As Xml.XmlNode In Node.ChildNodes
        PLC_Timer_Data(IndexInt) = CByte(Val(cn.Attributes("Value").Value))
        IndexInt = IndexInt + 1
      Next

    End If

    IndexInt = 0
    Node = xmlDoc.SelectSingleNode("//Counter")
    If Node IsNot Nothing Then
      For Each CN As Xml.XmlNode In Node.ChildNodes
        PLC_Counter_Data(IndexInt) = CByte(Val(CN.Attributes("Value").Value))
        IndexInt = IndexInt + 1
      Next
    End If

    IndexInt = 0
    Node = xmlDoc.SelectSingleNode("//Fun")
    If Node IsNot Nothing Then
      For Each CN As Xml.XmlNode In Node.ChildNodes
        IndexStr = CN.Attributes("Value").Value

        PLC_Function_Data(IndexInt) = CByte(Val(IndexStr))
        IndexInt = IndexInt + 1
      Next
    End If


    IndexInt = 0
    Node = xmlDoc.SelectSingleNode("//CycleTimer")
    If Node IsNot Nothing Then
      For Each cn As Xml.XmlNode In Node.ChildNodes
        PLC_CycleTimer_Data(IndexInt) = CByte(Val(cn.Attributes("Value").Value))
        IndexInt = IndexInt + 1
      Next
    End If

    IndexInt = 0
    Node = xmlDoc.SelectSingleNode("//CommRT")
    If Node IsNot Nothing Then
      For Each cn As Xml.XmlNode In Node.ChildNodes
        PLC_CommRT_Data(IndexInt) = CByte(Val(cn.Attributes("Value").Value))
        IndexInt = IndexInt + 1
      Next
    End If


    IndexInt = 0
    Node = xmlDoc.SelectSingleNode("//CustomDis")
    If Node IsNot Nothing Then
      For Each cn As Xml.XmlNode In Node.ChildNodes
        PLC_CustomDis_Data(IndexInt) = CByte(Val(cn.Attributes("Value").Value))
        IndexInt = IndexInt + 1
      Next
    End If

    ' Amount must be read before Data because the logic buffer is sized from PLC_Count; if Amount
    ' is missing, the previous count is kept.
    Node = xmlDoc.SelectSingleNode("//PLC/Amount")
    If Node IsNot Nothing Then
      IndexStr = CStr(Val(Node.Attributes("Value").Value))
      PLC_Count = CInt(Val(IndexStr))

    End If


    Node = xmlDoc.SelectSingleNode("//PLC/Data")
    If Node IsNot Nothing Then
      If PLC_Count > 0 Then
        ' Each logic row holds 16 bytes; with PLC_Count = 2 the buffer has 32 entries and row 1
        ' takes temp(16) to temp(31).
        Dim temp(PLC_Count * 16 - 1) As Byte


        IndexInt = 0
        For Each cn As Xml.XmlNode In Node.ChildNodes
          IndexStr = CStr(Val(cn.Attributes("Value").Value))
          ' Children beyond the buffer are dropped. With fewer children, the rest of the buffer
          ' stays zero, and those zeros are still copied into the table.
          If IndexInt = temp.Length Or IndexInt > temp.Length Then
            Exit For
          End If

          temp(IndexInt) = CByte(Val(IndexStr))
          IndexInt = IndexInt + 1
        Next

        ' Rows are rebuilt in the same row order the flat array uses, at index J*16 + I.
        For J As Integer = 0 To PLC_Count - 1
          For I As UInt16 = 0 To 15
            PLC_Logic_Data(J, I) = temp(J * 16 + I)
          Next
        Next

      End If
    End If

  End Sub

  ''' <summary>
  ''' Finds the element named after BigCon and assigns its children's Value attributes to ConfigList
  ''' in order. A missing element leaves every value unchanged, extra children are ignored, and with
  ''' fewer children the remaining entries keep their current values.
  ''' </summary>
  Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As Xml.XmlDocument)

    Dim IndexInt As Integer = 0

    Dim Node As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
    If Node Is Nothing Then Exit Sub
    For Each cn As Xml.XmlNode In Node.ChildNodes
      If IndexInt > BigCon.ConfigList.Count - 1 Then Exit Sub
      ' Val gives 0 for non-numeric text; CUShort throws for negative values or values above
      ' 65535.
      BigCon.ConfigList(IndexInt).IndataValue = CUShort(Val(cn.Attributes("Value").Value))
      IndexInt = IndexInt + 1
    Next

  End Sub


  ''' <summary>
  ''' Runs the base class cycle first, then this model's own cycle, on every call.
  ''' </summary>
  Public Overrides Sub Main_Cycle()
    MyBase.Main_Cycle()

    WorkMain_PCC95.Main_BigCycle()
  End Sub


  ''' <summary>
  ''' Reads two groups of values from tempStr, a record of fixed five-character numeric fields, into
  ''' the Bus and Timer configs. It then saves the current state through SaveFile to a new numbered
  ''' .hgm file beside Filename. Any exception returns False.
  ''' </summary>
  Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean


    Try
      Dim I As Integer = 0

      For I = 0 To Define_PCC95.BigConfig_Bus.ConfigList.Count - 1
        ' Field k begins at character k*5 + 11, so the first two fields are skipped. Bus entry 0
        ' reads characters 11 to 15, and Val returns 0 for blank text or a slice past the end.
        Define_PCC95.BigConfig_Bus.ConfigList(I).IndataValue = CUInt(Val(Mid(tempStr, I * 5 + 5 * 2 + 1, 5)))
      Next


      For I = 0 To Define_PCC95.BigConfig_Timer.ConfigList.Count - 1
        ' Timer entries start 110 fields further on, so Timer entry 0 reads characters 561 to 565.
        Define_PCC95.BigConfig_Timer.ConfigList(I).IndataValue = CUInt(Val(Mid(tempStr, (I + 110) * 5 + 5 * 2 + 1, 5)))
      Next

      ' Cutting the last four characters assumes a dot plus a three-letter extension; old.cfg
      ' becomes old.
      Dim tempstr2 As String = Mid(Filename, 1, Filename.Length - 4) '去掉扩展名


      ' The first free suffix wins: old_1.hgm, or old_2.hgm if that file exists. If all 10000
      ' names exist, the loop ends and the function returns its default False.
      For I = 1 To 10000
        If File.Exists(tempstr2 & "_" & CStr(I) & ".hgm") = False Then
          'Save新文件
          If SaveFile(tempstr2 & "_" & CStr(I) & ".hgm") = True Then
            Return True
          Else
            Return False
          End If
        End If

      Next
    Catch ex As Exception
      Return False
    End Try

  End Function


End Class
