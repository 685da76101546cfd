Imports System.Xml

''' <summary>
''' The HGMS61/HGMS62 controller that the main window creates: its tree of screens, its
''' communication cycle and its configuration files.
''' </summary>
Public Class HGMS62
    Inherits Common

    ''' <summary>
    ''' With ifSetContrName False the configuration name keeps its previous value; the monitor
    ''' name is always replaced. The blocks start from the factory defaults.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New()
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Initvalue_7200N.SetInitvalue()
    End Sub

    ''' <summary>Node keys are the Case labels of TreeViewEvents; the texts follow the language.</summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        TV.Nodes.Add("Config", LangText("模块配置", "模塊配置", "Module"))
        With TV.Nodes("Config").Nodes
            .Add("Mains", LangText("市电设置", "市電設置", "Mains"))
            .Add("Timer", LangText("定时器设置", "定時器設置", "Timers"))
            .Add("Engine", LangText("发动机设置", "發動機設置", "Engine"))
            .Add("Gens", LangText("发电机设置", "發電機設置", "Generator"))
            .Add("Load", LangText("负载设置", "負載設置", "Load"))
            .Add("Switch", LangText("开关设置", "開關設置", "Switch"))
            .Add("Module", LangText("模块设置", "模塊設置", "Module Settings"))
            .Add("SPN", LangText("SPN设置", "SPN設置", "SPN Settings"))
            .Add("Scheduled Run", LangText("定时开机及维护设置", "定時開機及維護設置", "Scheduled Run and Maintenance"))
            .Add("Sensor", LangText("模拟传感器设置", "模擬傳感器設置", "Sensor"))
            .Add("Input", LangText("开关量输入口设置", "開關量輸入口設置", "Digital Inputs"))
            .Add("Output", LangText("继电器输出口设置", "繼電器輸出口設置", "Relay Outputs"))
            .Add("Optional", LangText("选择性配置", "選擇性配置", "Alternative Config"))
            With TV.Nodes("Config").Nodes("Optional").Nodes
                .Add("Optional1", LangText("配置1", "配置1", "Alternative Config 1"))
                .Add("Optional2", LangText("配置2", "配置2", "Alternative Config 2"))
                .Add("Optional3", LangText("配置3", "配置3", "Alternative Config 3"))
            End With
            .Add("MasterSlave", LangText("主备循环开机设置", "主備循環開機設置", "Master Or Slave"))
        End With
        TV.Nodes.Add("Monitor", LangText("模块监控", "模塊監控", "Module Monitoring"))
        TV.Nodes("Monitor").Nodes.Add("DM", LangText("DM1报警", "DM1報警", "DM1 Alarms"))
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Closes the open screen and opens the one of the picked node as a maximized MDI child of
    ''' Frm_MDI. A parent node opens its first child's screen.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If fr IsNot Nothing Then
            fr.Close()
        End If
        If TopLable IsNot Nothing Then TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Mains"
                fr = New Frm_Mains()
            Case "Timer"
                fr = New Frm_Timer()
            Case "Engine"
                fr = New Frm_Engine()
            Case "Gens"
                fr = New Frm_Gens()
            Case "Load"
                fr = New Frm_Loads()
            Case "Switch"
                fr = New Frm_Switch()
            Case "Module"
                fr = New Frm_Module()
            Case "SPN"
                fr = New Frm_SPN()
            Case "Scheduled Run"
                fr = New Frm_Start()
            Case "Sensor"
                fr = New Frm_Sensor()
            Case "Input"
                fr = New Frm_Input()
            Case "Output"
                fr = New Frm_Output()
            Case "Optional", "Optional1"
                fr = New Frm_OptionalConfig(BigConfig_4000)
            Case "Optional2"
                fr = New Frm_OptionalConfig(BigConfig_4100)
            Case "Optional3"
                fr = New Frm_OptionalConfig(BigConfig_4200)
            Case "MasterSlave"
                fr = New Frm_MasterAndSlaver()
            Case "Monitor", "DM"
                fr = New Frm_DM()
            Case Else
                fr = Nothing
        End Select
        If fr Is Nothing Then
            Exit Sub
        End If
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_HGMS62.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Lets the open screen store its values, then writes every block to an XML file: Info holds
    ''' the version and the controller name, Config one element per block with one child per
    ''' register. Only a name ending in ".hgm" is written.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        If Len(FileName) < 5 OrElse LCase(Microsoft.VisualBasic.Right(FileName, 4)) <> ".hgm" Then Return False
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        Dim settings As New XmlWriterSettings()
        settings.Indent = True
        Using writer As XmlWriter = XmlWriter.Create(FileName, settings)
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            writer.WriteElementString("IFWriteContrPassword", CStr(IIf(IFWriteContrPassword, 1, 0)))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            For Each Block In WorkMain_HGMS62.AllBlocks()
                writer.WriteStartElement(Block.Name)
                Dim SetCount As Integer = 0
                For Each itm As Config In Block.ConfigList
                    SetCount += 1
                    writer.WriteStartElement("N" & Format(SetCount, "0000"))
                    writer.WriteAttributeString("Value", CStr(itm.IndataValue))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.Flush()
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Loads a file SaveFile wrote: each block takes its values in order; a block the file lacks
    ''' keeps its values. The open screen then reloads. A file that cannot be read returns False.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument()
        Try
            xmlDoc.Load(FileName)
            Dim PwNode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = (Val(PwNode.InnerText) = 1)
            For Each Block In WorkMain_HGMS62.AllBlocks()
                LoadBigConfig(Block, xmlDoc)
            Next
            HGM7200NMain_F.Config_to_String()
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub LoadBigConfig(ByVal BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlnode Is Nothing Then Exit Sub
        Dim i As Integer = 0
        For Each SubNode As XmlNode In xmlnode.ChildNodes
            If i > BigCon.ConfigList.Count - 1 Then Exit Sub
            BigCon.ConfigList(i).IndataValue = CUShort(Val(SubNode.Attributes("Value").Value))
            i += 1
        Next
    End Sub
End Class
