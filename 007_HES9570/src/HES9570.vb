Imports System.Xml

''' <summary>
''' The HES9570 controller as the main window sees it: its tree, its pages, its communication
''' cycle and its configuration files.
''' </summary>
Public Class HES9570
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
        Define_9530N.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        TV.Nodes.Clear()
        TV.BeginUpdate()
        Select Case Language
            Case _Language.简体中文
                TV.Nodes.Add("Config", "模块配置")
                TV.Nodes("Config").Nodes.Add("LoadLevels", "负载大小")
            Case _Language.繁体中文
                TV.Nodes.Add("Config", "模塊配置")
                TV.Nodes("Config").Nodes.Add("LoadLevels", "負載大小")
            Case Else
                TV.Nodes.Add("Config", "Module")
                TV.Nodes("Config").Nodes.Add("LoadLevels", "Load Levels")
        End Select
        TV.EndUpdate()
        TV.Nodes(0).Expand()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Opens the page of the selected node as a maximised MDI child of Frm_MDI; only one page is
    ''' open at a time, held in fr.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        If fr IsNot Nothing Then
            fr.Close()
        End If
        Select Case e.Node.Name
            Case "Config", "LoadLevels"
                fr = New Frm_4LoadLevels
            Case Else
                fr = Nothing
        End Select
        TopLable.Text = e.Node.Text
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        ' No AutoSize here: under Mono an AutoSize form maximised in the MDI area resizes itself
        ' without end; AutoScroll shows the page in any size.
        fr.AutoScroll = True
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_HES9570.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Writes the configuration as XML: Controller/Info (Version, ConName) and Controller/Config
    ''' with one element per block, one child N0001, N0002... per register. Only .hgm names are
    ''' accepted. The open page first stores its controls into the blocks.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        SaveFile = False
        If Len(FileName) < 5 OrElse LCase(Right(FileName, 4)) <> ".hgm" Then Exit Function
        ReadValueFlag = False
        RefreshPage()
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
    ''' page reload its controls. A block the file lacks is left unchanged; children past a block's
    ''' end are ignored.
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
            RefreshPage()
            ReadValueFlag = False
            LoadFile = True
        Catch ex As Exception
            LoadFile = False
        End Try
    End Function
End Class
