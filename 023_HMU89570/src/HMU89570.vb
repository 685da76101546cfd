Imports System.Xml

''' <summary>
''' The HMU8-9570 controller as the main window sees it: its tree, its screens, its
''' communication cycle and its configuration files.
''' </summary>
Public Class HMU89570
    Inherits Common

    ''' <summary>
    ''' ContrMonitorName is always set from _Name, ContrConfigName only when ifSetContrName is
    ''' True. The register blocks are rebuilt from their defaults.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Define_U89570.SetInitvalue()
    End Sub

    ''' <summary>
    ''' Three roots, Config, Monitor and Adjust, in every language; the main window adds the
    ''' clear parameters node (DataAdjust) under Adjust, the third root.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        TV.Nodes.Clear()
        TV.BeginUpdate()
        Dim Names() As String
        Select Case Language
            Case _Language.简体中文
                Names = {"模块配置", "逆变器设置", "变流器设置", "发电机组设置", "节能减排设置", "模块监控", "系统状态", "数据校准", "日期/时间"}
            Case _Language.繁体中文
                Names = {"模塊配置", "逆變器設置", "變流器設置", "發電機組設置", "節能减排設置", "模塊監控", "系統狀態", "數據校準", "日期/時間"}
            Case Else
                Names = {"Module", "Inverter Set", "Converter Set", "Generator Set", "Energy Saving", "Module Monitoring", "System Status", "Module Calibrate", "Date/Time"}
        End Select
        With TV.Nodes.Add("Config", Names(0)).Nodes
            .Add("NBQSet", Names(1))
            .Add("BSQSet", Names(2))
            .Add("JZSet", Names(3))
            .Add("JNJPSet", Names(4))
        End With
        TV.Nodes.Add("Monitor", Names(5)).Nodes.Add("SystemStatus", Names(6))
        TV.Nodes.Add("Adjust", Names(7)).Nodes.Add("TimeAdjust", Names(8))
        TV.EndUpdate()
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Opens the screen of the selected node as a maximised MDI child of Frm_MDI; a root opens its
    ''' first child's screen. Only one screen is open at a time, held in fr.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        If fr IsNot Nothing Then
            fr.Close()
        End If
        Select Case e.Node.Name
            Case "Config", "NBQSet"
                fr = New Frm_NBQSet
            Case "BSQSet"
                fr = New Frm_BSQSet
            Case "JZSet"
                fr = New Frm_JZSet
            Case "JNJPSet"
                fr = New Frm_JNJPSet
            Case "Monitor", "SystemStatus"
                fr = New Frm_Monitor
            Case "Adjust", "TimeAdjust"
                fr = New Frm_Adjust
            Case "DataAdjust"
                fr = New Frm_BatAdjust
            Case Else
                fr = Nothing
        End Select
        If TopLable IsNot Nothing Then TopLable.Text = e.Node.Text
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        ' No AutoSize here: under Mono an AutoSize form maximised in the MDI area resizes itself
        ' without end; AutoScroll shows the screen in any size.
        fr.AutoScroll = True
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_U89570.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Writes the configuration as XML: Controller/Info (Version, ConName) and Controller/Config
    ''' with one element per block, one child N0001, N0002... per register. Only .hgm names are
    ''' accepted. The open screen first stores its controls into the blocks.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        SaveFile = False
        If Len(FileName) < 5 OrElse LCase(Right(FileName, 4)) <> ".hgm" Then Exit Function
        ReadValueFlag = False
        WorkMain_U89570.RefreshPage()
        Dim xmlSet As New XmlWriterSettings()
        xmlSet.Indent = True
        Using xmlW As XmlWriter = XmlWriter.Create(FileName, xmlSet)
            xmlW.WriteStartElement("Controller")
            xmlW.WriteStartElement("Info")
            xmlW.WriteElementString("Version", Application.ProductVersion)
            xmlW.WriteElementString("ConName", ContrConfigName)
            xmlW.WriteEndElement()
            xmlW.WriteStartElement("Config")
            For Each Block As BigConfig In Blocks()
                xmlW.WriteStartElement(Block.Name)
                Dim i As Integer = 0
                For Each itm As Config In Block.ConfigList
                    i += 1
                    xmlW.WriteStartElement("N" & Format(i, "0000"))
                    xmlW.WriteAttributeString("Value", itm.IndataValue)
                    xmlW.WriteEndElement()
                Next
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()
            xmlW.WriteEndElement()
            xmlW.Flush()
            SaveFile = True
        End Using
    End Function

    ''' <summary>
    ''' Loads a file written by SaveFile into the blocks, each in document order, and has the open
    ''' screen reload its controls. A block the file lacks is left unchanged; children past a
    ''' block's end are ignored.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        LoadFile = False
        Dim xmlDoc As New XmlDocument
        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            For Each Block As BigConfig In Blocks()
                Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & Block.Name)
                If xmlNode Is Nothing Then Continue For
                Dim i As Integer = 0
                For Each xNode As XmlNode In xmlNode.ChildNodes
                    If i > Block.ConfigList.Count - 1 Then Exit For
                    Block.ConfigList(i).IndataValue = Val(xNode.Attributes("Value").Value)
                    i += 1
                Next
            Next
            ReadValueFlag = True
            WorkMain_U89570.RefreshPage()
            ReadValueFlag = False
            LoadFile = True
        Catch ex As Exception
            LoadFile = False
        End Try
    End Function
End Class
