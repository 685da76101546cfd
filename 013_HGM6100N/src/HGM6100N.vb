' Builds the controller's navigation tree, opens one screen for each selected node, runs the
' communication cycle, and saves or loads the setting blocks as XML. The tree's node names are the
' keys that TreeViewEvents switches on, so the two must change together. SaveFile and LoadFile
' both walk ConfigBlocks in the same order. Each entry becomes a numbered child holding a Value
' attribute, so loading matches entries by their position within each block's element.
Imports System.Xml
''' <summary>
''' The HGM6110N/NC / HGM6120N/NC controller that FrmMain creates: its tree, its screens, its
''' communication cycle and its .hgm files.
''' </summary>
Public Class HGM6100N
    Inherits Common
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then ContrConfigName = _Name      '是不是要设置控制器配置名
        ContrMonitorName = _Name    '控制器监控名
        Call Initvalue_6100N.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        ' Node keys stay the same in all three languages, because TreeViewEvents switches on Name.
        Dim Texts() As String
        Select Case Language
            Case _Language.简体中文
                Texts = {"模块配置", "基本设置", "传感器曲线", "发动机、定时及维护设置", "定时开机设置", "模块监控", "发电机组状态", "历史记录"}
            Case _Language.繁体中文
                Texts = {"模塊配置", "基本設置", "傳感器曲線", "發動機、定時及維護設置", "定時開機設置", "模塊監控", "發電機組狀態", "歷史記錄"}
            Case Else
                Texts = {"Module", "Basic Settings", "Sensor Curves", "Engine, Schedule and Maintenance", "Scheduled Start", "Module Monitoring", "Generator Status", "Event Log"}
        End Select
        TV.Nodes.Add("Config", Texts(0))
        With TV.Nodes.Item("Config").Nodes
            .Add("Config_1000", Texts(1))
            .Add("Config_1106", Texts(2))
            .Add("Config_2000", Texts(3))
            .Add("Config_2070", Texts(4))
        End With
        TV.Nodes.Add("Monitor", Texts(5))
        With TV.Nodes.Item("Monitor").Nodes
            .Add("GenStatus", Texts(6))
            .Add("EventLog", Texts(7))
        End With
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' Closing the current screen first lets it store its values into the blocks before the
        ' next screen reads them.
        If fr IsNot Nothing Then fr.Close()
        If TopLable IsNot Nothing Then TopLable.Text = e.Node.Text
        Select Case e.Node.Name     '节点名称
            ' The parent nodes open the same screen as their first child. An unknown name exits
            ' here, after the previous screen has already closed.
            Case "Config", "Config_1000" : fr = New Frm_Config1000_6100N
            Case "Config_1106" : fr = New Frm_Config1106_6100N
            Case "Config_2000" : fr = New Frm_Config2000_6100N
            Case "Config_2070" : fr = New Frm_Config2070_6100N
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus_6100N
            Case "EventLog" : fr = New Frm_EventLog_6100N
            Case Else : Exit Sub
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
        Call Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Writes the setting blocks as XML. The open screen stores its values into the blocks first.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' The name needs at least one character before the extension. For "a.hgm" (length 5),
        ' Mid(FileName, 2, 4) gives ".hgm", which is accepted.
        If Len(FileName) < 5 Then Return False
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return False  '文件名后缀错误
        ' The screen still open must write its edits into the blocks before they are serialized
        ' below.
        ToggleScreen(False)
        Dim Setting As New XmlWriterSettings
        Setting.Indent = True       '定义缩进
        Using writer As XmlWriter = XmlWriter.Create(FileName, Setting)
            writer.WriteStartElement("Controller")  '新建根节点
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            ' Stored as 1 or 0; LoadFile treats only 1 as true.
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            For Each BigCon As BigConfig In ConfigBlocks()
                writer.WriteStartElement(BigCon.Name)
                Dim ParaNum As Integer = 0
                For Each conf As Config In BigCon.ConfigList
                    ParaNum += 1
                    ' The numbers (N0001, N0002, …) only name the elements. LoadBigConfig ignores
                    ' them and goes by order.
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
        Try
            XmlDoc.Load(FileName)
            ' A file without this element leaves tempNode as Nothing. The next line then throws,
            ' and the load returns False before any block changes.
            Dim tempNode As XmlNode = XmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = (Val(tempNode.InnerText) = 1)
            For Each BigCon As BigConfig In ConfigBlocks()
                LoadBigConfig(BigCon, XmlDoc)
            Next
            ' Runs only after every block has loaded, so the open screen shows the file's values.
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
        ' "//" finds the first element of that name anywhere in the document, so each block's Name
        ' must be unique.
        Dim tempNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        ' A block missing from the file keeps its current values.
        If tempNode Is Nothing Then Exit Sub
        For Each Node As XmlNode In tempNode.ChildNodes
            If i > BigCon.ConfigList.Count - 1 Then Return
            ' Val turns non-numeric text into 0. A child without a Value attribute throws, and
            ' LoadFile then returns False.
            BigCon.ConfigList(i).IndataValue = Val(Node.Attributes("Value").Value)
            i += 1
        Next
    End Sub
End Class
