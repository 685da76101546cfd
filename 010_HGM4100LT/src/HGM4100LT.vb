' Drives one controller model in the configuration tool: it builds the navigation tree, opens the
' matching form for a selected node, and saves or loads the five BigConfig register blocks plus an
' optional user-page bitmap as an indented XML file with the .hgm extension. Saving writes each
' block's IndataValue entries in list order and loading reads them back by position, so ConfigList
' order must stay the same between the two. LoadFile also rebuilds userPagePic from PicData, and
' ConvertConfigFile fills two blocks from a fixed-width text string and then reuses SaveFile under
' a new, unused name.
Imports System.Xml
Imports System.IO
Imports NorleNix
Public Class HGM4100LT
    Inherits Common
    ''' <summary>
    ''' Initvalue_4100LT.SetInitvalue is called after both names are set; passing False for
    ''' ifSetContrName keeps the existing ContrConfigName.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then ContrConfigName = _Name      '是不是要设置控制器配置名
        ContrMonitorName = _Name    '控制器监控名
        Call Initvalue_4100LT.SetInitvalue()
    End Sub
    Public Overrides Sub LoadTree(ByRef TV As TreeView)

        TV.Nodes.Clear()
        ' Language 0 builds the simplified Chinese tree, 2 the traditional Chinese one and any
        ' other value the English one; the node keys are the same in all three, so TreeViewEvents
        ' picks forms by key whatever the display text.
        Select Case Language

            Case 0
                '中文节点
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "模块设置")
                    ' The Mains node is added only when ContrConfigName is HGM4120LT, so for other
                    ' models no tree node leads to the Frm_Mains_4100LT case.
                    If ContrConfigName = "HGM4120LT" Then .Add("Mains", "市电")    '只有双电会有市电选项菜单
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "自动开机禁止")
                    .Add("Maintenance", "维护设置")
                End With

                ' Sensor children are looked up by key, so the Sensor node must already have been
                ' added in the With block above.
                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "压力传感器")
                    .Add("LevelSensor", "燃油位传感器")
                    .Add("FlexibleSensor", "可编程传感器")
                End With

                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Electricity Display", "电量显示")
                    .Add("EventLog", "历史记录")
                End With
                TV.Nodes.Add("Adjust", "数据校准")     '用户校调
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With

            Case 2
                '繁体
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "模塊設置")
                    If ContrConfigName = "HGM4120LT" Then .Add("Mains", "市電")    '只有双电会有市电选项菜单
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "自動開機禁止")
                    .Add("Maintenance", "維護設置")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "壓力傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                    .Add("FlexibleSensor", "可編程傳感器")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Electricity Display", "電量顯示")
                    .Add("EventLog", "歷史記錄")
                End With
                TV.Nodes.Add("Adjust", "數據校準")     '用户校调
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With

            Case Else
                '英文
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "Module Settings")
                    If ContrConfigName = "HGM4120LT" Then .Add("Mains", "Mains")    '只有双电会有市电选项菜单
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    .Add("Scheduled Run", "Scheduled Run")
                    .Add("Scheduled Not Run", "Auto Start Inhibit")
                    .Add("Maintenance", "Maintenance")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "Pressure Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                    .Add("FlexibleSensor", "Flexible Sensor")
                End With

                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")     '校调  用户校调参数
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' The form shown before is closed first, before a new one is chosen for the selected node.
        If fr IsNot Nothing Then fr.Close()
        TopLable.Text = e.Node.Text
        ' Parent nodes open the form of their first child: Config opens the module form, Sensor
        ' the temperature sensor form, Monitor the generator status form and Adjust the time
        ' adjust form.
        Select Case e.Node.Name     '节点名称
            Case "Config", "Module" : fr = New Frm_Module_4100LT
            Case "Mains" : fr = New Frm_Mains_4100LT
            Case "Gens" : fr = New Frm_Gens_4100LT
            Case "Timer" : fr = New Frm_Timer_4100LT
            Case "Engine" : fr = New Frm_Engine_4100LT
            Case "Load" : fr = New Frm_Loads_4100LT
            Case "Switch" : fr = New Frm_Switch_4100LT
            Case "Sensor", "TemperatureSensor" : fr = New Frm_TemperatureSensor_4100LT
            Case "PressureSensor" : fr = New Frm_PressureSensor_4100LT
            Case "LevelSensor" : fr = New Frm_LevelSensor_4100LT
            Case "FlexibleSensor" : fr = New Frm_Sensor_4100LT
            Case "Input" : fr = New Frm_Input_4100LT
            Case "Output" : fr = New Frm_Output_4100LT
            Case "Scheduled Run" : fr = New Frm_Start_4100LT
            Case "Scheduled Not Run" : fr = New Frm_Stop_4100LT
            Case "Maintenance" : fr = New Frm_Maintenance_4100LT
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus_4100LT
            Case "Electricity Display" : fr = New Frm_Electric_4100LT
            Case "EventLog" : fr = New Frm_Event_4100LT
            Case "TimeAdjust", "Adjust" : fr = New Frm_TimeAdjust_4100LT
            Case "DataAdjust" : fr = New Frm_Calibrate_VoltCurrent_4100LT
        End Select

        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        ' Each form is shown as a maximised MDI child of Frm_MDI with no control box, sized to its
        ' contents and scrolling when they do not fit.
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()

    End Sub

    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim ParaNum As Integer = 0
        Dim Ok As Boolean = False
        ' A valid name has at least five characters and ends in .hgm in any letter case; Mid takes
        ' the last four characters, so for a.hgm it starts at position 2 and reads .hgm.
        If Len(FileName) < 5 Then Return Ok
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return Ok  '文件名后缀错误

        ' ReadValueFlag is cleared for the save and LoadFile sets it back to True at its end; fr
        ' must already refer to a form, as its Enabled property is toggled here.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim Setting As New XmlWriterSettings
        Setting.Indent = True       '定义缩进

        Using writer As XmlWriter = XmlWriter.Create(FileName, Setting)
            ' The layout is Controller, then Info with Version, ConName and IFWriteContrPassword,
            ' then Config holding one element per block named by BigConfig.Name, which therefore
            ' must be a valid XML element name.
            writer.WriteStartElement("Controller")  '新建根节点
            '信息
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            ' The password flag is stored as 1 or 0, and LoadFile treats only 1 as True.
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()


            '配置
            writer.WriteStartElement("Config")

            '大配置1000
            writer.WriteStartElement(BigConfig_1000.Name)
            ParaNum = 0
            For Each conf As Config In BigConfig_1000.ConfigList
                ParaNum += 1
                ' Child elements are numbered from one with four digits, N0001, N0002 and so on;
                ' LoadBigConfig ignores these names and reads the children in order.
                writer.WriteStartElement("N" & Format(ParaNum, "0000"))
                writer.WriteAttributeString("Value", conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()  '节点结束标记
            '大配置1101
            writer.WriteStartElement(BigConfig_1101.Name)
            ParaNum = 0
            For Each conf As Config In BigConfig_1101.ConfigList
                ParaNum += 1
                writer.WriteStartElement("N" & Format(ParaNum, "0000"))
                writer.WriteAttributeString("Value", conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()  '节点结束标记

            '大配置2000
            writer.WriteStartElement(BigConfig_2000.Name)
            ParaNum = 0
            For Each conf As Config In BigConfig_2000.ConfigList
                ParaNum += 1
                writer.WriteStartElement("N" & Format(ParaNum, "0000"))
                writer.WriteAttributeString("Value", conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()  '节点结束标记

            '大配置2059
            writer.WriteStartElement(BigConfig_2059.Name)
            ParaNum = 0
            For Each conf As Config In BigConfig_2059.ConfigList
                ParaNum += 1
                writer.WriteStartElement("N" & Format(ParaNum, "0000"))
                writer.WriteAttributeString("Value", conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()  '节点结束标记

            '大配置2060
            writer.WriteStartElement(BigConfig_2060.Name)
            ParaNum = 0
            For Each conf As Config In BigConfig_2060.ConfigList
                ParaNum += 1
                writer.WriteStartElement("N" & Format(ParaNum, "0000"))
                writer.WriteAttributeString("Value", conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()  '节点结束标记

            '用户页
            If userPagePic IsNot Nothing Then
                writer.WriteStartElement("PicData")
                '连接这个数组的值
                Dim tempStr As String = ""

                For k1 As Integer = 0 To PicData.GetLength(0) - 1
                    For k2 As Integer = 0 To PicData.GetLength(1) - 1

                        ' Each PicData element becomes two hex digits, row after row: 10 gives 0A
                        ' and 255 gives FF, while a value above 255 keeps only its last two
                        ' digits. LoadFile reads the same order back at offset (k1 times the row
                        ' length plus k2) times 2.
                        tempStr = String.Concat(tempStr, Right("0" & Hex(PicData(k1, k2)), 2))
                    Next
                Next
                writer.WriteStartElement("N001")
                writer.WriteAttributeString("Value", tempStr.ToString)
                writer.WriteEndElement()
                writer.WriteEndElement()  '节点结束标记
            End If

            'End of Config
            writer.WriteEndElement()

            writer.WriteEndElement()  '根节点结束
            writer.Flush()
            ' Ok becomes True only when every element has been written; an exception from the
            ' writer is not caught here and reaches the caller.
            Ok = True
        End Using

        Return Ok
    End Function

    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim XmlDoc As New XmlDocument
        Try
            XmlDoc.Load(FileName)
            ' The picture string is decoded before any value is changed, so a malformed one leaves
            ' everything as it was.
            Dim picValues(,) As UInteger = Nothing
            Dim picNode As XmlNode = XmlDoc.SelectSingleNode("//PicData")
            If picNode IsNot Nothing Then
                ' Only the first child of PicData is read, and its Value attribute holds the whole
                ' hex string.
                Dim picStr As String = picNode.ChildNodes(0).Attributes("Value").Value
                picValues = New UInteger(PicData.GetLength(0) - 1, PicData.GetLength(1) - 1) {}
                For k1 As Integer = 0 To PicData.GetLength(0) - 1
                    For k2 As Integer = 0 To PicData.GetLength(1) - 1
                        picValues(k1, k2) = CUInt("&H" & picStr.Substring((k1 * PicData.GetLength(1) + k2) * 2, 2))
                    Next
                Next
            End If
            'Info
            Dim tempNode As XmlNode = XmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' A missing IFWriteContrPassword element throws before any value changes, so LoadFile
            ' returns False with nothing altered; a failure inside a LoadBigConfig call leaves the
            ' password flag and the blocks loaded before it changed.
            IFWriteContrPassword = IIf(Val(tempNode.InnerText) = 1, True, False)
            '大配置1000000H~
            '大配置1001
            Call LoadBigConfig(BigConfig_1000, XmlDoc)

            '大配置1101
            Call LoadBigConfig(BigConfig_1101, XmlDoc)

            '大配置2000~
            '大配置2000  模块设置
            Call LoadBigConfig(BigConfig_2000, XmlDoc)

            '大配置2059  模拟传感器设置
            Call LoadBigConfig(BigConfig_2059, XmlDoc)

            '大配置2060  Flexible设置
            Call LoadBigConfig(BigConfig_2060, XmlDoc)

            '用户页
            If picValues IsNot Nothing Then
                ' The bitmap is 132 by 64 pixels and tempData is indexed by x then y, so PicData
                ' can have at most 8 rows and 132 columns.
                Dim tempPic As Bitmap = New Bitmap(132, 64)       '创建一个图片
                Dim tempData(,) As Boolean = New Boolean(131, 63) {}     '图标中每个点的值。只用于显示
                For k1 As Integer = 0 To PicData.GetLength(0) - 1    '转换数组值
                    For k2 As Integer = 0 To PicData.GetLength(1) - 1
                        ' The hex string must hold two characters per PicData element; a shorter
                        ' one already threw above, before any value was changed.
                        PicData(k1, k2) = picValues(k1, k2)
                    Next
                Next
                For k1 As Integer = 0 To PicData.GetLength(0) - 1
                    For k2 As Integer = 0 To PicData.GetLength(1) - 1
                        Dim tempData8 As UInt16 = PicData(k1, k2)
                        ' Each PicData byte is a vertical strip of eight pixels at column k2, rows
                        ' 8 times k1 to 8 times k1 plus 7, with bit 0 at the top; for example the
                        ' value 5 at PicData(1, 5) sets pixels (5, 8) and (5, 10) and leaves (5,
                        ' 9) clear.
                        tempData(k2, 8 * k1 + 0) = (tempData8 >> 0) Mod 2 <> 0        '相对于LSB  (从低位到高位)D0,D1,D2...........d7依次排列
                        tempData(k2, 8 * k1 + 1) = (tempData8 >> 1) Mod 2 <> 0 '相对于LSB 
                        tempData(k2, 8 * k1 + 2) = (tempData8 >> 2) Mod 2 <> 0 '相对于LSB 
                        tempData(k2, 8 * k1 + 3) = (tempData8 >> 3) Mod 2 <> 0 '相对于LSB 
                        tempData(k2, 8 * k1 + 4) = (tempData8 >> 4) Mod 2 <> 0 '相对于LSB 
                        tempData(k2, 8 * k1 + 5) = (tempData8 >> 5) Mod 2 <> 0 '相对于LSB 
                        tempData(k2, 8 * k1 + 6) = (tempData8 >> 6) Mod 2 <> 0 '相对于LSB 
                        tempData(k2, 8 * k1 + 7) = (tempData8 >> 7) Mod 2 <> 0 '相对于LSB 
                    Next
                Next
                For i As Integer = 0 To tempData.GetLength(0) - 1
                    For j As Integer = 0 To tempData.GetLength(1) - 1
                        ' Set bits are drawn black and clear bits white, so every pixel of the
                        ' bitmap is written.
                        If tempData(i, j) Then
                            tempPic.SetPixel(i, j, Color.Black)  '设置第i个像素位置的颜色
                        Else
                            tempPic.SetPixel(i, j, Color.White)  '设置第i个像素位置的颜色
                        End If
                    Next
                Next

                ' isLoadPicture and PicofConfig are set to True only when a picture was decoded
                ' from the file.
                userPagePic = tempPic        '保存该图片
                isLoadPicture = True
                PicofConfig = True
            End If
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            XmlDoc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 加载大配置
    ''' </summary>
    ''' <param name="BigCon">加载的大设置</param>
    ''' <param name="xmlDoc">XML文件</param>
    ''' <remarks></remarks>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        ' The // search finds the first element anywhere in the document named after the block; if
        ' there is none, the block keeps its current values.
        Dim tempNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If tempNode Is Nothing Then Exit Sub
        For Each Node As XmlNode In tempNode.ChildNodes
            ' Extra child elements beyond the list are ignored, and if there are fewer children
            ' the remaining entries keep their values.
            If i > BigCon.ConfigList.Count - 1 Then Return
            ' Val reads the leading number of the attribute and gives 0 when there is none; a
            ' result outside the UInt16 range throws, which LoadFile catches.
            BigCon.ConfigList(i).IndataValue = Val(Node.Attributes("Value").Value)
            i += 1
        Next
    End Sub

    Public Overrides Sub Main_Cycle()
        ' The shared base cycle runs before Main_BigCycle.
        MyBase.Main_Cycle()
        Call Main_BigCycle()
    End Sub
    '4110 4120 wrongfile trans to normalfile
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim i As Integer
            ' tempStr holds fixed-width fields of five characters starting at position 11; entry i
            ' of BigConfig_1000 reads from position i times 5 plus 11, so entry 2 reads characters
            ' 21 to 25.
            For i = 0 To BigConfig_1000.ConfigList.Count - 1
                BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next
            For i = 0 To BigConfig_1101.ConfigList.Count - 1
                ' BigConfig_1101 starts at field 101, so its entry 0 reads characters 516 to 520;
                ' a field past the end of tempStr gives an empty string, which Val turns into 0.
                BigConfig_1101.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 101) * 5 + 11, 5))
            Next
            ' The last four characters, the extension, are dropped and the first free numbered
            ' name is chosen, so cfg.hgm becomes cfg_1.hgm, or cfg_2.hgm if cfg_1.hgm exists.
            Dim tempstr1 As String = Mid(Filename, 1, Filename.Length - 4)
            i = 1
            Do While File.Exists(tempstr1 & "_" & i & ".hgm")
                i += 1
            Loop
            ' SaveFile writes all five blocks, so blocks other than BigConfig_1000 and
            ' BigConfig_1101 are saved with their current values.
            If SaveFile(tempstr1 & "_" & i & ".hgm") Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function
End Class
