Imports System.IO
Imports System.Xml

''' <summary>
''' The EP4301 family as FrmMain sees it: the tree of screens, the communication cycle and the
''' configuration file (.hgm, XML with one element per register block).
''' </summary>
Public Class EP4301
    Inherits NorleNix.Common

    ''' <summary>The register blocks saved to and loaded from a file, in file order.</summary>
    Private Function FileBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1106, BigConfig_2000, BigConfig_2235, BigConfig_2242,
                                BigConfig_4500, BigConfig_4600, BigConfig_4700, BigConfig_4800}
    End Function

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' When False, the existing ContrConfigName is kept; ContrMonitorName is always replaced.
        If ifSetContrName Then
            Common.ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Initvalue_EP4301.SetInitvalue()
        Initial_CurvePoint()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        Dim t() As String
        Select Case Common.Language
            Case Common._Language.Chinese
                t = {"模块配置", "模块设置", "定时器设置", "发动机设置", "模拟传感器设置", "可编程传感器", "开关量输入口设置", "继电器输出口设置", "维护设置", "模块监控", "发动机组状态", "数据校准", "传感器及电压校准"}
            Case Common._Language.TradChinese
                t = {"模塊配置", "模塊設置", "定時器設置", "發動機設置", "模擬傳感器設置", "可編程傳感器", "開關量輸入口設置", "繼電器輸出口設置", "維護設置", "模塊監控", "發動機組狀態", "數據校準", "傳感器及電壓校準"}
            Case Else
                t = {"Module", "Module Settings", "Timers", "Engine", "Sensor", "Programmable Sensor ", "Digital Inputs", "Relay Outputs", "Maintenance", "Module Monitoring", "Generator Status", "Module Calibrate", "Sensor and Voltage Calibrate"}
        End Select
        TV.Nodes.Clear()
        With TV.Nodes.Add("Config", t(0)).Nodes
            .Add("Module", t(1))
            .Add("Timer", t(2))
            .Add("Engine", t(3))
            With .Add("Sensor", t(4)).Nodes
                For i As Integer = 1 To 6
                    .Add("Programmable" & i, t(5) & i)
                Next
            End With
            .Add("Input", t(6))
            .Add("Output", t(7))
            .Add("Maintenance", t(8))
        End With
        TV.Nodes.Add("Monitor", t(9)).Nodes.Add("GenStatus", t(10))
        TV.Nodes.Add("Adjust", t(11)).Nodes.Add("DataAdjust", t(12))
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Only one screen is kept in fr; a parent node opens the screen of its first child.
        If fr IsNot Nothing Then
            fr.Close()
        End If
        TopLable.Text = e.Node.Text

        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Timer"
                fr = New Frm_Timer
            Case "Engine"
                fr = New Frm_Engine
            Case "Sensor", "Programmable1"
                fr = New Frm_Programmable1
            Case "Programmable2"
                fr = New Frm_Programmable2
            Case "Programmable3"
                fr = New Frm_Programmable3
            Case "Programmable4"
                fr = New Frm_Programmable4
            Case "Programmable5"
                fr = New Frm_Programmable5
            Case "Programmable6"
                fr = New Frm_Programmable6
            Case "Input"
                fr = New Frm_Input
            Case "Output"
                fr = New Frm_Output
            Case "Maintenance"
                fr = New Frm_Maintenance
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus
            Case "Adjust", "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            Case Else
                Exit Sub
        End Select

        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        fr.MdiParent = Common.Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' Saves the configuration to an .hgm file. The open screen first stores its controls into the
    ''' blocks (the Enabled toggle with ReadValueFlag False).
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        If Len(FileName) < 5 OrElse LCase(Right(FileName, 4)) <> ".hgm" Then
            Return False
        End If
        Define_EP4301.ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim settings As New XmlWriterSettings()
        settings.Indent = True
        Using writer As XmlWriter = XmlWriter.Create(FileName, settings)
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", Common.ContrConfigName)
            writer.WriteElementString("IFWriteContrPassword", IIf(Define_EP4301.IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            For Each block As BigConfig In FileBlocks()
                writer.WriteStartElement(block.Name)
                Dim n As Integer = 0
                For Each c As Config In block.ConfigList
                    n += 1
                    writer.WriteStartElement("N" & Format(n, "0000"))
                    writer.WriteAttributeString("Value", c.IndataValue)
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
    ''' Loads an .hgm file into the blocks and lets the open screen reload from them. A block absent
    ''' from the file keeps its values; values are matched to registers by order.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)
            Dim node As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            Define_EP4301.IFWriteContrPassword = (Val(node.InnerText) = 1)
            For Each block As BigConfig In FileBlocks()
                Dim group As XmlNode = xmlDoc.SelectSingleNode("//" & block.Name)
                If group Is Nothing Then Continue For
                Dim i As Integer = 0
                For Each child As XmlNode In group.ChildNodes
                    If i > block.ConfigList.Count - 1 Then Exit For
                    block.ConfigList(i).IndataValue = Val(child.Attributes("Value").Value)
                    i += 1
                Next
            Next
            Define_EP4301.ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Define_EP4301.ReadValueFlag = False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Converts an old-format configuration text (5-character fields after the first 10
    ''' characters; block 1106 from field 106 on) and saves it next to Filename as NAME_n.hgm.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            For i As Integer = 0 To BigConfig_1000.ConfigList.Count - 1
                BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
                ' The old format holds the flywheel teeth (field 20) in whole teeth.
                If i = 20 Then BigConfig_1000.ConfigList(i).IndataValue *= 10
            Next
            For i As Integer = 0 To BigConfig_1106.ConfigList.Count - 1
                BigConfig_1106.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 106) * 5 + 11, 5))
            Next
            Dim baseName As String = Mid(Filename, 1, Filename.Length - 4)
            Dim n As Integer = 1
            While File.Exists(baseName & "_" & CStr(n) & ".hgm")
                n += 1
            End While
            Return SaveFile(baseName & "_" & CStr(n) & ".hgm")
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
