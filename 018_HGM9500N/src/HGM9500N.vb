Imports System.Xml

''' <summary>
''' The HGM9510N/HV and HGM9520N/HV controllers: the tree of their pages, the communication cycle,
''' and the .hgm file of their configuration.
''' </summary>
Public Class HGM9500N
    Inherits NorleNix.Common

    ''' <summary>
    ''' ContrMonitorName is always replaced, ContrConfigName only when ifSetContrName is True.
    ''' </summary>
    Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName = True Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        ' Runs before the list below is built, and the list takes the BigConfig_* fields as they
        ' stand after this call. SaveFile writes the blocks in the list's order, while LoadFile
        ' finds each block by name, so reordering the list changes the file layout without
        ' breaking older files.
        Initvalue_9500N.SetInitvalue()
        ' The blocks in the order the file keeps them.
        BigConfigList = New List(Of BigConfig) From {BigConfig_Mains, BigConfig_Timer, BigConfig_Engine, BigConfig_Gen, BigConfig_Load, BigConfig_Switch, BigConfig_Module, BigConfig_4700,
            BigConfig_Start, BigConfig_Sensor, BigConfig_Input, BigConfig_Output, BigConfig_Content1, BigConfig_Content2, BigConfig_Content3, BigConfig_Sync,
            BigConfig_EXPInput, BigConfig_EXPOutput, BigConfig_EXPAIN23_1, BigConfig_EXPAIN23_2, BigConfig_EXPAIN24_1, BigConfig_EXPAIN24_2, BigConfig_DefXY,
            BigConfig_EXPAIN8, BigConfig_MIO14_1, BigConfig_MIO14_2, BigConfig_8600}
        Mod_PLCReadWrite.InitPLC()
        TempContrPassword = "" '初始化为空字符串，任意密码均可开启回路
        IFWriteContrPassword = False '初始化为不改变密码
        NorleNix.Common.ComCmd.ReadUnicode = True
    End Sub

    ''' <summary>
    ''' Fills the tree. TreeViewEvents dispatches on the node keys, which are the same in every
    ''' language; only the texts differ.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        PLC_Define.InitPLCAlarmStr()
        TV.Nodes.Clear()
        ' Nodes added between BeginUpdate and the EndUpdate at the end are drawn once, after the
        ' tree is complete.
        TV.BeginUpdate()
        ' AddNode returns the new node so that its children can be added under it.
        Dim cfg = AddNode(TV.Nodes, "Config", "模块配置", "模塊配置", "Configuration")
        AddNode(cfg.Nodes, "Module", "模块设置", "模塊設置", "Module")
        ' The Mains page is left out when the configured model is HGM9510N; the test uses
        ' ContrConfigName, not ContrMonitorName. TreeViewEvents still maps "Mains", but with no
        ' node in the tree it cannot be picked.
        If ContrConfigName <> ContrType.HGM9510N_Str Then AddNode(cfg.Nodes, "Mains", "市电设置", "市電設置", "Mains")
        AddNode(cfg.Nodes, "Timer", "定时器设置", "定時器設置", "Timers")
        Dim eng = AddNode(cfg.Nodes, "Engine", "发动机设置", "發動機設置", "Engine")
        AddNode(eng.Nodes, "PressureSensorECU", "ECU油压", "ECU油壓", "Oil Pressure (ECU)")
        AddNode(cfg.Nodes, "Gens", "发电机设置", "發電機設置", "Generator")
        AddNode(cfg.Nodes, "Load", "负载设置", "負載設置", "Load")
        AddNode(cfg.Nodes, "Switch", "开关设置", "開關設置", "Breaker")
        ' The key keeps its space, because TreeViewEvents matches "Scheduled Run" exactly.
        AddNode(cfg.Nodes, "Scheduled Run", "定时开机设置", "定時開機設置", "Scheduled Run")
        AddNode(cfg.Nodes, "Sensor", "模拟传感器设置", "模擬傳感器設置", "Analog Sensors")
        AddNode(cfg.Nodes, "Input", "开关量输入口设置", "開關量輸入口設置", "Digital Inputs")
        AddNode(cfg.Nodes, "Output", "开关量输出口设置", "開關量輸出口設置", "Digital Outputs")
        AddNode(cfg.Nodes, "Optional", "选择性配置", "選擇性配置", "Alternative Config")
        AddNode(cfg.Nodes, "Sync", "同步设置", "同步設置", "Synchronisation")
        AddNode(cfg.Nodes, "4700", "4700扩展", "4700擴展", "4700 Module")
        Dim exp = AddNode(cfg.Nodes, "Expansion", "扩展模块", "擴展模塊", "Expansion Modules")
        AddNode(exp.Nodes, "ExpInput", "扩展DIN16", "擴展DIN16", "DIN16")
        AddNode(exp.Nodes, "ExpOutput", "扩展DOUT16", "擴展DOUT16", "DOUT16")
        AddNode(exp.Nodes, "AIN8", "扩展AIN8", "擴展AIN8", "AIN8")
        AddNode(exp.Nodes, "AIN23_1", "扩展AIN16 1", "擴展AIN16 1", "AIN16 1")
        AddNode(exp.Nodes, "AIN23_2", "扩展AIN16 2", "擴展AIN16 2", "AIN16 2")
        AddNode(exp.Nodes, "AIN24_1", "扩展AIN24 1", "擴展AIN24 1", "AIN24 1")
        AddNode(exp.Nodes, "AIN24_2", "扩展AIN24 2", "擴展AIN24 2", "AIN24 2")
        AddNode(exp.Nodes, "MIO14", "扩展MIO14", "擴展MIO14", "MIO14")
        AddNode(exp.Nodes, "Charger8600", "充电机", "充電機", "Charger")
        AddNode(cfg.Nodes, "PLC", "PLC", "PLC", "PLC")
        AddNode(cfg.Nodes, "DefineXY", "自定义协议", "自定義協議", "Custom Protocol")
        Dim mon = AddNode(TV.Nodes, "Monitor", "模块监控", "模塊監控", "Monitoring")
        AddNode(mon.Nodes, "GenStatus", "发电机组状态", "發電機組狀態", "Genset Status")
        AddNode(mon.Nodes, "Data", "数据显示", "數據顯示", "Data")
        AddNode(mon.Nodes, "THD", "谐波分析", "諧波分析", "THD")
        AddNode(mon.Nodes, "ECU", "ECU数据", "ECU數據", "ECU Data")
        AddNode(mon.Nodes, "EventLog", "历史记录", "歷史記錄", "Event Log")
        TV.ExpandAll()
        TV.EndUpdate()
        Tree = TV
        SetTreeviewDisplay(False)
    End Sub

    Private Function AddNode(ByVal Nodes As TreeNodeCollection, ByVal Key As String, ByVal Str_C As String, ByVal Str_TW As String, ByVal Str_E As String) As TreeNode
        ' Nodes.Add(key, text) sets the node's Name to Key, which TreeViewEvents reads, and its
        ' Text to the string GetLanString returns from the three language arrays.
        Return Nodes.Add(Key, GetLanString(0, {Str_C}, {Str_TW}, {Str_E}))
    End Function

    ''' <summary>
    ''' Opens the page of the node picked, as an MDI child of Frm_MDI filling it; the page open
    ''' before is closed first. A parent with no page of its own opens none.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' fr holds the page on show and is closed before the new page is made, so only one page is
        ' open at a time. After the Case Else branch fr is Nothing, and the next call skips this
        ' step.
        If fr IsNot Nothing Then
            fr.Close()
        End If
        Select Case e.Node.Name
            ' The parents Config, Expansion and Monitor open the page of their first child; Engine
            ' has a page of its own.
            Case "Config", "Module" : fr = New Frm_Module
            Case "Mains" : fr = New Frm_Mains
            Case "Timer" : fr = New Frm_Timer
            Case "Engine" : fr = New Frm_Engine
            Case "Gens" : fr = New Frm_Gens
            Case "Load" : fr = New Frm_Load
            Case "Switch" : fr = New Frm_Switch
            Case "Scheduled Run" : fr = New Frm_Start
            Case "Sensor"
                ' SensorType is set before the page is constructed, so it is already current while
                ' the page builds.
                SensorType = _SensorType.NormalSensor
                fr = New Frm_Sensor
            Case "Input" : fr = New Frm_Input
            Case "Output" : fr = New Frm_Output
            Case "Optional" : fr = New Frm_Config
            Case "Sync" : fr = New Frm_Sync
            Case "4700" : fr = New Frm_4700
            Case "Expansion", "ExpInput" : fr = New Frm_EXPInput
            Case "ExpOutput" : fr = New Frm_EXPOutput
            Case "AIN8"
                SensorType = _SensorType.EXPAIN8
                fr = New Frm_AIN8
            Case "AIN23_1"
                SensorType = _SensorType.EXPAIN23_1
                ' One page class serves both AIN16 blocks; the block passed in chooses which one
                ' the page works on.
                fr = New Frm_AIN23(BigConfig_EXPAIN23_1)
            Case "AIN23_2"
                SensorType = _SensorType.EXPAIN23_2
                fr = New Frm_AIN23(BigConfig_EXPAIN23_2)
            Case "AIN24_1"
                SensorType = _SensorType.EXPAIN24_1
                fr = New Frm_AIN24(BigConfig_EXPAIN24_1)
            Case "AIN24_2"
                SensorType = _SensorType.EXPAIN24_2
                fr = New Frm_AIN24(BigConfig_EXPAIN24_2)
            Case "MIO14" : fr = New Frm_MIO14
            Case "Charger8600" : fr = New Frm_Charger8600
            Case "PressureSensorECU" : fr = New Frm_PressureSensorECU
            ' ReadPLCData lists the rows on the default instance, so the page is that one.
            Case "PLC" : fr = My.Forms.Frm_PLC
            Case "DefineXY" : fr = New Frm_DefineXY
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus
            Case "Data" : fr = New Frm_Monitor1
            Case "THD" : fr = New Frm_THD
            Case "ECU" : fr = New Frm_Monitor_ECU
            Case "EventLog" : fr = New Frm_Event
            Case Else : fr = Nothing
        End Select
        ' The top label shows the node text even when no page opens.
        NorleNix.Common.TopLable.Text = e.Node.Text
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' As a maximised MDI child without a control box, the page cannot be closed on its own; it
        ' closes when another node is picked.
        fr.MdiParent = NorleNix.Common.Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' Writes the configuration as XML: Info (program version, model, whether the password is
    ''' written), then each block under its name, one N0001... element a register, then the PLC.
    ''' The name must end in ".hgm".
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' A length below 5 rejects a bare ".hgm". The check ignores case, so "A.HGM" passes, while
        ' ".hgm" fails without writing anything.
        If Len(FileName) < 5 OrElse LCase(Right(FileName, 4)) <> ".hgm" Then Return False
        ' The open page stores its edits first.
        ReadValueFlag = False
        ' Switching Enabled off and on raises EnabledChanged on the open page and leaves it
        ' enabled. With ReadValueFlag False the page copies its edits into the blocks; LoadFile
        ' does the same toggle with the flag True to reload the page instead. This step requires a
        ' page in fr.
        fr.Enabled = False
        fr.Enabled = True
        Dim mySetting As New XmlWriterSettings With {.Indent = True}
        ' Using closes the file even when writing throws; the exception then reaches the caller,
        ' because SaveFile has no Catch.
        Using w As XmlWriter = XmlWriter.Create(FileName, mySetting)
            w.WriteStartElement("Controller")
            w.WriteStartElement("Info")
            w.WriteElementString("Version", System.Windows.Forms.Application.ProductVersion)
            w.WriteElementString("ConName", NorleNix.Common.ContrConfigName)
            ' Written as "1" or "0"; LoadFile sets IFWriteContrPassword from Val(...) = 1.
            w.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword = True, 1, 0))
            w.WriteEndElement()
            w.WriteStartElement("Config")
            For Each b In BigConfigList
                w.WriteStartElement(b.Name)
                For i As Integer = 0 To b.ConfigList.Count - 1
                    ' Register elements are numbered from N0001 and PLC bytes from N0000; LoadFile
                    ' ignores these names and reads by position.
                    w.WriteStartElement("N" & Format(i + 1, "0000"))
                    ' IndataValue, the edited value, is saved rather than ModValue, which is the
                    ' value last read from the module.
                    w.WriteAttributeString("Value", b.ConfigList(i).IndataValue)
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            Next
            ' PLC is nested inside Config after the blocks; LoadFile's // paths find it at that
            ' depth.
            w.WriteStartElement("PLC")
            WriteBytes(w, "Timer", PLC_Timer_Data)
            WriteBytes(w, "Counter", PLC_Counter_Data)
            WriteBytes(w, "Fun", PLC_Function_Data)
            WriteBytes(w, "CycleTimer", PLC_CycleTimer_Data)
            WriteBytes(w, "CommRT", PLC_CommRT_Data)
            WriteBytes(w, "CustomDis", PLC_CustomDis_Data)
            w.WriteStartElement("Amount")
            w.WriteAttributeString("Value", PLC_Count)
            w.WriteEndElement()
            ' LoadFile reads Data back as PLC_Count rows of 16 bytes, with row i at offsets i*16
            ' to i*16+15, so a count of 2 needs 32 elements. With a count of 0 the element is left
            ' out.
            If PLC_Count > 0 Then WriteBytes(w, "Data", TwoToOneArray(PLC_Logic_Data, PLC_Count))
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
            w.Flush()
        End Using
        Return True
    End Function

    Private Sub WriteBytes(ByVal w As XmlWriter, ByVal Name As String, ByVal Data() As Byte)
        w.WriteStartElement(Name)
        For i As Integer = 0 To Data.Length - 1
            w.WriteStartElement("N" & Format(i, "0000"))
            ' Each byte is written as its decimal number.
            w.WriteAttributeString("Value", Data(i))
            w.WriteEndElement()
        Next
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Loads a file SaveFile wrote: every block found by name (values by position) and the PLC;
    ''' the open page then shows them. A file that is not such XML, or has no IFWriteContrPassword,
    ''' gives False.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        ' With no resolver, external DTDs and entities that the file names are not fetched.
        Dim doc As New XmlDocument With {.XmlResolver = Nothing}
        Try
            ' Malformed XML throws here, and the Catch turns that into False.
            doc.Load(FileName)
            Dim node As XmlNode = doc.SelectSingleNode("//IFWriteContrPassword")
            ' A missing IFWriteContrPassword leaves node as Nothing, so node.InnerText throws and
            ' LoadFile returns False before any block changes. A failure later on leaves whatever
            ' was already loaded in place; nothing is rolled back.
            IFWriteContrPassword = (Val(node.InnerText) = 1)
            For Each b In BigConfigList
                Dim blockNode As XmlNode = doc.SelectSingleNode("//Config/" & b.Name)
                ' A block missing from the file keeps its current values.
                If blockNode Is Nothing Then Continue For
                Dim i As Integer = 0
                For Each item As XmlNode In blockNode.ChildNodes
                    ' Extra elements are ignored, and a short list leaves the tail untouched: 98
                    ' elements for a 100-entry block leave entries 98 and 99 as they were.
                    If i > b.ConfigList.Count - 1 Then Exit For
                    ' Only IndataValue is set and ModValue keeps the module's value, so
                    ' WriteConfig later writes every entry the file changed. Val reads the leading
                    ' number and gives 0 for text; an element with no Value attribute throws,
                    ' which gives False.
                    b.ConfigList(i).IndataValue = Val(item.Attributes("Value").Value)
                    i += 1
                Next
            Next
            ReadBytes(doc, "Timer", PLC_Timer_Data)
            ReadBytes(doc, "Counter", PLC_Counter_Data)
            ReadBytes(doc, "Fun", PLC_Function_Data)
            ReadBytes(doc, "CycleTimer", PLC_CycleTimer_Data)
            ReadBytes(doc, "CommRT", PLC_CommRT_Data)
            ReadBytes(doc, "CustomDis", PLC_CustomDis_Data)
            Dim amount As XmlNode = doc.SelectSingleNode("//PLC/Amount")
            If amount IsNot Nothing Then
                Dim n As Integer = Val(amount.Attributes("Value").Value)
                ' The count is bounded by the first dimension of PLC_Logic_Data, and an
                ' out-of-range count throws, which gives False. With no Amount element, the
                ' PLC_Count already held is kept.
                If n < 0 OrElse n > PLC_Logic_Data.GetLength(0) Then Throw New XmlException("PLC amount out of range")
                PLC_Count = n
            End If
            If PLC_Count > 0 Then
                ' The buffer is fresh, so bytes the file lacks come in as 0. A count of 3 gives 48
                ' bytes, with row 2 taken from buff(32) to buff(47).
                Dim buff(PLC_Count * 16 - 1) As Byte
                ReadBytes(doc, "Data", buff)
                For i As Integer = 0 To PLC_Count - 1
                    For j As Integer = 0 To 15
                        PLC_Logic_Data(i, j) = buff(i * 16 + j)
                    Next
                Next
            End If
            ' ReadValueFlag is True only during the toggle, so the page reloads from the blocks.
            ' It is set back afterwards so that the next toggle, as in SaveFile, stores edits
            ' instead.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            ' Every failure gives just False, with no message.
            Return False
        End Try
    End Function

    ''' <summary>The values of //PLC/Name by position; slots with no element keep theirs.</summary>
    Private Sub ReadBytes(ByVal doc As XmlDocument, ByVal Name As String, ByVal Data() As Byte)
        ' // finds the element at any depth; these names are the ones SaveFile writes under PLC.
        Dim node As XmlNode = doc.SelectSingleNode("//PLC/" & Name)
        If node Is Nothing Then Exit Sub
        Dim i As Integer = 0
        For Each item As XmlNode In node.ChildNodes
            ' An array is a reference, so filling Data fills the caller's array; elements past its
            ' length are ignored.
            If i >= Data.Length Then Exit For
            ' Val gives a Double, and converting a value outside 0 to 255 to Byte throws
            ' OverflowException, which LoadFile turns into False.
            Data(i) = Val(item.Attributes("Value").Value)
            i += 1
        Next
    End Sub

    ''' <summary>The base cycle, then the HGM9500N's.</summary>
    Public Overrides Sub Main_Cycle()
        ' The common steps run before the model's own; WorkMain_9500N keeps its polling step in
        ' WorkNum between calls.
        MyBase.Main_Cycle()
        WorkMain_9500N.Main_BigCycle()
    End Sub
End Class
