' Drives the configuration tool for one controller model: it builds the navigation tree, opens one
' MDI child form per tree node, and saves, loads or converts the settings held in the shared
' BigConfig blocks. The current form lives in the shared field fr, which SaveFile and LoadFile
' also touch, so a form must be open before either is called. Files are XML documents with an .hgm
' extension that hold every block's IndataValue in list order. Loading writes those values back by
' position, and conversion parses a fixed-width string into two blocks before saving under a fresh
' numbered name.
Imports NorleNix

Public Class HGM3020
    Inherits Common
    ''' <summary>
    ''' Sets the configuration name only when ifSetContrName is True, but always sets the monitor
    ''' name and loads the model's default values. When Common.ComStyle is 4, it also clears
    ''' Mod_HTTP.ReadConfig_OK_Flag.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            Common.ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Initvalue_3020.SetInitvalue()
        If Common.ComStyle = 4 Then
            Mod_HTTP.ReadConfig_OK_Flag = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch on every call. Node keys are the same in every language and
    ''' only the display text changes, so TreeViewEvents can dispatch on keys alone. An unknown
    ''' language falls through to the English labels.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        TV.Nodes.Clear()

        Select Case Language
            Case Common._Language.中文简体
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Mains", "市电")
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                End With

                ' The Sensor children are looked up by key, so they can only be added after the
                ' Sensor node exists.
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "油压传感器")
                    .Add("LevelSensor", "燃油位传感器")
                End With

                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Electricity Display", "电量显示")
                    .Add("EventLog", "历史记录")
                End With

                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "累计数据")
                End With
            Case Common._Language.中文繁体
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Mains", "市電")
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "油壓傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Electricity Display", "電量顯示")
                    .Add("EventLog", "歷史記錄")
                End With

                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "累計數據")
                End With
            Case Common._Language.English
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Mains", "Mains")
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "OP Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Accumulation")
                End With
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Mains", "Mains")
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "OP Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                End With

                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Accumulation")
                End With
        End Select
        TV.ExpandAll()

        TV.SelectedNode = TV.Nodes(0)

    End Sub

    ''' <summary>
    ''' Closes the previous form and creates the one for the chosen node key. Parent keys reuse a
    ''' child's form: Config opens the module form, Sensor the temperature sensor form, Monitor the
    ''' generator status form and Adjust the accumulation form. The caption above the form is the
    ''' node's display text.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(e As System.Windows.Forms.TreeViewEventArgs)
        Dim Str As String
        If fr IsNot Nothing Then
            fr.Close()
        End If

        TopLable.Text = e.Node.Text
        Str = e.Node.Name
        Select Case Str
            Case "Config", "Module"
                fr = New Frm_Module_4000N
            Case "Mains"
                fr = New Frm_Mains_3020
            Case "Gens"
                fr = New Frm_Gens_3020
            Case "Timer"
                fr = New Frm_Timer_3020
            Case "Engine"
                fr = New Frm_Engine_3020
            Case "Load"
                fr = New Frm_Loads_3020
            Case "Switch"
                fr = New Frm_Switch_3020
            Case "Sensor", "TemperatureSensor"
                fr = New Frm_TemperatureSensor_3020
            Case "PressureSensor"
                fr = New Frm_PressureSensor_3020
            Case "LevelSensor"
                fr = New Frm_LevelSensor_3020
            Case "FlexibleSensor"
                fr = New Frm_Sensor_3020
            Case "Input"
                fr = New Frm_Input_3020
            Case "Output"
                fr = New Frm_Output_3020
            Case "Scheduled Run"
                fr = New Frm_Start_3020
            Case "Scheduled Not Run"
                fr = New Frm_Stop_3020
            Case "Maintenance"
                fr = New Frm_Maintenance_3020
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus_3020
            Case "Electricity Display"
                fr = New Frm_Electric_3020
            Case "EventLog"
                fr = New Frm_Event_3020
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust_4000N
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent_3020
        End Select
        If fr Is Nothing Then
            Exit Sub
        End If

        ' Every form opens maximised inside Frm_MDI, without a control box and titled with the
        ' node text, so only one page is visible at a time.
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
    ''' Writes all ten blocks to an indented XML file and returns True only after every element is
    ''' written and flushed. A name shorter than 5 characters, or one not ending in .hgm in any
    ''' case, returns False without writing. For example, "a.HGM" passes because Mid takes the last
    ''' 4 characters from position 2.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim count = 0
        Dim tg = False

        If Len(FileName) < 5 Then
            Exit Function
        End If
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Exit Function
        End If

        ' fr is dereferenced here, so a form must be open before saving.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim xmlsetting As Xml.XmlWriterSettings = New Xml.XmlWriterSettings()
        xmlsetting.Indent = True
        Using xmlwri As Xml.XmlWriter = Xml.XmlWriter.Create(FileName, xmlsetting)
            ' The Info header stores the program version, the configuration name and the
            ' password-write flag as 1 or 0, and LoadFile reads these back.
            xmlwri.WriteStartElement("Controller")
            xmlwri.WriteStartElement("Info")
            xmlwri.WriteElementString("Version", Application.ProductVersion)
            xmlwri.WriteElementString("ConName", ContrConfigName)
            xmlwri.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlwri.WriteEndElement()

            ' Each block becomes an element named after BigConfig.Name, so those names must be
            ' valid XML element names that LoadFile can find with a //Name search.
            xmlwri.WriteStartElement("Config")

            xmlwri.WriteStartElement(BigConfig_1000.Name)
            count = 0
            For Each con As Config In BigConfig_1000.ConfigList
                count += 1
                ' Children are named N0001, N0002 and so on, restarting at 1 for each block.
                ' LoadFile ignores these names and relies on order alone.
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                ' IndataValue is saved, so the file holds edited or loaded values rather than the
                ' last device reading.
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_1100.Name)
            count = 0
            For Each con As Config In BigConfig_1100.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_1200.Name)
            count = 0
            For Each con As Config In BigConfig_1200.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_1300.Name)
            count = 0
            For Each con As Config In BigConfig_1300.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_1400.Name)
            count = 0
            For Each con As Config In BigConfig_1400.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_1500.Name)
            count = 0
            For Each con As Config In BigConfig_1500.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_1600.Name)
            count = 0
            For Each con As Config In BigConfig_1600.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_2000.Name)
            count = 0
            For Each con As Config In BigConfig_2000.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_2300.Name)
            count = 0
            For Each con As Config In BigConfig_2300.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteStartElement(BigConfig_2400.Name)
            count = 0
            For Each con As Config In BigConfig_2400.ConfigList
                count += 1
                xmlwri.WriteStartElement("N" & Format(count, "0000"))
                xmlwri.WriteAttributeString("Value", con.IndataValue)
                xmlwri.WriteEndElement()
            Next
            xmlwri.WriteEndElement()

            xmlwri.WriteEndElement()

            xmlwri.Flush()
            ' Reached only if no write threw. An exception escapes the Using block to the caller,
            ' since nothing here catches it.
            tg = True

        End Using

        Return tg

    End Function

    ''' <summary>
    ''' Reads a file written by SaveFile, with XmlResolver cleared so that no external resources are
    ''' fetched during Load. Any failure returns False, including a missing Version or
    ''' IFWriteContrPassword element, or Version text that the Version constructor rejects.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim m_Document As New Xml.XmlDocument
        Try
            Dim NodeVersion As Xml.XmlNode
            Dim NodeName As Xml.XmlNode
            m_Document.XmlResolver = Nothing
            m_Document.Load(FileName)
            NodeVersion = m_Document.SelectSingleNode("//Version")
            Dim sngtmp As Version
            sngtmp = New Version(NodeVersion.InnerText)
            NodeName = m_Document.SelectSingleNode("//IFWriteContrPassword")
            ' Only a value of exactly 1 sets the password-write flag; anything else clears it.
            IFWriteContrPassword = IIf(Val(NodeName.InnerText) = 1, True, False)

            ' Blocks load in a fixed order and are not rolled back, so an exception in a later
            ' block leaves the earlier blocks already updated while the method reports False.
            LoadBigConfig(BigConfig_1000, m_Document, True)
            LoadBigConfig(BigConfig_1100, m_Document, True)
            LoadBigConfig(BigConfig_1200, m_Document, True)
            LoadBigConfig(BigConfig_1300, m_Document, True)
            LoadBigConfig(BigConfig_1400, m_Document, True)
            LoadBigConfig(BigConfig_1500, m_Document, True)
            LoadBigConfig(BigConfig_1600, m_Document, True)
            LoadBigConfig(BigConfig_2000, m_Document, True)
            LoadBigConfig(BigConfig_2300, m_Document, True)
            LoadBigConfig(BigConfig_2400, m_Document, True)

            ' ReadValueFlag is set only after all blocks have loaded, and like SaveFile this needs
            ' an open form in fr.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            m_Document = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Finds the first element anywhere in the document named after the block and copies each
    ''' child's Value attribute into IndataValue by position, not by the N number. A missing block
    ''' leaves the list untouched. Extra children are ignored, and too few children leave the tail
    ''' unchanged. A child without a Value attribute, or a number outside the UInt16 range, throws
    ''' to the caller.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As Xml.XmlDocument, ByVal tg As Boolean)
        Dim i As Integer = 0
        Dim NodeConfig As Xml.XmlNode
        NodeConfig = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If NodeConfig Is Nothing Then
            Exit Sub
        End If

        If tg Then
            For Each ch As Xml.XmlNode In NodeConfig.ChildNodes
                If i > BigCon.ConfigList.Count - 1 Then
                    Exit For
                End If

                BigCon.ConfigList(i).IndataValue = Val(ch.Attributes("Value").Value)

                i += 1
            Next
        Else
            ' With tg False, the first child goes to entry 1 and entry 0 is never written:
            ' children holding 5 and 7 set entries 1 and 2.
            i += 1
            For Each ch As Xml.XmlNode In NodeConfig.ChildNodes
                If i > BigCon.ConfigList.Count - 1 Then
                    Exit For
                End If

                BigCon.ConfigList(i).IndataValue = Val(ch.Attributes("Value").Value)

                i += 1
            Next

        End If


    End Sub

    ''' <summary>
    ''' Runs the base cycle before the model-specific cycle on each call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Call WorkMain_3020.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Fills BigConfig_1000 and BigConfig_1100 from 5-character fields in tempStr, then saves every
    ''' block as a new numbered .hgm file. Entry i of BigConfig_1000 is read from 1-based position
    ''' i*5+11, so entry 0 uses characters 11 to 15. BigConfig_1100 starts 101 fields later, so its
    ''' entry 0 uses characters 516 to 520. Fields past the end of the string give empty text, which
    ''' Val turns into 0.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(Filename As String, tempStr As String) As Boolean
        Dim i As Integer
        Dim tempString As String
        Try
            For i = 0 To BigConfig_1000.ConfigList.Count - 1
                BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next
            For i = 0 To BigConfig_1100.ConfigList.Count - 1
                BigConfig_1100.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 101) * 5 + 11, 5))
            Next

            ' Drops the last 4 characters of Filename and picks the first unused suffix: for
            ' cfg.txt this tries cfg_1.hgm, then cfg_2.hgm if that exists, and so on.
            tempString = Mid(Filename, 1, Filename.Length - 4)
            i = 1
            While System.IO.File.Exists(tempString & "_" & i & ".hgm")
                i += 1
            End While
            ' The other eight blocks are saved with whatever values they already held. Exceptions
            ' from SaveFile, such as having no open form, end here as False.
            If SaveFile(tempString & "_" & i & ".hgm") Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
