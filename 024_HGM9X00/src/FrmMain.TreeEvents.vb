' Handles a tree-node selection by opening the matching settings or monitoring form as a maximized
' MDI child of this window. Work happens in two passes over the node's text, with the same text
' accepted in simplified Chinese, traditional Chinese or English. The first pass sets the window
' caption. For monitoring pages it also rebuilds the children of the second root node to match the
' value held in RealTimeData(170). The second pass picks the form into the shared variable fr and
' may set selector state the chosen form reads (MIO14Module, FlexSensor, FlexSensor8, ConfigIndex,
' WorkNum), then configures fr and shows it.
Imports System.Drawing.Printing
Imports HGM.SerialPortEx
Imports System.Threading.Thread
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region ""
    ''' <summary>
    ''' Holds the unshrunk height of Frm_Mains.GroupBox2. The value 0 means it has not been captured
    ''' yet. It is captured once, on the first selection of either the mains voltage or the mains
    ''' frequency node. Each later shrink is then computed from this original height and not from a
    ''' height already reduced by an earlier selection, so switching between voltage and frequency
    ''' repeatedly does not keep making the group box smaller.
    ''' </summary>
    Private MainsGroupBox2Height As Integer = 0

    '2013-5-9
    'treeview子菜单
    Public Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        ' NodeText starts as the clicked node's caption. Some branches below rewrite it to add the
        ' parent's or first child's caption. It becomes the title of the opened form and of
        ' Label1, so that expansion-module pages name their module. The language shown in labels
        ' is chosen throughout by InitValue(1): 0 gives simplified Chinese, 2 gives traditional
        ' Chinese, and any other value gives English.
        Dim NodeText As String = e.Node.Text
        ' The first pass only decides the window caption and, for monitoring pages, the shape of
        ' the monitoring subtree. It never chooses a form; that is left to the second Select
        ' below.
        Select Case NodeText
            ' These are the monitoring-page captions in all three languages, including every child
            ' text that the rebuild code below can insert. Selecting any of them re-evaluates the
            ' value held in RealTimeData(170) and the monitoring subtree. Any other caption falls
            ' to Case Else and simply shows InitValue(0) as the caption.
            Case "模块监控", "模塊監控", "Module Monitoring", "远程控制", "遠程控制", "Remote Control", "发电机组状态", "發電機組狀態", "Generator Status", "数据显示", "數據顯示", "Data Display", "历史记录及模块信息", "歷史記錄及模塊信息", "Event Log and Module Info", "模块校准", "模塊校準", "Module Calibrate", "数据校准", "數據校準", "Data Calibrate", "日期/时间及累计数据", "日期/時間及累計數據", "Date/Time and Accumulation", "数据显示", "數據顯示", "Data Display", "数据显示1", "數據顯示1", "Data Display 1", "数据显示2", "數據顯示2", "Data Display 2", "电量显示", "電量顯示", "Electricity Display", "模块状态", "模塊狀態", "Module Status", "扩展AIN24模块", "擴展AIN24模塊", "Expansion AIN24", "扩展AIN8模块", "擴展AIN8模塊", "Expansion AIN8"
                ' Only values above 9000 take part in the caption and tree logic. Any value at or
                ' below 9000, including 0, shows the "type checking" caption in the current
                ' language, and the tree is left as it is.
                If RealTimeData(170) > 9000 Then

                    ' Two values get fixed captions. Every other value above 9000 is turned into
                    ' "HGM" followed by the first four characters of its decimal text; for
                    ' example, 9520 gives "HGM9520".
                    If RealTimeData(170) = 9311 Then
                        Me.Text = "HGM9310MPU(CAN)"
                    ElseIf RealTimeData(170) = 9321 Then
                        Me.Text = "HGM9320MPU(CAN)"
                    Else
                        Me.Text = "HGM" + RealTimeData(170).ToString.Substring(0, 4)
                    End If

                    ' Chooses the first child layout, which has five children and split data
                    ' displays. It applies to 9510, 9520, 9311, 9321, 9530, 9540, and to any value
                    ' whose decimal text begins with "96", such as 9610. The StartsWith test works
                    ' on text, so it matches by prefix rather than by numeric range.
                    If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170).ToString.StartsWith("96") Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        ' The third child's caption marks which layout is present. If it already
                        ' reads "Data Display 1" in any language, the subtree is left untouched;
                        ' otherwise it is cleared and rebuilt. This needs TreeView1 to have at
                        ' least two root nodes, and the second root to have at least three
                        ' children, before the check runs.
                        If TreeView1.Nodes(1).Nodes(2).Text <> "数据显示1" And TreeView1.Nodes(1).Nodes(2).Text <> "Data Display 1" And TreeView1.Nodes(1).Nodes(2).Text <> "數據顯示1" Then '避免重复添加
                            ' The children are cleared before inserting because each Insert places
                            ' its node at an explicit index. Inserting into the old list would mix
                            ' the old children with the new ones.
                            TreeView1.Nodes(1).Nodes.Clear()
                            If InitValue(1) = 0 Then
                                TreeView1.Nodes(1).Nodes.Insert(0, "远程控制")
                                TreeView1.Nodes(1).Nodes.Insert(1, "发电机组状态")
                                TreeView1.Nodes(1).Nodes.Insert(2, "数据显示1")
                                TreeView1.Nodes(1).Nodes.Insert(3, "数据显示2")
                                TreeView1.Nodes(1).Nodes.Insert(4, "历史记录及模块信息")
                            ElseIf InitValue(1) = 2 Then
                                TreeView1.Nodes(1).Nodes.Insert(0, "遠程控制")
                                TreeView1.Nodes(1).Nodes.Insert(1, "發電機組狀態")
                                TreeView1.Nodes(1).Nodes.Insert(2, "數據顯示1")
                                TreeView1.Nodes(1).Nodes.Insert(3, "數據顯示2")
                                TreeView1.Nodes(1).Nodes.Insert(4, "歷史記錄及模塊信息")
                            Else
                                TreeView1.Nodes(1).Nodes.Insert(0, "Remote Control")
                                TreeView1.Nodes(1).Nodes.Insert(1, "Generator Status")
                                TreeView1.Nodes(1).Nodes.Insert(2, "Data Display 1")
                                TreeView1.Nodes(1).Nodes.Insert(3, "Data Display 2")
                                TreeView1.Nodes(1).Nodes.Insert(4, "Event Log and Module Info")
                            End If

                            ' For these four values an AIN24 monitoring child is inserted at index
                            ' 4, ahead of the history node, which moves it to index 5. The result
                            ' reads: remote control, generator status, data display 1, data
                            ' display 2, AIN24, event log.
                            If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                                If TreeView1.Nodes(1).Nodes(3).Text <> "扩展AIN24模块" And TreeView1.Nodes(1).Nodes(2).Text <> "擴展AIN24模塊" And TreeView1.Nodes(1).Nodes(2).Text <> "Expansion AIN24" Then
                                    If InitValue(1) = 0 Then
                                        TreeView1.Nodes(1).Nodes.Insert(4, "扩展AIN24模块")
                                    ElseIf InitValue(1) = 2 Then
                                        TreeView1.Nodes(1).Nodes.Insert(4, "擴展AIN24模塊")
                                    Else
                                        TreeView1.Nodes(1).Nodes.Insert(4, "Expansion AIN24")
                                    End If
                                End If
                            End If
                        End If
                    ElseIf RealTimeData(170) = 9560 Or RealTimeData(170) = 9580 Then
                        ' Chooses the four-child layout for 9560 and 9580, where a module-status
                        ' page replaces generator status and an electricity page replaces the data
                        ' displays. The second child's caption acts as the marker that decides
                        ' whether a rebuild is needed.
                        If TreeView1.Nodes(1).Nodes(1).Text <> "模块状态" And TreeView1.Nodes(1).Nodes(1).Text <> "模塊狀態" And TreeView1.Nodes(1).Nodes(1).Text <> "Module Status" Then '避免重复添加
                            TreeView1.Nodes(1).Nodes.Clear()
                            If InitValue(1) = 0 Then
                                TreeView1.Nodes(1).Nodes.Insert(0, "远程控制")
                                TreeView1.Nodes(1).Nodes.Insert(1, "模块状态")
                                TreeView1.Nodes(1).Nodes.Insert(2, "电量显示")
                                TreeView1.Nodes(1).Nodes.Insert(3, "历史记录及模块信息")
                            ElseIf InitValue(1) = 2 Then
                                TreeView1.Nodes(1).Nodes.Insert(0, "遠程控制")
                                TreeView1.Nodes(1).Nodes.Insert(1, "模塊狀態")
                                TreeView1.Nodes(1).Nodes.Insert(2, "電量顯示")
                                TreeView1.Nodes(1).Nodes.Insert(3, "歷史記錄及模塊信息")
                            Else
                                TreeView1.Nodes(1).Nodes.Insert(0, "Remote Control")
                                TreeView1.Nodes(1).Nodes.Insert(1, "Module Status")
                                TreeView1.Nodes(1).Nodes.Insert(2, "Electricity Display")
                                TreeView1.Nodes(1).Nodes.Insert(3, "Event Log and Module Info")
                            End If
                        End If
                    Else
                        ' Every other value above 9000 gets the four-child layout with a single
                        ' data display. The rebuild is skipped when the third child already reads
                        ' "Data Display" in any language, so a repeated click does not recreate
                        ' the nodes.
                        If TreeView1.Nodes(1).Nodes(2).Text <> "数据显示" And TreeView1.Nodes(1).Nodes(2).Text <> "Data Display" And TreeView1.Nodes(1).Nodes(2).Text <> "數據顯示" Then '避免重复删除
                            TreeView1.Nodes(1).Nodes.Clear()
                            If InitValue(1) = 0 Then
                                TreeView1.Nodes(1).Nodes.Insert(0, "远程控制")
                                TreeView1.Nodes(1).Nodes.Insert(1, "发电机组状态")
                                TreeView1.Nodes(1).Nodes.Insert(2, "数据显示")
                                TreeView1.Nodes(1).Nodes.Insert(3, "历史记录及模块信息")
                            ElseIf InitValue(1) = 2 Then
                                TreeView1.Nodes(1).Nodes.Insert(0, "遠程控制")
                                TreeView1.Nodes(1).Nodes.Insert(1, "發電機組狀態")
                                TreeView1.Nodes(1).Nodes.Insert(2, "數據顯示")
                                TreeView1.Nodes(1).Nodes.Insert(3, "歷史記錄及模塊信息")
                            Else
                                TreeView1.Nodes(1).Nodes.Insert(0, "Remote Control")
                                TreeView1.Nodes(1).Nodes.Insert(1, "Generator Status")
                                TreeView1.Nodes(1).Nodes.Insert(2, "Data Display")
                                TreeView1.Nodes(1).Nodes.Insert(3, "Event Log and Module Info")
                            End If
                        End If
                    End If
                Else
                    ' The existing trailing-space comment refers to the English text only; the two
                    ' Chinese captions have no trailing space.
                    If InitValue(1) = 0 Then
                        Me.Text = "型号检测中"
                    ElseIf InitValue(1) = 2 Then
                        Me.Text = "型號檢測中"
                    Else
                        Me.Text = "Type is checking " '保留末尾空格
                    End If
                End If
            Case Else
                ' Non-monitoring pages show the configured model string held in InitValue(0) as
                ' the window caption.
                Me.Text = InitValue(0)
        End Select
        ' The second pass maps the node caption to a form instance held in fr. Captions with no
        ' Case here, such as group headers, reach Case Else and leave without showing anything, so
        ' the caption set by the first pass stays.
        Select Case NodeText 'e.Node.Text
            Case "模块配置", "模塊配置", "Module"
                fr = Frm_Module
            ' The full mains options view shows Panel1 and hides Panel2. This undoes the
            ' single-panel view that the voltage and frequency branches below leave in place on
            ' the same form.
            Case "市电设置", "市电选项", "市電設置", "市電選項", "Mains", "Mains Options"
                With Frm_Mains
                    .Panel1.Visible = True
                    .Panel2.Visible = False
                End With
                fr = Frm_Mains
            Case "市电电压", "市電電壓", "Mains Voltage"
                ' The voltage and frequency pages reuse one Panel2. They relabel CheckBox3,
                ' CheckBox4 and GroupBox2, then show one of Panel7 or Panel8 and hide the other.
                ' The form is resized to Panel2 and the panel is pinned near the top-left with a
                ' top anchor.
                With Frm_Mains
                    .Size = .Panel2.Size
                    .Panel2.Location = New Point(2, 0)
                    .Panel2.Anchor = AnchorStyles.Top
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "市电过压"
                            .CheckBox4.Text = "市电欠压"
                            .GroupBox2.Text = "市电电压"
                        Case 2
                            .CheckBox3.Text = "市電過壓"
                            .CheckBox4.Text = "市電欠壓"
                            .GroupBox2.Text = "市電電壓"
                        Case Else
                            .CheckBox3.Text = "Over Voltage"
                            .CheckBox4.Text = "Under Voltage"
                            .GroupBox2.Text = "Mains Voltage"
                    End Select
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                    .Panel7.Visible = True
                    .Panel8.Visible = False
                    If MainsGroupBox2Height = 0 Then MainsGroupBox2Height = .GroupBox2.Height
                    ' Shrinks the group box by the hidden Panel8 height plus a 10-pixel margin,
                    ' and keeps the flow panel 35 pixels shorter than the group box. For example,
                    ' a captured height of 300 and a Panel8 of 50 give 240 for the group box and
                    ' 205 for the flow panel.
                    .GroupBox2.Height = MainsGroupBox2Height - .Panel8.Height - 10 '根据需要隐藏最后面的控件
                    .FlowLayoutPanel1.Height = .GroupBox2.Height - 35
                End With
                fr = Frm_Mains
            Case "市电频率", "市電頻率", "Mains Frequency"
                With Frm_Mains
                    ' This mirrors the voltage branch, with one difference: the panel sits one
                    ' pixel lower.
                    .Size = .Panel2.Size
                    .Panel2.Location = New Point(2, 1) '左边空白小点
                    .Panel2.Anchor = AnchorStyles.Top
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "市电过频"
                            .CheckBox4.Text = "市电欠频"
                            .GroupBox2.Text = "市电频率"
                        Case 2
                            .CheckBox3.Text = "市電過頻"
                            .CheckBox4.Text = "市電欠頻"
                            .GroupBox2.Text = "市電頻率"
                        Case Else
                            .CheckBox3.Text = "Over Frequency"
                            .CheckBox4.Text = "Under Frequency"
                            .GroupBox2.Text = "Mains Frequency"
                    End Select
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                    .Panel8.Visible = True
                    .Panel7.Visible = False
                    If MainsGroupBox2Height = 0 Then MainsGroupBox2Height = .GroupBox2.Height
                    ' This mirrors the voltage branch with the roles swapped: Panel7 is hidden, so
                    ' its height is the one subtracted.
                    .GroupBox2.Height = MainsGroupBox2Height - .Panel7.Height - 10 '根据需要隐藏最后面的控件
                    .FlowLayoutPanel1.Height = .GroupBox2.Height - 35
                End With
                fr = Frm_Mains

            Case "定时器设置", "定時器設置", "Timers"
                fr = Frm_StateDelay
            Case "发动机设置", "发动机选项", "發動機設置", "發動機選項", "Engine", "Engine Options"
                fr = Frm_Engine
            Case "ECU数据设置", "ECU數據設置", "ECU Data Set"
                fr = Frm_Engine_ECUSet
            Case "发动机电池电压", "發動機電池電壓", "Engine Battery Voltage", "供电电池电压", "供電電池電壓", "Battery Voltage"
                fr = Frm_Volt
            Case "转速设置", "轉速設置", "Speed Settings"
                ' Speed settings open the same form for either MIO14 expansion module and record
                ' the module in MIO14Module: 0 for the node named MIO14_1, 1 for MIO14_2. Any
                ' other parent opens the engine speed form. The node must have a parent, because
                ' Parent.Name is read directly.
                If e.Node.Parent.Name = "MIO14_1" Then
                    fr = Frm_Speed_MIO14
                    MIO14Module = 0
                ElseIf e.Node.Parent.Name = "MIO14_2" Then
                    fr = Frm_Speed_MIO14
                    MIO14Module = 1
                Else
                    fr = Frm_Engine_Speed
                End If
            Case "ECU参数显示设置", "ECU參數顯示設置", "ECU Parameter Display"
                fr = Frm_ECUPara

            ' Generator and bus pages share Frm_Gens. The overview page shows Panel1 and hides
            ' Panel2, restoring the layout after a voltage or frequency page.
            Case "发电机设置", "发电机选项", "發電機設置", "發電機選項", "Generator", "Gen Options", "母排设置", "母排选项", "母排設置", "母排選項", "Bus", "Bus Options"
                With Frm_Gens
                    .Panel1.Visible = True
                    .Panel2.Visible = False
                End With
                fr = Frm_Gens
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                ' The voltage page relabels the four threshold checkboxes in the current language.
                ' It then moves Panel2 onto Panel1's location, so it takes the space of the hidden
                ' Panel1.
                With Frm_Gens
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "过压警告"
                            .CheckBox4.Text = "欠压警告"
                            .CheckBox8.Text = "欠压停机"
                            .CheckBox7.Text = "过压停机"
                        Case 2
                            .CheckBox3.Text = "過壓警告"
                            .CheckBox4.Text = "欠壓警告"
                            .CheckBox8.Text = "欠壓停機"
                            .CheckBox7.Text = "過壓停機"
                        Case Else
                            .CheckBox3.Text = "Over Voltage Warn"
                            .CheckBox4.Text = "Under Voltage Warn"
                            .CheckBox8.Text = "Under Voltage Shutdown"
                            .CheckBox7.Text = "Over Voltage Shutdown"
                    End Select
                    .Panel2.Location = .Panel1.Location
                    .Panel2.Anchor = AnchorStyles.Top
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With
                fr = Frm_Gens
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                ' Uses the same Panel2 layout as the voltage page, with the checkbox captions
                ' changed to frequency wording.
                With Frm_Gens
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "过频警告"
                            .CheckBox4.Text = "欠频警告"
                            .CheckBox8.Text = "欠频停机"
                            .CheckBox7.Text = "过频停机"
                        Case 2
                            .CheckBox3.Text = "過頻警告"
                            .CheckBox4.Text = "欠頻警告"
                            .CheckBox8.Text = "欠頻停機"
                            .CheckBox7.Text = "過頻停機"
                        Case Else
                            .CheckBox3.Text = "Over Frequency Warn"
                            .CheckBox4.Text = "Under Frequency Warn"
                            .CheckBox8.Text = "Under Frequency Shutdown"
                            .CheckBox7.Text = "Over Frequency Shutdown"
                    End Select
                    .Panel2.Location = .Panel1.Location
                    .Panel2.Anchor = AnchorStyles.Top
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With
                fr = Frm_Gens
            Case "负载设置", "負載設置", "Load"
                ' The load page depends on the configured model string. HGM9120 and the two
                ' MPU(CAN) models have their own forms; every other model uses Frm_Loads.
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Loads_HGM9120
                ElseIf InitValue(0) = "HGM9320MPU(CAN)" Or InitValue(0) = "HGM9310MPU(CAN)" Then
                    fr = Frm_Loads_HGM9300MPU
                Else
                    fr = Frm_Loads
                End If
            Case "开关设置", "開關設置", "Switch"
                fr = Frm_ATS1
            Case "模块设置", "模塊設置", "Module Settings"
                fr = Frm_Module
            Case "GSM设置", "GSM設置", "GSM"
                fr = Frm_GSM
            Case "定时开机设置", "定時開機設置", "Scheduled Run"
                fr = Frm_Start
            Case "定时不开机设置", "定時不開機設置", "Scheduled Not Run", "维护设置", "維護設置", "Maintenance"
                ' Only the two MPU(CAN) models separate maintenance from scheduled-not-run pages.
                ' On every other model, both caption groups open Frm_Stop.
                If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                    Select Case NodeText
                        Case "维护设置", "維護設置", "Maintenance"
                            fr = Frm_Maintenance
                        Case Else
                            fr = Frm_Stop
                    End Select
                Else
                    fr = Frm_Stop
                End If
            Case "输入口设置", "开关量输入口设置", "輸入口設置", "開關量輸入口設置", "Digital Inputs", "开关量输入口设置(1-7)", "开关量输入口设置(1-8)", "開關量輸入口設置(1-7)", "開關量輸入口設置(1-8)", "Digital Inputs(1-7)", "Digital Inputs(1-8)", "Inputs Setting"
                ' The HGM9120 check comes first, so on that model the input form is chosen before
                ' the parent is looked at. On other models an MIO14 parent selects the shared
                ' MIO14 input form and sets the module index. Any other parent opens the standard
                ' input form.
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Input_9120
                ElseIf e.Node.Parent.Name = "MIO14_1" Then
                    fr = Frm_Input_MIO14
                    MIO14Module = 0
                ElseIf e.Node.Parent.Name = "MIO14_2" Then
                    fr = Frm_Input_MIO14
                    MIO14Module = 1
                Else
                    fr = Frm_Input
                End If
            Case "开关量输入口设置(9-13)", "開關量輸入口設置(9-13)", "Digital Inputs(9-13)"
                fr = Frm_Input_9500
            Case "模拟传感器设置", "温度传感器", "模擬傳感器設置", "溫度傳感器", "Sensor", "Temperature Sensor"
                fr = Frm_Sensor_Temp
            Case "压力传感器", "壓力傳感器", "Pressure Sensor"
                fr = Frm_Sensor_Oil
            Case "燃油位传感器", "燃油位傳感器", "Fuel Level Sensor"
                fr = Frm_Sensor_Level
            Case "可编程传感器1", "可編程傳感器1", "Flexible Sensor 1"
                ' Flexible sensor 1 is shared by the AIN8 and MIO14 expansion trees. The parent's
                ' Name decides which tree it belongs to. The sensor number goes into FlexSensor8,
                ' and the parent caption is put in front of NodeText, giving for example
                ' "Expansion AIN8 Flexible Sensor 1". The HGM9530 and HGM9540 models use the
                ' _Normal variant of the AIN8 sensor form.
                If e.Node.Parent.Name = "AIN8" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                    NodeText = e.Node.Parent.Text & " " & NodeText
                    If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        fr = Frm_EXPSensorAIN8_Normal
                    Else
                        fr = Frm_EXPSensorAIN8
                    End If
                ElseIf e.Node.Parent.Name = "MIO14_1" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                    MIO14Module = 0
                    NodeText = e.Node.Parent.Text & " " & NodeText
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        fr = Frm_EXPSensorMIO14
                    End If
                ElseIf e.Node.Parent.Name = "MIO14_2" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                    MIO14Module = 1
                    NodeText = e.Node.Parent.Text & " " & NodeText
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        fr = Frm_EXPSensorMIO14
                    End If
                Else
                    ' A sensor node with none of those parents is one of the controller's own
                    ' flexible sensors. Frm_Sensor1 serves several sensor numbers and tells them
                    ' apart only by the GroupBox1 caption set here.
                    With Frm_Sensor1
                        .GroupBox1.Text = NodeText
                    End With
                    fr = Frm_Sensor1
                End If

            Case "可编程传感器2", "可編程傳感器2", "Flexible Sensor 2"
                ' Follows the same parent-name dispatch as flexible sensor 1, with sensor number
                ' 2.
                If e.Node.Parent.Name = "AIN8" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                    NodeText = e.Node.Parent.Text & " " & NodeText

                    If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        fr = Frm_EXPSensorAIN8_Normal
                    Else
                        fr = Frm_EXPSensorAIN8
                    End If
                ElseIf e.Node.Parent.Name = "MIO14_1" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                    MIO14Module = 0
                    NodeText = e.Node.Parent.Text & " " & NodeText
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        fr = Frm_EXPSensorMIO14
                    End If
                ElseIf e.Node.Parent.Name = "MIO14_2" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                    MIO14Module = 1
                    NodeText = e.Node.Parent.Text & " " & NodeText
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        fr = Frm_EXPSensorMIO14
                    End If
                Else
                    With Frm_Sensor1
                        .GroupBox1.Text = NodeText
                    End With
                    fr = Frm_Sensor1
                End If

            Case "继电器输出口设置", "繼電器輸出口設置", "Relay Outputs", "输出口设置", "輸出口設置", "Outputs Setting"
                ' The output page follows the same order as the input page: the HGM9120 model
                ' first, then the MIO14 parent name with its module index, then the standard relay
                ' output form.
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Out_Relay_9120
                ElseIf e.Node.Parent.Name = "MIO14_1" Then
                    fr = Frm_Out_MIO14
                    MIO14Module = 0
                ElseIf e.Node.Parent.Name = "MIO14_2" Then
                    fr = Frm_Out_MIO14
                    MIO14Module = 1
                Else
                    fr = Frm_Out_Relay
                End If
            Case "自定义时间段输出1", "自定義時間段輸出1", "User Defined Period 1"
                ' All six user-defined period pages share Frm_Out_Delay_User. The period number is
                ' passed to it through Label16's text, which must be set before the form is shown.
                Frm_Out_Delay_User.Label16.Text = "1"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出2", "自定義時間段輸出2", "User Defined Period 2"
                Frm_Out_Delay_User.Label16.Text = "2"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出3", "自定義時間段輸出3", "User Defined Period 3"
                Frm_Out_Delay_User.Label16.Text = "3"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出4", "自定義時間段輸出4", "User Defined Period 4"
                Frm_Out_Delay_User.Label16.Text = "4"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出5", "自定義時間段輸出5", "User Defined Period 5"
                Frm_Out_Delay_User.Label16.Text = "5"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出6", "自定義時間段輸出6", "User Defined Period 6"
                Frm_Out_Delay_User.Label16.Text = "6"
                fr = Frm_Out_Delay_User
            Case "自定义组合输出1-2", "自定義組合輸出1-2", "User Defined Combined 1-2"
                ' The three combined-output pages share Frm_Out_Relay_Com. The output pair, here 1
                ' and 2, is passed through the texts of Label70 and Label69.
                Frm_Out_Relay_Com.Label70.Text = "1"
                Frm_Out_Relay_Com.Label69.Text = "2"
                fr = Frm_Out_Relay_Com

            Case "自定义组合输出3-4", "自定義組合輸出3-4", "User Defined Combined 3-4"
                Frm_Out_Relay_Com.Label70.Text = "3"
                Frm_Out_Relay_Com.Label69.Text = "4"
                fr = Frm_Out_Relay_Com

            Case "自定义组合输出5-6", "自定義組合輸出5-6", "User Defined Combined 5-6"
                Frm_Out_Relay_Com.Label70.Text = "5"
                Frm_Out_Relay_Com.Label69.Text = "6"
                fr = Frm_Out_Relay_Com

            Case "模块监控", "远程控制", "模塊監控", "遠程控制", "Module Monitoring", "Remote Control"
                ' Chooses the panel form. An exact 9560, 9580 or 9120 in RealTimeData(170) decides
                ' first. When that value is 0, the configured model string in InitValue(0) decides
                ' instead. Any other combination uses the generic Frm_面板.
                If RealTimeData(170) = 9560 Then
                    fr = Frm_面板9560
                ElseIf RealTimeData(170) = 9580 Then
                    fr = Frm_面板9580
                Else
                    If RealTimeData(170) = 0 And InitValue(0) = "HGM9560" Then
                        fr = Frm_面板9560
                    ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9580" Then
                        fr = Frm_面板9580
                    Else
                        If RealTimeData(170) = 9120 Then
                            fr = Frm_面板9120
                        ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9120" Then
                            fr = Frm_面板9120
                        Else
                            fr = Frm_面板
                        End If
                    End If
                End If
            Case "发电机组状态", "發電機組狀態", "Generator Status"
                ' Uses the same rule as the panel: 9120, or 0 together with a configured HGM9120,
                ' selects the 9120 status form. Everything else uses the shared one.
                If RealTimeData(170) = 9120 Then
                    fr = Frm_实时1_9120
                ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9120" Then
                    fr = Frm_实时1_9120
                Else
                    fr = Frm_实时1
                End If

            ' The single data display and "data display 1" open the same form, so both rebuilt
            ' tree layouts lead here.
            Case "数据显示", "数据显示1", "數據顯示", "數據顯示1", "Data Display", "Data Display 1"
                fr = Frm_实时

            Case "电量显示", "電量顯示", "Electricity Display"
                ' In VB, And binds tighter than Or, so this reads as 9580 Or (0 And model
                ' "HGM9580"). A value of 9560 therefore falls to the 9560 form, as does a value of
                ' 0 with any other model string.
                If RealTimeData(170) = 9580 Or RealTimeData(170) = 0 And InitValue(0) = "HGM9580" Then
                    fr = Frm_电量显示9580
                Else
                    fr = Frm_电量显示9560
                End If

            Case "数据显示2", "數據顯示2", "Data Display 2"
                fr = Frm_监控2
            Case "历史记录及模块信息", "模块信息", "歷史記錄及模塊信息", "模塊信息", "Event Log and Module Info", "Module Info"

                ' The extended event form is used for 9311 and 9321. It is also used when the
                ' value is 0 and one of the two MPU(CAN) model strings is configured; the
                ' parentheses keep the model test together. All other cases use Frm_Event.
                If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                    fr = Frm_Event_More
                ElseIf RealTimeData(170) = 0 And (InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)") Then
                    fr = Frm_Event_More
                Else
                    fr = Frm_Event
                End If
            ' Module calibration and date/time captions all open the same form.
            Case "模块校准", "日期/时间及累计数据", "模塊校準", "日期/時間及累計數據", "Module Calibrate", "Date/Time and Accumulation", "日期/时间", "日期/時間", "Date/Time"
                fr = Frm_Calibrate_DateTime
            Case "数据校准", "數據校準", "Data Calibrate"
                ' Data calibration picks its form from the configured model string alone, without
                ' looking at RealTimeData(170).
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Calibrate_VoltCurrent_9120
                Else
                    fr = Frm_Calibrate_VoltCurrent
                End If
            Case "AIN24校准", "AIN24校準", "AIN24 Calibrate"
                fr = Frm_Calibrate_AIN24
            Case "AIN24-S02校准", "AIN24-S02校準", "AIN24-S02 Calibrate"
                fr = Frm_Calibrate_AIN24_S02

            Case "选择性配置", "選擇性配置", "Alternative Config"
                ' Both configuration cases share Frm_Config and pass their choice through
                ' ConfigIndex. The "alternative config" page always sets 0.
                ConfigIndex = 0
                fr = Frm_Config

            Case "配置1", "配置2", "配置3", "配置1", "配置2", "配置3", "Configuration 1", "Configuration 2", "Configuration 3"
                ' Each numbered configuration uses the selected node's position among its
                ' siblings, so the order of these nodes under their parent decides the index the
                ' form receives.
                ConfigIndex = TreeView1.SelectedNode.Index
                fr = Frm_Config
            Case "市电解列", "市電解列", "Mains Decoupling"
                fr = FrmMainSync
            Case "负载同步", "負載同步", "Load Sync"
                ' Load sync and generator current share Frm_GensCurrent, so both captions open one
                ' instance.
                fr = Frm_GensCurrent
            Case "网络设置", "網絡設置", "Network"
                fr = Frm_Network
            Case "自动同步", "同步设置", "自動同步", "同步設置", "Auto Sync", "Sync"
                ' On HGM9560 and HGM9580 the auto-sync caption opens the sync check form, the same
                ' form as "Check Sync". Other models get the auto-sync form.
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    fr = Frm_SyncCheck
                Else
                    fr = Frm_AutoSync
                End If
            Case "同步检测", "同步檢測", "Check Sync"
                fr = Frm_SyncCheck
            Case "负载分配", "負載分配", "Load-sharing"
                ' Load-sharing and generator power share Frm_GensPower.
                fr = Frm_GensPower
            Case "多机同步", "多機同步", "Multi Sync"
                fr = Frm_MultiSet
            Case "多机通讯", "同步校准", "多機通訊", "同步校準", "MSC", "Sync Calibration"
                fr = Frm_MSC
            Case "同步控制", "同步控制", "Sync Control"
                fr = Frm_SyncControl
            Case "负载控制", "負載控制", "Load Control"
                fr = Frm_LoadControl
            Case "负载大小", "負載大小", "Load Levels"
                fr = Frm_LoadLevels
            Case "GOV/AVR"
                fr = Frm_GOVAVR
            Case "电流/功率", "電流/功率", "Current/Power"
                fr = Frm_MainsCurrent
            Case "市电过流设置", "市電過流設置", "Mains Over Current"
                fr = FrmMains1
            Case "发电机电流", "發電機電流", "Gen Current", "母排电流", "母排電流", "Bus Current"
                fr = Frm_GensCurrent
            Case "发电机功率", "發電機功率", "Gen Power", "母排功率", "母排功率", "Bus Power"
                fr = Frm_GensPower
            Case "模块状态", "模塊狀態", "Module Status"
                fr = HGM9560_Monitor
            Case "非重要负载设置", "非重要負載設置", "Load Shedding Control"
                fr = 非重要负载设置
            Case "PLC"
                fr = Frm_PLC
            Case "油温传感器", "油溫傳感器", "Oil Temperature Sensor"
                fr = Frm_Sensor_OilTemp
            Case "箱温传感器", "箱溫傳感器", "Canopy Temperature Sensor"
                fr = Frm_Sensor_CanopyTemp
            ' The expansion group node and the "input 1-8" node both open the first expansion
            ' input form.
            Case "扩展模块", "擴展模塊", "Expansion", "扩展输入口1-8", "擴展輸入口1-8", "Expansion Input 1-8"
                fr = Frm_EXPInput1_8
            Case "扩展输入口9-16", "擴展輸入口9-16", "Expansion Input 9-16"
                fr = Frm_EXPInput9_16
            Case "扩展输出口1-16", "擴展輸出口1-16", "Expansion Output 1-16"
                fr = Frm_EXPOutput
            Case "扩展AIN24模块1", "擴展AIN24模塊1", "Expansion AIN24 1"
                ' The AIN24 module node opens that module's basic form. Its caption is extended
                ' with its first child's caption, so the node must have at least one child.
                NodeText = NodeText & " " & e.Node.FirstNode.Text
                fr = Frm_AIN24_1_Basic
            Case "扩展AIN24模块2", "擴展AIN24模塊2", "Expansion AIN24 2"
                NodeText = NodeText & " " & e.Node.FirstNode.Text
                fr = Frm_AIN24_2_Basic
            Case "基本设置", "基本設置", "Basic Settings"
                ' Basic settings exist under several module trees, so the parent's caption is put
                ' in front of NodeText. The parent's Name then picks the form. A parent other than
                ' the two MIO14 and two AIN24 names opens the AIN8 basic form.
                NodeText = e.Node.Parent.Text & " " & NodeText
                If e.Node.Parent.Name = "MIO14_1" Then
                    fr = Frm_MIO14_Basic
                    MIO14Module = 0
                ElseIf e.Node.Parent.Name = "MIO14_2" Then
                    fr = Frm_MIO14_Basic
                    MIO14Module = 1
                ElseIf e.Node.Parent.Name = "AIN24_1" Then
                    fr = Frm_AIN24_1_Basic
                ElseIf e.Node.Parent.Name = "AIN24_2" Then
                    fr = Frm_AIN24_2_Basic
                Else
                    fr = Frm_AIN8_Basic
                End If
            Case "可编程传感器15", "可編程傳感器15", "Flexible Sensor 15"
                ' Flexible sensors 15 to 24 exist only under the AIN24 modules. A parent named
                ' AIN24_1 selects module 1's sensor number; any other parent selects module 2's.
                ' The choice goes into FlexSensor for the shared Frm_EXPSensor.
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器15
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器15
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器16", "可編程傳感器16", "Flexible Sensor 16"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器16
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器16
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器17", "可編程傳感器17", "Flexible Sensor 17"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器17
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器17
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器18", "可編程傳感器18", "Flexible Sensor 18"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器18
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器18
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器19", "可編程傳感器19", "Flexible Sensor 19"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器19
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器19
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器20", "可編程傳感器20", "Flexible Sensor 20"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器20
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器20
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器21", "可編程傳感器21", "Flexible Sensor 21"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器21
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器21
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器22", "可編程傳感器22", "Flexible Sensor 22"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器22
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器22
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器23", "可編程傳感器23", "Flexible Sensor 23"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器23
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器23
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "可编程传感器24", "可編程傳感器24", "Flexible Sensor 24"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                End If
                NodeText = e.Node.Parent.Text & " " & NodeText
                fr = Frm_EXPSensor
            Case "扩展AIN24模块", "擴展AIN24模塊", "Expansion AIN24"
                ' The AIN24 monitoring page, like the other expansion monitor and calibration
                ' pages below, clears ComCmd.RModeConfig and sets WorkNum to 1 before its form is
                ' chosen.
                ComCmd.RModeConfig = False
                WorkNum = 1
                fr = Frm_AIN24_Monitor
            Case "扩展E01模块", "擴展E01模塊", "Expansion E01"
                ComCmd.RModeConfig = False
                WorkNum = 1
                fr = Frm_Calibrate_E01
            Case "可编程传感器3", "可編程傳感器3", "Flexible Sensor 3"
                ' Sensors 3 to 8 appear only under AIN8, so the parent is not checked. Each sets
                ' its number in FlexSensor8 and uses the same model-based choice between the
                ' _Normal and standard AIN8 sensor forms.
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器3
                NodeText = e.Node.Parent.Text & " " & NodeText
                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器4", "可編程傳感器4", "Flexible Sensor 4"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器4
                NodeText = e.Node.Parent.Text & " " & NodeText
                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器5", "可編程傳感器5", "Flexible Sensor 5"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器5
                NodeText = e.Node.Parent.Text & " " & NodeText
                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器6", "可編程傳感器6", "Flexible Sensor 6"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器6
                NodeText = e.Node.Parent.Text & " " & NodeText
                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器7", "可編程傳感器7", "Flexible Sensor 7"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器7
                NodeText = e.Node.Parent.Text & " " & NodeText
                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器8", "可編程傳感器8", "Flexible Sensor 8"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器8
                NodeText = e.Node.Parent.Text & " " & NodeText
                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "扩展AIN8模块", "Expansion AIN8", "擴展AIN8模塊"
                ' The same caption can belong to the AIN8 configuration node, named "AIN8", or to
                ' a monitoring node. The configuration node opens its basic or first-sensor form
                ' with its first child's caption added. Any other node with this caption goes to
                ' the AIN8 monitor and clears RModeConfig.
                If e.Node.Name = "AIN8" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                    If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        NodeText = NodeText & " " & e.Node.FirstNode.Text
                        fr = Frm_AIN8_Basic
                    Else
                        NodeText = NodeText & " " & e.Node.FirstNode.Text
                        fr = Frm_EXPSensorAIN8
                    End If
                Else
                    ComCmd.RModeConfig = False
                    WorkNum = 1
                    fr = Frm_AIN8_Minitor
                End If
            Case "扩展MIO14模块", "Expansion MIO14", "擴展MIO14模塊"
                ComCmd.RModeConfig = False
                WorkNum = 1
                fr = Frm_MIO14_Minitor
            Case "扩展MIO14模块1", "Expansion MIO14-1", "擴展MIO14模塊1"
                ' The node named MIO14_1 is the configuration node for module 0; on the two
                ' MPU(CAN) models it opens the basic form with its first child's caption added. A
                ' node with the same caption but another Name opens the MIO14 monitor.
                If e.Node.Name = "MIO14_1" Then
                    MIO14Module = 0
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        NodeText = NodeText & " " & e.Node.FirstNode.Text
                        fr = Frm_MIO14_Basic
                    End If
                Else
                    ComCmd.RModeConfig = False
                    WorkNum = 1
                    fr = Frm_MIO14_Minitor
                End If
            Case "扩展MIO14模块2", "Expansion MIO14-2", "擴展MIO14模塊2"
                ' Uses the same split as module 1, with MIO14Module set to 1 for the node named
                ' MIO14_2.
                If e.Node.Name = "MIO14_2" Then
                    MIO14Module = 1
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        NodeText = NodeText & " " & e.Node.FirstNode.Text
                        fr = Frm_MIO14_Basic
                    End If
                Else
                    ComCmd.RModeConfig = False
                    WorkNum = 1
                    fr = Frm_MIO14_Minitor
                End If
            Case Else
                Exit Sub
        End Select
        ' Each case that does not exit reaches this line. The window caption becomes "iGMP6-",
        ' then the configured model string, then the assembly product version; for example,
        ' "iGMP6-HGM9120  V" followed by the version. This replaces whatever caption the first
        ' pass set.
        Me.Text = "iGMP6-" & InitValue(0) & "  V" + Application.ProductVersion
        ' The form's title and Label1 both show NodeText, including any module prefix added above.
        ' The two always match the page that was opened.
        fr.Text = NodeText
        Label1.Text = NodeText
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        ' The form is made an MDI child of this window, shown maximized, with its control box
        ' removed and auto-size set to grow and shrink. Because many captions share one form
        ' instance, the setup values written earlier in this method are what the shown form
        ' displays.
        fr.MdiParent = Me
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
        Exit Sub
    End Sub

#End Region


End Class
