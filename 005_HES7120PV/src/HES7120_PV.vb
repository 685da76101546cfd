Imports System.Xml

''' <summary>
''' The HES7120-PV controller as the main window sees it: its tree, its pages, its communication
''' cycle and its configuration files.
''' </summary>
Public Class HES7120_PV
    Inherits Common

    ''' <summary>
    ''' ContrMonitorName is always set from _Name, ContrConfigName only when ifSetContrName is
    ''' True. The configuration block is rebuilt from its defaults.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Define_HES7120PV.SetInitvalue()
        Mod_SersorPoint.Initial_CurvePoint()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        TV.Nodes.Clear()
        TV.BeginUpdate()
        Select Case Language
            Case _Language.简体中文
                TV.Nodes.Add("Config", "模块配置")
                TV.Nodes("Config").Nodes.Add("PVOptions", "PV选项")
            Case _Language.繁体中文
                TV.Nodes.Add("Config", "模塊配置")
                TV.Nodes("Config").Nodes.Add("PVOptions", "PV選項")
            Case Else
                TV.Nodes.Add("Config", "Module")
                TV.Nodes("Config").Nodes.Add("PVOptions", "PV Options")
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
            Case "Config", "PVOptions"
                fr = New Frm_PV_Options
            Case Else
                fr = Nothing
        End Select
        TopLable.Text = e.Node.Text
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        ' No AutoSize here: under Mono an AutoSize (GrowAndShrink) maximised MDI child never
        ' finishes its layout, and a maximised page fills the window anyway.
        fr.AutoScroll = True
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_HES7120PV.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Writes the configuration as XML: Controller/Info (Version, ConName) and Controller/Config
    ''' with one element per block, one child N0001, N0002... per register. Only .hgm names are
    ''' accepted. The open page first stores its controls into the block.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        SaveFile = False
        If Len(FileName) < 5 OrElse LCase(Right(FileName, 4)) <> ".hgm" Then Exit Function
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        Dim xmlSet As New XmlWriterSettings()
        xmlSet.Indent = True
        Using xmlW As XmlWriter = XmlWriter.Create(FileName, xmlSet)
            xmlW.WriteStartElement("Controller")
            xmlW.WriteStartElement("Info")
            xmlW.WriteElementString("Version", Application.ProductVersion)
            xmlW.WriteElementString("ConName", ContrConfigName)
            xmlW.WriteEndElement()
            xmlW.WriteStartElement("Config")
            xmlW.WriteStartElement(BigConfig_PVGenAC.Name)
            Dim i As Integer = 0
            For Each itm As Config In BigConfig_PVGenAC.ConfigList
                i += 1
                xmlW.WriteStartElement("N" & Format(i, "0000"))
                xmlW.WriteAttributeString("Value", itm.IndataValue)
                xmlW.WriteEndElement()
            Next
            xmlW.WriteEndElement()
            xmlW.WriteEndElement()
            xmlW.WriteEndElement()
            xmlW.Flush()
            SaveFile = True
        End Using
    End Function

    ''' <summary>
    ''' Loads a file written by SaveFile into the block, in document order, and has the open page
    ''' reload its controls. A file without the block's element leaves the block unchanged.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        LoadFile = False
        Dim xmlDoc As New XmlDocument
        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigConfig_PVGenAC.Name)
            If xmlNode IsNot Nothing Then
                Dim i As Integer = 0
                For Each xNode As XmlNode In xmlNode.ChildNodes
                    If i > BigConfig_PVGenAC.ConfigList.Count - 1 Then Exit For
                    BigConfig_PVGenAC.ConfigList(i).IndataValue = Val(xNode.Attributes("Value").Value)
                    i += 1
                Next
            End If
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            LoadFile = True
        Catch ex As Exception
            LoadFile = False
        End Try
    End Function
End Class
