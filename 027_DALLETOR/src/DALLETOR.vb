Imports System.Xml

''' <summary>
''' The DALLETOR-SWT controller that the main window creates: its tree of screens, its
''' communication cycle over CAN and its configuration files.
''' </summary>
Public Class DALLETOR
    Inherits Common

    ''' <summary>
    ''' With ifSetContrName False the configuration name keeps its previous value; the monitor
    ''' name is always replaced. The blocks start from their initial values and the cycle from its
    ''' first step.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New()
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        For Each Block In AllBlocks()
            For Each Item In Block.ConfigList
                Item.IndataValue = Item.InitValue
                Item.ModValue = Item.InitValue
            Next
        Next
        WorkNum = 0
    End Sub

    ''' <summary>Node keys are the Case labels of TreeViewEvents; the texts follow the language.</summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        mTreeView = TV
        TV.Nodes.Clear()
        TV.Nodes.Add("Config", T("模块配置", "模塊配置", "Module"))
        With TV.Nodes("Config").Nodes
            .Add("Timer", T("定时器设置", "定時器設置", "Timers"))
            .Add("Engine", T("发动机设置", "發動機設置", "Engine"))
            .Add("Motor", T("电机设置", "電機設置", "Motor"))
            .Add("Module", T("模块设置", "模塊設置", "Module Settings"))
            .Add("Sensor", T("传感器设置", "傳感器設置", "Sensors"))
            .Add("Input", T("输入口设置", "輸入口設置", "Inputs"))
            .Add("Output", T("输出口设置", "輸出口設置", "Outputs"))
        End With
        TV.Nodes.Add("Monitor", T("模块监控", "模塊監控", "Module Monitoring"))
        With TV.Nodes("Monitor").Nodes
            .Add("GenStatus", T("运行状态", "運行狀態", "Status"))
            .Add("SBQ", T("示波器", "示波器", "Oscilloscope"))
        End With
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
            Case "Config", "Timer"
                fr = New Frm_Timer()
            Case "Engine"
                fr = New Frm_Engine()
            Case "Motor"
                fr = New Frm_Motor()
            Case "Module"
                fr = New Frm_Module()
            Case "Sensor"
                fr = New Frm_Sensor()
            Case "Input"
                fr = New Frm_Input()
            Case "Output"
                fr = New Frm_Output()
            Case "Monitor", "GenStatus"
                fr = New Frm_Monitor()
            Case "SBQ"
                fr = New Frm_SBQ()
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
        WorkMain_1548.Main_BigCycle()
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
    ''' keeps its values. The open screen then reloads. A file that cannot be read returns False.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument()
        Try
            xmlDoc.Load(FileName)
            Dim PwNode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = (Val(PwNode.InnerText) = 1)
            For Each Block In AllBlocks()
                Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//" & Block.Name)
                If xmlnode Is Nothing Then Continue For
                Dim i As Integer = 0
                For Each SubNode As XmlNode In xmlnode.ChildNodes
                    If i > Block.ConfigList.Count - 1 Then Exit For
                    Block.ConfigList(i).IndataValue = CUShort(Val(SubNode.Attributes("Value").Value))
                    i += 1
                Next
            Next
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
