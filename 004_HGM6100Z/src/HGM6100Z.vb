' Builds the 6100Z navigation tree, opens the screen that matches the selected node, runs the
' polling cycle, and saves or loads the three setting blocks as XML .hgm files. SaveFile writes
' each block under an element named by its Name, with one numbered child per entry. LoadFile finds
' that element again with LoadBigConfig and matches the children by position. ToggleScreen(False)
' before saving stores the open screen's edits into the blocks, and ToggleScreen(True) after
' loading makes the screen show the loaded values. The blocks, PicData, userPagePic and
' IFWriteContrPassword are shared with the polling and screen code.
Imports System.Xml
''' <summary>
''' The HGM6110Z / HGM6120Z controller that FrmMain creates: its tree, its screens, its
''' communication cycle and its .hgm files.
''' </summary>
Public Class HGM6100Z
    Inherits Common
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' With ifSetContrName False the existing ContrConfigName stays, but the monitor name is
        ' always replaced.
        If ifSetContrName Then ContrConfigName = _Name      '是不是要设置控制器配置名
        ContrMonitorName = _Name    '控制器监控名
        ' 11 bytes (0 to 10), the same size Main_BigCycle Case 1 resets it to.
        ReDim RealTimeByteData(10)
        ' Creates the BigConfig blocks, which are Nothing before this, so no screen, save or load
        ' works until a controller object exists.
        Call Initvalue_6100Z.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        ' Node keys stay the same in all three languages, because TreeViewEvents switches on Name.
        Select Case Language
            Case 0
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Config_1000", "基本设置")
                    .Add("Config_1106", "传感器曲线")
                    .Add("Config_2000", "发动机、定时及维护设置")
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("EventLog", "历史记录")
                End With
            Case 2
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Config_1000", "基本設置")
                    .Add("Config_1106", "傳感器曲線")
                    .Add("Config_2000", "發動機、定時及維護設置")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("EventLog", "歷史記錄")
                End With
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Config_1000", "Basic Settings")
                    .Add("Config_1106", "Sensor Curves")
                    .Add("Config_2000", "Engine, Schedule and Maintenance")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("EventLog", "Event Log")
                End With
        End Select
        TV.ExpandAll()
        ' Node 0 is the Config parent, which TreeViewEvents opens as the Config_1000 screen.
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' The previous screen is closed first; a closing screen stores its values into its block,
        ' so edits survive switching nodes.
        If fr IsNot Nothing Then fr.Close()
        If TopLable IsNot Nothing Then TopLable.Text = e.Node.Text
        Select Case e.Node.Name     '节点名称
            Case "Config", "Config_1000" : fr = New Frm_Config1000_6100Z
            Case "Config_1106" : fr = New Frm_Config1106_6100Z
            Case "Config_2000" : fr = New Frm_Config2000_6100Z
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus_6100Z
            Case "EventLog" : fr = New Frm_EventLog_6100Z
            ' An unknown node name returns with the old screen already closed, so no screen is
            ' shown.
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
    ''' Writes the three setting blocks (and the user picture, if one is loaded) as XML. The open
    ''' screen stores its values into the blocks first.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' Rejects names too short to have a stem, e.g. ".hgm" (4 characters); "a.hgm" (5) passes,
        ' and Mid(…, 2, 4) gives ".hgm".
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
            ' Written as "1" or "0"; LoadFile treats only a value of 1 as True.
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            ' The element names come from BigCon.Name, which LoadBigConfig searches for with
            ' "//Name", so names must be unique within the file.
            For Each BigCon As BigConfig In New BigConfig() {BigConfig_1000, BigConfig_1106, BigConfig_2000}
                writer.WriteStartElement(BigCon.Name)
                Dim ParaNum As Integer = 0
                For Each conf As Config In BigCon.ConfigList
                    ParaNum += 1
                    ' Children are numbered N0001, N0002, …; on loading only their order counts,
                    ' not these names.
                    writer.WriteStartElement("N" & Format(ParaNum, "0000"))
                    writer.WriteAttributeString("Value", conf.IndataValue)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            Next
            '用户页
            If userPagePic IsNot Nothing Then
                Dim tempStr As New System.Text.StringBuilder
                For k1 As Integer = 0 To PicData.GetLength(0) - 1
                    For k2 As Integer = 0 To PicData.GetLength(1) - 1
                        ' Each byte becomes two uppercase hex digits, row by row over k1 and then
                        ' k2, e.g. 5 gives "05" and 171 gives "AB".
                        tempStr.Append(Right("0" & Hex(PicData(k1, k2)), 2))
                    Next
                Next
                writer.WriteStartElement("PicData")
                writer.WriteStartElement("N001")
                writer.WriteAttributeString("Value", tempStr.ToString)
                writer.WriteEndElement()
                writer.WriteEndElement()
            End If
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
            Dim tempNode As XmlNode = XmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' A file without this element makes tempNode Nothing, and InnerText then throws, so
            ' the load returns False.
            IFWriteContrPassword = (Val(tempNode.InnerText) = 1)
            ' If a later step throws, the blocks loaded before it keep their new values and the
            ' screen is not reloaded.
            LoadBigConfig(BigConfig_1000, XmlDoc)
            LoadBigConfig(BigConfig_1106, XmlDoc)
            LoadBigConfig(BigConfig_2000, XmlDoc)
            '用户页
            tempNode = XmlDoc.SelectSingleNode("//PicData")
            If tempNode IsNot Nothing Then
                ' Only the first child is read; its string must hold two hex digits for every
                ' PicData byte, or Substring throws and the load fails.
                Dim tempStr As String = tempNode.ChildNodes(0).Attributes("Value").Value
                Dim tempPic As New Bitmap(picWidth, picHeight)
                Dim indexStr As Integer = 0
                For k1 As Integer = 0 To PicData.GetLength(0) - 1
                    For k2 As Integer = 0 To PicData.GetLength(1) - 1
                        PicData(k1, k2) = CByte("&H" & tempStr.Substring(indexStr, 2))
                        indexStr += 2
                        ' Byte (k1, k2) is column k2, rows 8*k1 to 8*k1+7, bit 0 on top.
                        For b As Integer = 0 To 7
                            ' Example: byte &H05 at k1 = 1, k2 = 3 has bits 0 and 2 set, so pixels
                            ' (3, 8) and (3, 10) are black and (3, 9) and (3, 11) to (3, 15) are
                            ' white.
                            tempPic.SetPixel(k2, 8 * k1 + b, IIf((PicData(k1, k2) >> b) And 1, Color.Black, Color.White))
                        Next
                    Next
                Next
                userPagePic = tempPic
                isLoadPicture = True
                PicofConfig = True
            End If
            ' Only reached when every step succeeded, so the open screen shows the loaded values.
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
        ' A block missing from the file keeps all its current values.
        If tempNode Is Nothing Then Exit Sub
        For Each Node As XmlNode In tempNode.ChildNodes
            If i > BigCon.ConfigList.Count - 1 Then Return
            ' Val gives 0 for non-numeric text; a value outside 0 to 65535 fails the conversion to
            ' UInt16 and throws, and LoadFile then returns False.
            BigCon.ConfigList(i).IndataValue = Val(Node.Attributes("Value").Value)
            i += 1
        Next
    End Sub
End Class
