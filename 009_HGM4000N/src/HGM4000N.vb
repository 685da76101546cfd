' Adapts the shared Common controller framework to the HGM4000N family. It builds the navigation
' tree, opens the matching editing form and moves configuration between the global BigConfig
' blocks and .hgm XML files. Tree node keys stay the same in every language, and TreeViewEvents
' maps those keys to forms held in the shared fr field, closing the previous form first. SaveFile
' writes each block's IndataValue values as numbered elements, and LoadFile reads them back
' through LoadBigConfig, shifting one block by one entry for older files. ConvertConfigFile parses
' a fixed-width text record into two blocks and then saves it through SaveFile under a new
' numbered name.
Imports System.Xml
Imports NorleNix

Public Class HGM4000N
    Inherits Common

    ''' <summary>
    ''' With ifSetContrName False, only the monitor name changes, so the configuration name set
    ''' earlier is kept. Defaults are loaded into the blocks on every construction. When ComStyle is
    ''' 4, Mod_HTTP.ReadConfig_OK_Flag is cleared.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Initvalue_4000N.SetInitvalue()
        If ComStyle = 4 Then
            Mod_HTTP.ReadConfig_OK_Flag = False
        End If
    End Sub
    ''' <summary>
    ''' 装载TreeView控件
    ''' </summary>
    ''' <param name="TV"></param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()


        ' Each branch adds the same node keys in the same order and only the displayed text
        ' differs, so TreeViewEvents and the TV.Nodes key lookups below work in every language.
        Select Case Language
            Case _Language.中文
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    ' The Mains page is offered only when the configuration name is exactly
                    ' HGM4020N/NC/CAN. Other models get no Mains node and so cannot open
                    ' Frm_Mains_4000N from the tree.
                    If ContrConfigName = "HGM4020N/NC/CAN" Then
                        .Add("Mains", "市电")
                    End If
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                End With
                ' This lookup by key needs the Sensor node, so Sensor must stay in the list added
                ' just above.
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "压力传感器")
                    .Add("LevelSensor", "燃油位传感器")
                    .Add("FlexibleSensor", "可编程传感器")
                End With

                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Electricity Display", "电量显示")
                    .Add("EventLog", "历史记录")
                End With
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            Case _Language.繁体中文
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    If ContrConfigName = "HGM4020N/NC/CAN" Then
                        .Add("Mains", "市電")
                    End If
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Maintenance", "維護設置")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "壓力傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                    .Add("FlexibleSensor", "可編程傳感器")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Electricity Display", "電量顯示")
                    .Add("EventLog", "歷史記錄")
                End With
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
                Case Else
                    TV.Nodes.Add("Config", "Module")
                    With TV.Nodes("Config").Nodes
                        .Add("Module", "Module Settings")
                        If ContrConfigName = "HGM4020N/NC/CAN" Then
                            .Add("Mains", "Mains")
                        End If
                        .Add("Gens", "Generator")
                        .Add("Timer", "Timers")
                        .Add("Engine", "Engine")
                        .Add("Load", "Load")
                        .Add("Switch", "Switch")
                        .Add("Sensor", "Sensor")
                        .Add("Input", "Digital Inputs")
                        .Add("Output", "Relay Outputs")
                        .Add("Scheduled Run", "Scheduled Run")
                        .Add("Scheduled Not Run", "Scheduled Not Run")
                        .Add("Maintenance", "Maintenance")
                    End With
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "Temperature Sensor")
                        .Add("PressureSensor", "Pressure Sensor")
                        .Add("LevelSensor", "Fuel Level Sensor")
                        .Add("FlexibleSensor", "Flexible Sensor")
                    End With
                    TV.Nodes.Add("Monitor", "Module Monitoring")
                    With TV.Nodes("Monitor").Nodes
                        .Add("GenStatus", "Generator Status")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                    End With
                    TV.Nodes.Add("Adjust", "Module Calibrate")
                    With TV.Nodes("Adjust").Nodes
                        .Add("TimeAdjust", "Date/Time and Accumulation")
                    End With
        End Select


        TV.ExpandAll()
        ' After every branch is expanded, the first root node, the Config group, is selected.
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    ''' <summary>
    ''' 树形菜单事件
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Only one page is open at a time: the form in fr is closed before a new one replaces it.
        If fr IsNot Nothing Then
            fr.Close()
        End If
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            ' Group nodes open the form of their first child; for example, Config opens the Module
            ' page and Sensor opens the temperature sensor page.
            Case "Config", "Module"
                fr = New Frm_Module_4000N
            Case "Mains"
                fr = New Frm_Mains_4000N
            Case "Gens"
                fr = New Frm_Gens_4000N
            Case "Timer"
                fr = New Frm_Timer_4000N
            Case "Engine"
                fr = New Frm_Engine_4000N
            Case "Load"
                fr = New Frm_Loads_4000N
            Case "Switch"
                fr = New Frm_Switch_4000N
            Case "Sensor", "TemperatureSensor"
                fr = New Frm_TemperatureSensor_4000N
            Case "PressureSensor"
                fr = New Frm_PressureSensor_4000N
            Case "LevelSensor"
                fr = New Frm_LevelSensor_4000N
            Case "FlexibleSensor"
                fr = New Frm_Sensor_4000N
            Case "Input"
                fr = New Frm_Input_4000N
            Case "Output"
                fr = New Frm_Output_4000N
            Case "Scheduled Run"
                fr = New Frm_Start_4000N
            Case "Scheduled Not Run"
                fr = New Frm_Stop_4000N
            Case "Maintenance"
                fr = New Frm_Maintenance_4000N
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus_4000N
            Case "Electricity Display"
                fr = New Frm_Electric_4000N
            Case "EventLog"
                fr = New Frm_Event_4000N
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust_4000N
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent_4000N
        End Select
        If fr Is Nothing Then
            Exit Sub
        End If
        ' The form is shown maximized inside Frm_MDI with no control box, so pages are switched
        ' only through the tree.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub
    ''' <summary>
    ''' 保存文件
    ''' </summary>
    ''' <param name="FileName">文件名包括路径</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' Returns False without writing when the name is shorter than 5 characters or does not end
        ' in .hgm, compared case-insensitively. For a.HGM, Mid from position 2 for 4 characters
        ' gives .HGM, which matches after LCase.
        Dim i As Integer = 0
        Dim Flag As Boolean = False
        If Len(FileName) < 5 Then
            GoTo FuncExit
        End If

        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            GoTo FuncExit
        End If

        ' ReadValueFlag is cleared and the open form's Enabled is turned off and on, raising its
        ' EnabledChanged event while the flag is False.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim xmlset As New XmlWriterSettings()
        xmlset.Indent = True
        Using xmlwrit As XmlWriter = XmlWriter.Create(FileName, xmlset)
            ' The Info element records the program version, the configuration name and the
            ' password flag as 1 or 0. LoadFile reads Version and IFWriteContrPassword back from
            ' it.
            xmlwrit.WriteStartElement("Controller")
            xmlwrit.WriteStartElement("Info")
            xmlwrit.WriteElementString("Version", Application.ProductVersion)
            xmlwrit.WriteElementString("ConName", ContrConfigName)
            xmlwrit.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlwrit.WriteEndElement()

            xmlwrit.WriteStartElement("Config")
            ' Each block becomes an element named after the block, with one child per entry named
            ' N0001, N0002 and so on in list order. Each child's Value attribute holds the edited
            ' IndataValue, not the last value read.
            xmlwrit.WriteStartElement(BigConfig_1000.Name)
            i = 0
            For Each c As Config In BigConfig_1000.ConfigList
                i += 1
                xmlwrit.WriteStartElement("N" & Format(i, "0000"))
                xmlwrit.WriteAttributeString("Value", c.IndataValue)
                xmlwrit.WriteEndElement()
            Next
            xmlwrit.WriteEndElement()

            xmlwrit.WriteStartElement(BigConfig_1101.Name)
            i = 0
            For Each c As Config In BigConfig_1101.ConfigList
                i += 1
                xmlwrit.WriteStartElement("N" & Format(i, "0000"))
                xmlwrit.WriteAttributeString("Value", c.IndataValue)
                xmlwrit.WriteEndElement()
            Next
            xmlwrit.WriteEndElement()

            xmlwrit.WriteStartElement(BigConfig_2000.Name)
            i = 0
            For Each c As Config In BigConfig_2000.ConfigList
                i += 1
                xmlwrit.WriteStartElement("N" & Format(i, "0000"))
                xmlwrit.WriteAttributeString("Value", c.IndataValue)
                xmlwrit.WriteEndElement()
            Next

            xmlwrit.WriteStartElement(BigConfig_2059.Name)
            i = 0
            For Each c As Config In BigConfig_2059.ConfigList
                i += 1
                xmlwrit.WriteStartElement("N" & Format(i, "0000"))
                xmlwrit.WriteAttributeString("Value", c.IndataValue)
                xmlwrit.WriteEndElement()
            Next

            xmlwrit.WriteStartElement(BigConfig_2065.Name)
            i = 0
            For Each c As Config In BigConfig_2065.ConfigList
                i += 1
                xmlwrit.WriteStartElement("N" & Format(i, "0000"))
                xmlwrit.WriteAttributeString("Value", c.IndataValue)
                xmlwrit.WriteEndElement()
            Next
            xmlwrit.WriteEndElement()
            xmlwrit.WriteEndElement()
            xmlwrit.WriteEndElement()
            xmlwrit.Flush()
            ' Flag becomes True only once the writer reaches this point; an exception from
            ' XmlWriter leaves the method rather than returning False.
            Flag = True
        End Using

