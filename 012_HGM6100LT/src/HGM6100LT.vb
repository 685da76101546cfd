Imports System.Xml
''' <summary>
''' The HGM6110LT / HGM6120LT controller that FrmMain creates: its tree, its screens, its
''' communication cycle and its .hgm files.
''' </summary>
Public Class HGM6100LT
    Inherits Common
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' With False the existing configuration name is kept, so it can differ from the monitor
        ' name.
        If ifSetContrName Then ContrConfigName = _Name      '是不是要设置控制器配置名
        ContrMonitorName = _Name    '控制器监控名
        Call Initvalue_6100LT.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        ' Node keys stay the same in all three languages, because TreeViewEvents switches on Name.
        Dim Texts() As String
        Select Case Language
            Case _Language.简体中文
                Texts = {"模块配置", "基本设置", "传感器曲线", "发动机、定时及维护设置", "扩展设置", "主题设置", "网络设置", "云监控设置", "模块监控", "发电机组状态"}
            Case _Language.繁体中文
                Texts = {"模塊配置", "基本設置", "傳感器曲線", "發動機、定時及維護設置", "擴展設置", "主題設置", "網絡設置", "雲監控設置", "模塊監控", "發電機組狀態"}
            Case Else
                Texts = {"Module", "Basic Settings", "Sensor Curves", "Engine, Schedule and Maintenance", "Extended Settings", "Themes", "Network", "Cloud Monitoring", "Module Monitoring", "Generator Status"}
        End Select
        TV.Nodes.Add("Config", Texts(0))
        With TV.Nodes.Item("Config").Nodes
            .Add("Config_1000", Texts(1))
            .Add("Config_1106", Texts(2))
            .Add("Config_2000", Texts(3))
            .Add("Config_2100", Texts(4))
            .Add("Config_3000", Texts(5))
            .Add("Config_4000", Texts(6))
            .Add("Config_4700", Texts(7))
        End With
        TV.Nodes.Add("Monitor", Texts(8))
        TV.Nodes.Item("Monitor").Nodes.Add("GenStatus", Texts(9))
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If fr IsNot Nothing Then fr.Close()
        If TopLable IsNot Nothing Then TopLable.Text = e.Node.Text
        ' Parent nodes open the same screen as their first child.
        Select Case e.Node.Name     '节点名称
            Case "Config", "Config_1000" : fr = New Frm_Config_6100LT(BigConfig_1000)
            Case "Config_1106" : fr = New Frm_Config_6100LT(BigConfig_1106)
            Case "Config_2000" : fr = New Frm_Config_6100LT(BigConfig_2000)
            Case "Config_2100" : fr = New Frm_Config_6100LT(BigConfig_2100)
            Case "Config_3000" : fr = New Frm_Config_6100LT(BigConfig_3000)
            Case "Config_4000" : fr = New Frm_Config_6100LT(BigConfig_4000)
            Case "Config_4700" : fr = New Frm_Config_6100LT(BigConfig_4700)
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus
            Case Else : Exit Sub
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
    ''' Writes the setting blocks as XML, one element a block and one N0001.. child a register. The
    ''' open screen stores its values into the blocks first.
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
            For Each BigCon As BigConfig In ConfigBlocks()
                writer.WriteStartElement(BigCon.Name)
                For i As Integer = 0 To BigCon.ConfigList.Count - 1
                    writer.WriteStartElement("N" & Format(i + 1, "0000"))
                    writer.WriteAttributeString("Value", BigCon.ConfigList(i).IndataValue)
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
    ''' Loads a file written by SaveFile; returns False on any error. A block's children are matched
    ''' by position: extra ones are ignored, missing ones (or a missing block) leave the entries as
    ''' they were. The open screen reloads from the blocks afterwards.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim XmlDoc As New XmlDocument
        Try
            XmlDoc.Load(FileName)
            IFWriteContrPassword = (Val(XmlDoc.SelectSingleNode("//IFWriteContrPassword").InnerText) = 1)
            For Each BigCon As BigConfig In ConfigBlocks()
                Dim tempNode As XmlNode = XmlDoc.SelectSingleNode("//" & BigCon.Name)
                If tempNode Is Nothing Then Continue For
                Dim i As Integer = 0
                For Each Node As XmlNode In tempNode.ChildNodes
                    If i > BigCon.ConfigList.Count - 1 Then Exit For
                    BigCon.ConfigList(i).IndataValue = Val(Node.Attributes("Value").Value)
                    i += 1
                Next
            Next
            ToggleScreen(True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class

''' <summary>
''' The settings screens of the tree, one a register block (see Mod_Enum_6100LT); each reloads
''' from its block after a read and stores into it otherwise.
''' </summary>
Public Class Frm_Config_6100LT
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal Block As BigConfig)
        MyBase.New(Block)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
