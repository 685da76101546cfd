Imports System.Xml
''' <summary>
''' The HGM6110N/CAN-4G and HGM6120N/CAN-4G controller that FrmMain creates: its tree, its screens,
''' its communication cycle and its .hgm files.
''' </summary>
Public Class HGM6100N_4G
    Inherits Common
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' With False the existing configuration name is kept, so it can differ from the monitor
        ' name.
        If ifSetContrName Then ContrConfigName = _Name      '是不是要设置控制器配置名
        ContrMonitorName = _Name    '控制器监控名
        Call Initvalue_6100N_4G.SetInitvalue()
        Config_string.GSM站点信息 = GSM.ReadValueDes()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        ' Node keys stay the same in all three languages, because TreeViewEvents switches on Name.
        Dim Texts() As String
        Select Case Language
            Case _Language.简体中文
                Texts = {"模块配置", "基本设置", "传感器曲线", "发动机、定时及维护设置", "扩展设置", "主题设置", "云监控设置", "GSM设置", "模块监控", "发电机组状态", "历史记录"}
            Case _Language.繁体中文
                Texts = {"模塊配置", "基本設置", "傳感器曲線", "發動機、定時及維護設置", "擴展設置", "主題設置", "雲監控設置", "GSM設置", "模塊監控", "發電機組狀態", "歷史記錄"}
            Case Else
                Texts = {"Module", "Basic Settings", "Sensor Curves", "Engine, Schedule and Maintenance", "Extended Settings", "Themes", "Cloud Monitoring", "GSM Settings", "Module Monitoring", "Generator Status", "Event Log"}
        End Select
        TV.Nodes.Add("Config", Texts(0))
        With TV.Nodes.Item("Config").Nodes
            .Add("Config_1000", Texts(1))
            .Add("Config_1106", Texts(2))
            .Add("Config_2000", Texts(3))
            .Add("Config_2100", Texts(4))
            .Add("Config_3000", Texts(5))
            .Add("Config_2500", Texts(6))
            .Add("Config_GSM", Texts(7))
        End With
        TV.Nodes.Add("Monitor", Texts(8))
        With TV.Nodes.Item("Monitor").Nodes
            .Add("GenStatus", Texts(9))
            .Add("EventLog", Texts(10))
        End With
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If fr IsNot Nothing Then fr.Close()
        If TopLable IsNot Nothing Then TopLable.Text = e.Node.Text
        ' Parent nodes open the same screen as their first child.
        Select Case e.Node.Name     '节点名称
            Case "Config", "Config_1000" : fr = New Frm_Config_6100N_4G(BigConfig_1000)
            Case "Config_1106" : fr = New Frm_Config_6100N_4G(BigConfig_1106)
            Case "Config_2000" : fr = New Frm_Config_6100N_4G(BigConfig_2000)
            Case "Config_2100" : fr = New Frm_Config_6100N_4G(BigConfig_2100)
            Case "Config_3000" : fr = New Frm_Config_6100N_4G(BigConfig_3000)
            Case "Config_2500" : fr = New Frm_Config_6100N_4G(BigConfig_2500)
            Case "Config_GSM" : fr = New Frm_GSM_6100N_4G
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus_6100N_4G
            Case "EventLog" : fr = New Frm_EventLog_6100N_4G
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

    ''' <summary>
    ''' FrmMain's timer calls this; one step of WorkMain_6100N_4G's state machine runs each time.
    ''' </summary>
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
    ''' they were. The GSM site text and the open screen are taken from the blocks afterwards.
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
            Config_string.GSM站点信息 = GSM.ReadValueDes()
            ToggleScreen(True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class

''' <summary>
''' The settings screens of the tree, one a register block (see Mod_Enum_6100N_4G); each reloads
''' from its block after a read and stores into it otherwise.
''' </summary>
Public Class Frm_Config_6100N_4G
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal Block As BigConfig)
        MyBase.New(Block)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>