FuncExit:
        Return Flag
    End Function
    ''' <summary>
    ''' 加载文件
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        ' Any exception makes it return False. Examples are a missing Version or
        ' IFWriteContrPassword element, an unparsable version text, or a Value that does not fit
        ' UInt16. Blocks loaded before the failure keep their new values.
        Dim xmlDoc As New Xml.XmlDocument
        Try
            '/* 加载文件 */
            xmlDoc.XmlResolver = Nothing
            ' With XmlResolver set to Nothing, external resources referenced by the file, such as
            ' DTDs, are not fetched.
            xmlDoc.Load(FileName)

            Dim xmlVersion As XmlNode = xmlDoc.SelectSingleNode("//Version")

            Dim strVersion As New Version(xmlVersion.InnerText)
            Dim IfTG As Boolean
            If strVersion.CompareTo(New Version("4.9.0.3")) >= 0 Then
                IfTG = True
            Else
                IfTG = False
            End If

            Dim xmlIFWriteContrPassword As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(xmlIFWriteContrPassword.InnerText) = 1, True, False)

            LoadBigConfig(BigConfig_1000, xmlDoc, True)
            LoadBigConfig(BigConfig_1101, xmlDoc, True)

            LoadBigConfig(BigConfig_2000, xmlDoc, True)
            LoadBigConfig(BigConfig_2059, xmlDoc, IfTG)
            LoadBigConfig(BigConfig_2065, xmlDoc, True)

            ' ReadValueFlag is set before the open form is toggled, so its EnabledChanged event
            ' fires with the loaded values already in place.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            xmlDoc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Copies the Value attributes from the first element in the document named after the block
    ''' into IndataValue; if that element is missing, the block is left unchanged. Val takes the
    ''' leading number of each text. A child without a Value attribute throws, which LoadFile turns
    ''' into False.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument, ByVal tg As Boolean)
        Dim i As Integer = 0
        Dim xmlConfig As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlConfig Is Nothing Then
            Exit Sub
        End If
        If tg Then
            For Each xn As XmlNode In xmlConfig.ChildNodes
                ' Child n goes to entry n. Extra children are ignored, and if there are too few,
                ' the remaining entries stay unchanged.
                If i > BigCon.ConfigList.Count - 1 Then
                    Exit For
                End If
                BigCon.ConfigList(i).IndataValue = Val(xn.Attributes("Value").Value)
                i += 1
            Next
        Else
            ' Starting at 1 puts child n into entry n + 1 and leaves entry 0 as it was. With 6
            ' entries and 6 children, children 1 to 5 fill entries 1 to 5 and the sixth child is
            ' dropped.
            i += 1
            For Each xn As XmlNode In xmlConfig.ChildNodes
                If i > BigCon.ConfigList.Count - 1 Then
                    Exit Sub
                End If
                BigCon.ConfigList(i).IndataValue = Val(xn.Attributes("Value").Value)
                i += 1
            Next
        End If


    End Sub
    ''' <summary>
    ''' The inherited cycle runs first, then Main_BigCycle, on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub
    ''' <summary>
    ''' 转化命令文件
    ''' </summary>
    ''' <param name="Filename"></param>
    ''' <param name="tempStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        ' tempStr holds 5-character numeric fields starting at character 11, counted from 1 as Mid
        ' does. Entry i of the 1000 block reads characters i*5+11 to i*5+15, so entry 2 reads
        ' characters 21 to 25. Blocks not parsed here keep their current IndataValue.
        Try
            Dim i As Integer
            For i = 0 To BigConfig_1000.ConfigList.Count - 1
                BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next
            For i = 0 To BigConfig_1101.ConfigList.Count - 1
                ' The 1101 block starts at field 101, so its entry 0 reads characters 516 to 520.
                BigConfig_1101.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 101) * 5 + 11, 5))
            Next

            ' The last four characters of Filename are dropped, then _1, _2 and so on are tried
            ' until a name is free. For cfg.txt, cfg_1.hgm is used unless it exists, in which case
            ' cfg_2.hgm is tried next.
            Dim s As String = Mid(Filename, 1, Filename.Length - 4)
            Dim docount As Integer = 1
            Do While (System.IO.File.Exists(s & "_" & docount & ".hgm"))
                docount += 1
            Loop
            If SaveFile(s & "_" & docount & ".hgm") Then
                Return True
            End If
            Return False
        Catch ex As Exception
            ' Any exception while parsing or saving returns False; values parsed before it stay in
            ' the blocks.
            Return False
        End Try

    End Function
End Class
