Imports System.Xml
''' <summary>
''' The HGM9510N-CHP / HGM9520N-CHP controller that FrmMain creates: its tree, its screens, its
''' communication cycle and its .hgm files.
''' </summary>
Public Class HGM9500N_CHP
    Inherits Common

    ''' <summary>
    ''' The tree: key of the node, key of its parent ("" for a root), its text in simplified
    ''' Chinese, traditional Chinese and English. Keys stay the same in every language, because
    ''' TreeViewEvents switches on them.
    ''' </summary>
    Private Shared ReadOnly Nodes(,) As String = {
        {"Config", "", "模块配置", "模塊配置", "Module"},
        {"Mains", "Config", "市电设置", "市電設置", "Mains"},
        {"Timer", "Config", "定时器设置", "定時器設置", "Timers"},
        {"Engine", "Config", "发动机设置", "發動機設置", "Engine"},
        {"Gen", "Config", "发电机设置", "發電機設置", "Generator"},
        {"Load", "Config", "负载设置", "負載設置", "Load"},
        {"Switch", "Config", "开关设置", "開關設置", "Breakers"},
        {"Module", "Config", "模块设置", "模塊設置", "Module Settings"},
        {"Start", "Config", "开机设置", "開機設置", "Start Settings"},
        {"Sensor", "Config", "传感器设置", "傳感器設置", "Analog Sensors"},
        {"Input", "Config", "输入口设置", "輸入口設置", "Digital Inputs"},
        {"Output", "Config", "输出口设置", "輸出口設置", "Digital Outputs"},
        {"Sync", "Config", "同步设置", "同步設置", "Synchronisation"},
        {"Expansion", "Config", "扩展模块", "擴展模塊", "Expansion Modules"},
        {"ExpInput", "Expansion", "DIN16 开关量输入", "DIN16 開關量輸入", "DIN16 Digital Inputs"},
        {"ExpOutput", "Expansion", "DOUT16 继电器输出", "DOUT16 繼電器輸出", "DOUT16 Relay Outputs"},
        {"AIN24_1", "Expansion", "AIN24 模拟量输入", "AIN24 模擬量輸入", "AIN24 Analog Inputs"},
        {"AIN16_M02", "Expansion", "AIN16 模拟量输入", "AIN16 模擬量輸入", "AIN16 Analog Inputs"},
        {"AIN8", "Expansion", "AIN8 模拟量输入", "AIN8 模擬量輸入", "AIN8 Analog Inputs"},
        {"Monitor", "", "模块监控", "模塊監控", "Module Monitoring"},
        {"GenStatus", "Monitor", "发电机组状态", "發電機組狀態", "Generator Status"},
        {"EventLog", "Monitor", "历史记录", "歷史記錄", "Event Log"},
        {"MoreEventLog", "Monitor", "详细历史记录", "詳細歷史記錄", "Event Log Details"}}

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' With False the existing configuration name is kept, so it can differ from the monitor
        ' name.
        If ifSetContrName Then ContrConfigName = _Name      '是不是要设置控制器配置名
        ContrMonitorName = _Name    '控制器监控名
        IFWriteContrPassword = False
        Call Initvalue_9500N.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        Dim col As Integer = If(Language = 0, 2, If(Language = 2, 3, 4))
        For i As Integer = 0 To Nodes.GetLength(0) - 1
            If Nodes(i, 1) = "" Then
                TV.Nodes.Add(Nodes(i, 0), Nodes(i, col))
            Else
                TV.Nodes.Find(Nodes(i, 1), True)(0).Nodes.Add(Nodes(i, 0), Nodes(i, col))
            End If
        Next
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    ''' <summary>
    ''' The register block a settings node shows; parent nodes show their first child's.
    ''' </summary>
    Private Shared Function BlockOf(ByVal Key As String) As BigConfig
        Select Case Key
            Case "Config", "Mains" : Return BigConfig_Mains
            Case "Timer" : Return BigConfig_Timer
            Case "Engine" : Return BigConfig_Engine
            Case "Gen" : Return BigConfig_Gen
            Case "Load" : Return BigConfig_Load
            Case "Switch" : Return BigConfig_Switch
            Case "Module" : Return BigConfig_Module
            Case "Start" : Return BigConfig_Start
            Case "Sensor" : Return BigConfig_Sensor
            Case "Input" : Return BigConfig_Input
            Case "Output" : Return BigConfig_Output
            Case "Sync" : Return BigConfig_Sync
            Case "Expansion", "ExpInput" : Return BigConfig_EXPInput
            Case "ExpOutput" : Return BigConfig_EXPOutput
            Case "AIN24_1" : Return BigConfig_EXPAIN24_1
            Case "AIN16_M02" : Return BigConfig_AIN16_M02_1
            Case "AIN8" : Return BigConfig_EXPAIN8
        End Select
        Return Nothing
    End Function

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If fr IsNot Nothing Then fr.Close()
        If TopLable IsNot Nothing Then TopLable.Text = e.Node.Text
        Select Case e.Node.Name     '节点名称
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus_9500N
            Case "EventLog" : fr = New Frm_EventLog_9500N(False)
            Case "MoreEventLog" : fr = New Frm_EventLog_9500N(True)
            Case Else
                If BlockOf(e.Node.Name) Is Nothing Then Exit Sub
                fr = New Frm_Config_9500N(BlockOf(e.Node.Name))
        End Select
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' Each screen fills the MDI parent without a control box and is closed on the next
        ' selection.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Call Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Writes the setting blocks as XML. The open screen stores its values into the blocks first.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        If Len(FileName) < 5 Then Return False
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return False  '文件名后缀错误
        ToggleScreen(False)
        Dim Setting As New XmlWriterSettings
        Setting.Indent = True       '定义缩进
        Using writer As XmlWriter = XmlWriter.Create(FileName, Setting)
            writer.WriteStartElement("Controller")  '新建根节点
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            For Each BigCon As BigConfig In SettingBlocks()
                writer.WriteStartElement(BigCon.Name)
                Dim ParaNum As Integer = 0
                For Each conf As Config In BigCon.ConfigList
                    ParaNum += 1
                    writer.WriteStartElement("N" & Format(ParaNum, "0000"))
                    writer.WriteAttributeString("Value", conf.IndataValue)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()    'Config
            writer.WriteEndElement()    '根节点结束
            writer.Flush()
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Loads a file written by SaveFile; returns False on any error. The open screen reloads from
    ''' the blocks afterwards.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim XmlDoc As New XmlDocument
        XmlDoc.XmlResolver = Nothing
        Try
            XmlDoc.Load(FileName)
            IFWriteContrPassword = (Val(XmlDoc.SelectSingleNode("//IFWriteContrPassword").InnerText) = 1)
            For Each BigCon As BigConfig In SettingBlocks()
                LoadBigConfig(BigCon, XmlDoc)
            Next
            ToggleScreen(True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Children of the block's element are matched by position; extra ones are ignored and missing
    ''' ones leave their entries unchanged.
    ''' </summary>
    Private Sub LoadBigConfig(ByVal BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        Dim tempNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If tempNode Is Nothing Then Exit Sub
        For Each Node As XmlNode In tempNode.ChildNodes
            If i > BigCon.ConfigList.Count - 1 Then Return
            BigCon.ConfigList(i).IndataValue = Val(Node.Attributes("Value").Value)
            i += 1
        Next
    End Sub
End Class