''' The GSM block (2600) and, above it, the button that opens the SMS notice choices
''' (Frm_GSMDetail), which edit its words 77, 78, 80 and 82. The site text follows the block's
''' words whenever the screen stores them.
''' </summary>
Public Class Frm_GSM_6100N_4G
    Inherits NorleNix.Frm_RegList
    Friend WithEvents Btn_Detail As New Button With {.Dock = DockStyle.Top, .Height = 28}
    Public Sub New()
        MyBase.New(BigConfig_GSM_2600)
        Btn_Detail.Text = Info(info_Text.短信通知内容设置)
        Controls.Add(Btn_Detail)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function

    Private Sub Btn_Detail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Detail.Click
        StoreValues()
        ' The grid takes the choices as the dialog closes, before the re-enabled screen stores it.
        Using Detail As New Frm_GSMDetail
            AddHandler Detail.FormClosed, Sub() LoadValues()
            Detail.ShowDialog()
        End Using
    End Sub

    Private Sub Frm_GSM_6100N_4G_Stored(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged, Me.FormClosed
        If Not ReadValueFlag Then Config_string.GSM站点信息 = GSM.ReadValueDes()
    End Sub
End Class

''' <summary>The live values (RealTimeData, which Main_BigCycle reads from Addr_Monitor), in the shared live list.</summary>
Public Class Frm_GenStatus_6100N_4G
    Inherits NorleNix.Frm_LiveList
    Public Sub New()
        MyBase.New(Function() RealTimeData, Addr_Monitor)
    End Sub
End Class

''' <summary>
''' The event log: Read and Clear hand the command to Main_BigCycle; the list is filled from
''' EventRecord when ReadMoreEventlog raises ReadOverEvent and emptied on Clear_Event.
''' </summary>
Public Class Frm_EventLog_6100N_4G
    Inherits Form

    Friend WithEvents Btn_Read As New Button
    Friend WithEvents Btn_Clear As New Button
    Friend ListView1 As New ListView

    Public Sub New()
        Btn_Read.Text = Info(info_Text.读取历史记录)
        Btn_Read.SetBounds(8, 8, 140, 26)
        Btn_Clear.Text = Info(info_Text.清除历史记录)
        Btn_Clear.SetBounds(156, 8, 140, 26)
        ListView1.View = View.Details
        ListView1.FullRowSelect = True
        ListView1.GridLines = True
        ListView1.SetBounds(8, 42, 780, 480)
        ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ListView1.Columns.Add("No.", 50)
        ListView1.Columns.Add(Info(info_Text.事件类型), 130)
        ListView1.Columns.Add(Info(info_Text.事件), 220)
        ListView1.Columns.Add(Info(info_Text.日期), 100)
        ListView1.Columns.Add(Info(info_Text.时间), 90)
        ClientSize = New Size(796, 530)
        Controls.AddRange(New Control() {Btn_Read, Btn_Clear, ListView1})
        AddHandler ReadOverEvent, AddressOf ShowRecords
        AddHandler Clear_Event, AddressOf ClearRecords
        ShowRecords()
    End Sub

    Private Sub Btn_Read_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Read.Click
        Common.ProgressBar.Value = 0
        Common.ProgressBar.Visible = True
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Btn_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Clear.Click
        ComCmd.ClrEventLog = True
    End Sub

    Public Sub ShowRecords()
        ListView1.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            Dim item As New ListViewItem(CStr(i + 1))
            item.SubItems.Add(EventRecord(i).EventType)
            item.SubItems.Add(EventRecord(i).EventItem)
            item.SubItems.Add(EventRecord(i).EventDate)
            item.SubItems.Add(EventRecord(i).EventTime)
            ListView1.Items.Add(item)
        Next
    End Sub

    Private Sub ClearRecords()
        EventRecord = New _EventRecord() {}
        ShowRecords()
    End Sub

    Private Sub Frm_EventLog_6100N_4G_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler ReadOverEvent, AddressOf ShowRecords
        RemoveHandler Clear_Event, AddressOf ClearRecords
    End Sub
End Class
