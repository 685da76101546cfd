' EP4300 is the controller-specific subclass of Common that builds a localized navigation tree,
' opens the matching child form inside the MDI window when a node is selected, and saves or loads
' the controller's nine configuration groups (BigConfig_1000 through BigConfig_10000) as an XML
' ".hgm" file. The constructor records the controller names and initial values, and LoadTree fills
' the TreeView whose node names TreeViewEvents then dispatches on. SaveFile and LoadFile walk the
' same nine groups in the same order, and entries are matched by position, not by element name.
' ConvertConfigFile fills two of those groups from a fixed-width string and then writes them out
' through SaveFile.
Imports System.Threading
Imports System.IO
Imports System.Xml
Imports NorleNix
Imports NorleNix.My
Imports System.Windows.Forms
Public Class EP4300
    Inherits NorleNix.Common

    ''' <summary>
    ''' When ifSetContrName is False, Common.ContrConfigName keeps its current value, but
    ''' ContrMonitorName is set to _Name either way, so the monitor name and the config name can
    ''' differ.
    ''' </summary>
    Public Sub New(_Name As String, Optional ifSetContrName As Boolean = True)
        If ifSetContrName = True Then
            Common.ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        ' Initial values are loaded before the communication-style check and curve-point setup.
        Initvalue_EP4300.SetInitvalue()
        If Common.ComStyle = 4 Then
            '如果是局域网方式，则首先未读取参数
            Mod_HTTP.ReadConfig_OK_Flag = False
        End If
        '初始化传感器曲线点
        Initial_CurvePoint()
    End Sub

    ''' <summary>
    ''' Node keys are the same in every language branch and only the display text changes, so
    ''' TreeViewEvents can select forms by e.Node.Name whatever the UI language is.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        ' Clearing first lets the tree be rebuilt, for example after a language change, without
        ' duplicate keys.
        TV.Nodes.Clear()

        Select Case Common.Language
            Case Common._Language.Chinese
                TV.Nodes.Add("Config", "模块配置")

                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Timer", "定时器设置")

                    .Add("Engine", "发动机设置")

                    ' This inner With works because "Engine" was added on the line just above; the
                    ' Item lookup by key would return Nothing if that order were reversed.
                    With TV.Nodes.Item("Config").Nodes.Item("Engine").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("ECUParameterSetting", "ECU参数设置")
                    End With

                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    .Add("CANReceived", "CAN接收设置")
                    .Add("CANSendout", "CAN发送设置")
                End With
                ' The Programmable sensor nodes become children of the "Sensor" node added in the
                ' block above.
                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("Programmable1", "可编程传感器1")
                    .Add("Programmable2", "可编程传感器2")
                    .Add("Programmable3", "可编程传感器3")
                End With

                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "发动机组状态")
                    .Add("Can", "CAN实时数据")

                End With

                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            Case Common._Language.TradChinese
                TV.Nodes.Add("Config", "模塊配置")

                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Timer", "定時器設置")

                    .Add("Engine", "發動機設置")

                    With TV.Nodes.Item("Config").Nodes.Item("Engine").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("ECUParameterSetting", "ECU參數設置")
                    End With

                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")

                    .Add("CANReceived", "CAN接收設置")
                    .Add("CANSendout", "CAN發送設置")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("Programmable1", "可編程傳感器1")
                    .Add("Programmable2", "可編程傳感器2")
                    .Add("Programmable3", "可編程傳感器3")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "發動機組狀態")
                    .Add("Can", "CAN實時數據")

                End With

                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")

                End With
            Case Else
                TV.Nodes.Add("Config", "Module")

                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Timer", "Timers")

                    .Add("Engine", "Engine")

                    With TV.Nodes.Item("Config").Nodes.Item("Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("ECUParameterSetting", "ECU Parameter Setting")
                    End With

                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    .Add("CANReceived", "CAN Received")
                    .Add("CANSendout", "CAN Sendout")
                End With
                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("Programmable1", "Programmable1 Sensor")
                    .Add("Programmable2", "Programmable2 Sensor")
                    .Add("Programmable3", "Programmable3 Sensor")
                End With

                TV.Nodes.Add("Monitor", "Module Monitoring")

                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Can", "CAN Real-time")

                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select

        ' Every branch is expanded so all leaf pages are visible without extra clicks.
        TV.ExpandAll()
        ' Root node 0 is always "Config" in each language branch, and TreeViewEvents maps that
        ' name to Frm_Module.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Public Overrides Sub TreeViewEvents(e As System.Windows.Forms.TreeViewEventArgs)
        ' The previous page form is closed before the new one is created, so this dispatcher keeps
        ' at most one open child form in fr.
        If fr IsNot Nothing Then
            fr.Close()
        End If

        ' The header label shows the localized node text, not the key.
        TopLable.Text = e.Node.Text


        Select Case e.Node.Name

            ' A parent node opens the same form as its first child, e.g. "Sensor" opens the
            ' Programmable1 page and "Monitor" opens the generator status page.
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Timer"
                fr = New Frm_Timer
            Case "Engine", "EngineOptions"
                fr = New Frm_Engine
            Case "ECUParameterSetting"
                fr = New Frm_Engine_V
            Case "Switch"
                fr = New Frm_Switch
            Case "Input"
                fr = New Frm_Input
            Case "Output"
                fr = New Frm_Output
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            Case "Sensor", "Programmable1"
                fr = New Frm_Programmable1
            Case "Programmable2"
                fr = New Frm_Programmable2
            Case "Programmable3"
                fr = New Frm_Programmable3
            Case "CANReceived"
                fr = New Frm_CANReceived1
            Case "CANSendout"
                fr = New Frm_Sendout

            Case "Can"
                fr = New Frm_Can


        End Select

        If fr Is Nothing Then
            Exit Sub
        End If
        fr.Text = e.Node.Text

        ' Each page is shown maximized inside Common.Frm_MDI with no control box, so it can only
        ' be replaced through the tree.
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        fr.MdiParent = Common.Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' 保存配置到文件
    ''' </summary>
    Public Overrides Function SaveFile(FileName As String) As Boolean
        Dim rev As Boolean = False

        ' A name shorter than 5 characters cannot hold at least one character plus ".hgm".
        If Len(FileName) < 5 Then
            Return False
        End If

        ' Mid starting at Len-3 takes the last four characters; for "a.HGM" (length 5) it reads
        ' from position 2, giving ".HGM", which LCase turns into ".hgm" and accepts.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Return False
        End If

        ReadValueFlag = False
        ' Switching Enabled off and back on raises the open form's EnabledChanged event twice and
        ' leaves the form enabled, right after ReadValueFlag was cleared.
        fr.Enabled = False
        fr.Enabled = True

        ' 产生一个新的XmlWriter
        Dim xmlWriterSettings As New XmlWriterSettings()
        xmlWriterSettings.Indent = True
        ' Using disposes the writer and closes the file even if writing throws; SaveFile has no
        ' Try, so such an exception reaches the caller.
        Using writer As XmlWriter = XmlWriter.Create(FileName, xmlWriterSettings)
            '文件头
            writer.WriteStartElement("Controller")

            '文件信息
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", Common.ContrConfigName)
            ' IIf returns 1 or 0, written as the text "1" or "0"; LoadFile reads it back with Val
            ' and treats only 1 as True.
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()

            '下位机配置项信息
            writer.WriteStartElement("Config")

            ' Each group element gets one child per ConfigList entry, named N0001, N0002 and so
            ' on; LoadFile ignores these names and relies only on their order.
            Dim ConfigIndex As Integer = 0

            writer.WriteStartElement(BigConfig_1000.Name)       '参数设置标签
            ConfigIndex = 0
            For Each dict As Config In BigConfig_1000.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                ' Format "0000" pads the counter to four digits, so the 7th entry is written as
                ' N0007.
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next
            writer.WriteEndElement()        '结束参数设置标签

            writer.WriteStartElement(BigConfig_1106.Name)       '传感器设置标签
            ConfigIndex = 0
            For Each dict As Config In BigConfig_1106.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()        '结束传感器设置标签
            writer.WriteStartElement(BigConfig_2000.Name)
            ConfigIndex = 0
            For Each dict As Config In BigConfig_2000.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_4000.Name)
            ConfigIndex = 0
            For Each dict As Config In BigConfig_4000.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_4500.Name)
            ConfigIndex = 0
            For Each dict As Config In BigConfig_4500.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()


            writer.WriteStartElement(BigConfig_4600.Name)
            ConfigIndex = 0
            For Each dict As Config In BigConfig_4600.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_4700.Name)
            ConfigIndex = 0
            For Each dict As Config In BigConfig_4700.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_5000.Name)
            ConfigIndex = 0
            For Each dict As Config In BigConfig_5000.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_10000.Name)
            ConfigIndex = 0
            For Each dict As Config In BigConfig_10000.ConfigList
                ConfigIndex = ConfigIndex + 1       '用于标识不同的配置项
                writer.WriteStartElement("N" & Format(ConfigIndex, "0000"))       '子节点
                writer.WriteAttributeString("Value", dict.IndataValue)        '子节点属性
                writer.WriteEndElement()        '结束子节点
            Next

            writer.WriteEndElement()

            ' Closes "Config"; the next call closes the root "Controller" element.
            writer.WriteEndElement()        '结束配置项标签信息

            writer.WriteEndElement()        '结束文件头

            writer.Flush()
            ' rev becomes True only after every group has been written and flushed without an
            ' exception.
            rev = True
        End Using

        Return rev
    End Function

    ''' <summary>
    ''' 从文件中读取配置信息
    ''' </summary>
    Public Overrides Function LoadFile(FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        ' With no resolver, external DTDs or entities referenced by the file are not fetched while
        ' loading.
        xmlDoc.XmlResolver = Nothing

        Try
            xmlDoc.Load(FileName)

            'config文件信息
            Dim VersionNode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(VersionNode.InnerText) = 1, True, False)

            ' Groups are loaded one at a time, so if an exception occurs partway, groups already
            ' loaded keep their new values even though the function returns False.
            LoadBigConfig(BigConfig_1000, xmlDoc)
            LoadBigConfig(BigConfig_1106, xmlDoc)

            LoadBigConfig(BigConfig_2000, xmlDoc)


            LoadBigConfig(BigConfig_4000, xmlDoc)
            LoadBigConfig(BigConfig_4500, xmlDoc)
            LoadBigConfig(BigConfig_4600, xmlDoc)
            LoadBigConfig(BigConfig_4700, xmlDoc)
            LoadBigConfig(BigConfig_5000, xmlDoc)
            LoadBigConfig(BigConfig_10000, xmlDoc)

            ' ReadValueFlag is set and the form's Enabled is toggled only after all groups loaded,
            ' mirroring the toggle in SaveFile.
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
    ''' Copies values into BigCon by position: the k-th child element of the group goes to
    ''' ConfigList(k).
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, xmlDoc As XmlDocument)
        Dim ConfigIndex As Integer = 0

        ' The group element is found by its Name anywhere in the document; if the file lacks that
        ' group, the group's current values are left as they are.
        Dim _BigConfig As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)

        If _BigConfig Is Nothing Then
            Exit Sub
        End If

        Dim tmpNode As XmlNode
        For Each tmpNode In _BigConfig.ChildNodes
            ' Extra children beyond the list length are ignored; if the file has fewer children,
            ' the trailing entries keep their old values.
            If ConfigIndex > BigCon.ConfigList.Count - 1 Then
                Exit Sub
            End If

            ' Val parses the leading number of the text and gives 0 for non-numeric text; a child
            ' with no Value attribute throws, and LoadFile's Catch handles it.
            BigCon.ConfigList(ConfigIndex).IndataValue = Val(tmpNode.Attributes("Value").Value)
            ConfigIndex = ConfigIndex + 1
        Next
    End Sub

    ''' <summary>
    ''' The base cycle runs first, then Main_BigCycle, on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()

        Main_BigCycle()
    End Sub


    Public Overrides Function ConvertConfigFile(Filename As String, tempStr As String) As Boolean
        Try
            Dim i As Integer
            For i = 0 To BigConfig_1000.ConfigList.Count - 1 Step 1
                ' tempStr holds 5-character fields starting at character 11 (Mid is 1-based):
                ' entry 0 reads characters 11-15 and entry 1 reads characters 16-20.
                BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
                ' Only entry 20 is scaled after parsing; a field of "00012" is stored as 120.
                If i = 20 Then
                    BigConfig_1000.ConfigList(i).IndataValue = BigConfig_1000.ConfigList(i).IndataValue * 10
                End If
            Next

            For i = 0 To BigConfig_1106.ConfigList.Count - 1 Step 1
                ' BigConfig_1106 entries begin at field index 106, so entry 0 reads characters
                ' 106*5+11 = 541 through 545.
                BigConfig_1106.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 106) * 5 + 11, 5))
            Next

            ' Drops the last four characters (the extension), so "C:\cfg\a.bin" becomes
            ' "C:\cfg\a".
            Dim tempStr1 As String = Mid(Filename, 1, Filename.Length - 4)
            Dim n As Integer = 1
            ' Picks the first unused numeric suffix; if a_1.hgm exists and a_2.hgm does not, n
            ' ends at 2, so an existing file is never overwritten.
            While File.Exists(tempStr1 & "_" & CStr(n) & ".hgm")
                n = n + 1
            End While
            ' The generated name always ends in ".hgm", so SaveFile's name checks pass, and any
            ' exception it throws falls into the Catch below and returns False.
            If SaveFile(tempStr1 & "_" & CStr(n) & ".hgm") = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
