Imports NorleNix.Common
Imports System.Xml

''' <summary>
''' The HGM7220N/HGM7220S controller that the main window creates: its tree of screens, its
''' communication cycle and its configuration files.
''' </summary>
Public Class HGM7200N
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
        ' The SMS, network and cloud blocks have no factory table (they start at 0); they are
        ' made first because SetInitvalue ends by reading the texts, the SMS site among them.
        BigConfig_GSM_1700 = NewBlock(Mod_Enum_7200N.Addr_Config_GSM_1700, Mod_Enum_7200N.Config_GSM_1700.总数, "Config_GSM")
        BigConfig_4600 = NewBlock(Mod_Enum_7200N.Addr_Config_4600, Mod_Enum_7200N.Config_4600.总数, "Config_4600")
        BigConfig_4700 = NewBlock(Mod_Enum_7200N.Addr_Config_4700, Mod_Enum_7200N.Config_4700.总数, "Config_4700")
        Initvalue_7200N.SetInitvalue()
    End Sub

    Private Shared Function NewBlock(ByVal Addr As UInteger, ByVal Count As Short, ByVal Name As String) As BigConfig
        Return New BigConfig(New UShort(Count - 1) {}, Addr, Count, Name)
    End Function

    ''' <summary>
    ''' Node keys are the Case labels of TreeViewEvents; the texts follow the language (0 Chinese,
    ''' 2 Traditional, anything else English).
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        TV.Nodes.Add("Config", T("模块配置", "模塊配置", "Module"))
        With TV.Nodes("Config").Nodes
            .Add("Module", T("模块设置", "模塊設置", "Module Settings"))
            .Add("Timer", T("定时器设置", "定時器設置", "Timers"))
            .Add("Mains", T("市电设置", "市電設置", "Mains"))
            .Add("Engine", T("发动机设置", "發動機設置", "Engine"))
            .Add("Gens", T("发电机设置", "發電機設置", "Generator"))
            .Add("Load", T("负载设置", "負載設置", "Load"))
            .Add("Switch", T("开关设置", "開關設置", "Switch"))
            .Add("Sensor", T("模拟传感器设置", "模擬傳感器設置", "Sensor"))
            .Add("Input", T("开关量输入口设置", "開關量輸入口設置", "Digital Inputs"))
            .Add("Output", T("继电器输出口设置", "繼電器輸出口設置", "Relay Outputs"))
            .Add("Scheduled Run", T("定时开机及维护设置", "定時開機及維護設置", "Scheduled Run and Maintenance"))
            .Add("Optional", T("选择性配置", "選擇性配置", "Alternative Config"))
            With TV.Nodes("Config").Nodes("Optional").Nodes
                .Add("Optional1", T("配置1", "配置1", "Alternative Config 1"))
                .Add("Optional2", T("配置2", "配置2", "Alternative Config 2"))
                .Add("Optional3", T("配置3", "配置3", "Alternative Config 3"))
            End With
            .Add("MasterSlave", T("主备循环开机设置", "主備循環開機設置", "Master Or Slave"))
            .Add("NetWork", T("网络设置", "網絡設置", "NetWork"))
            .Add("Cloud", T("云设置", "雲設置", "Cloud"))
            .Add("GSM", T("短信设置", "短信設置", "SMS"))
        End With
        TV.Nodes.Add("Monitor", T("模块监控", "模塊監控", "Module Monitoring"))
        TV.Nodes("Monitor").Nodes.Add("GenStatus", T("发电机组状态", "發電機組狀態", "Generator Status"))
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Private Function T(ByVal c As String, ByVal tw As String, ByVal en As String) As String
        Return GetLanString(0, {c}, {tw}, {en})
    End Function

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
            Case "Config", "Module"
                fr = New Frm_Module()
            Case "Timer"
                fr = New Frm_Timer()
            Case "Mains"
                fr = New Frm_Mains()
            Case "Engine"
                fr = New Frm_Engine()
            Case "Gens"
                fr = New Frm_Gens()
            Case "Load"
                fr = New Frm_Loads()
            Case "Switch"
                fr = New Frm_Switch()
            Case "Sensor"
                fr = New Frm_Sensor()
            Case "Input"
                fr = New Frm_Input()
            Case "Output"
                fr = New Frm_Output()
            Case "Scheduled Run"
                fr = New Frm_Start()
            Case "Optional", "Optional1"
                fr = New Frm_OptionalConfig(BigConfig_4000)
            Case "Optional2"
                fr = New Frm_OptionalConfig(BigConfig_4100)
            Case "Optional3"
                fr = New Frm_OptionalConfig(BigConfig_4200)
            Case "MasterSlave"
                fr = New Frm_MasterAndSlaver()
            Case "NetWork"
                fr = New Frm_Network()
            Case "Cloud"
                fr = New Frm_Cloud()
            Case "GSM"
                fr = New Frm_GSM()
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus()
            Case Else
                Exit Sub
        End Select
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_7200N.Main_BigCycle()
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
            For Each Block In AllBlocks()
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
    ''' keeps its values. The texts are taken from the registers and the open screen reloads. A
    ''' file that cannot be read returns False.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument()
        Try
            xmlDoc.Load(FileName)
            Dim PwNode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = (Val(PwNode.InnerText) = 1)
            For Each Block In AllBlocks()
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
