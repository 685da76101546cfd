' Fills treeview1 with a three-level menu of configuration, monitoring and calibration pages, in
' one of three caption languages chosen by Define.InitValue(1). One routine does all the work. It
' clears the tree, adds three top-level nodes in a fixed order, then fills each with children,
' giving the configuration children string keys so later blocks can reach them with Nodes(key).
' The model string in Define.InitValue(0) decides whether a mains branch exists, and PNodeIndex
' with ChildIndex decide whether the calibration root gets a second child. These values must be
' set before the call, and child indexes shift with these choices.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "HGM9000_9300MPU"

    ''' <summary>
    ''' Each branch below clears the tree first, so calling this again gives a fresh tree rather
    ''' than duplicate nodes. If Define.InitValue(1) is anything other than 0, 1 or 2, no branch
    ''' runs and the existing nodes stay as they are.
    ''' </summary>
    Sub HGM9000_9300MPU() '初始化目录
        ' Value 0 gives the simplified Chinese captions, 2 the traditional Chinese ones and 1 the
        ' English ones. The three branches build the same shape in the same order, so a node added
        ' to one must be added to the others at the same position to keep indexes in step.
        If Define.InitValue(1) = 0 Then
            ' Clear comes before BeginUpdate, so the tree is emptied first and then repainting is
            ' held off until the EndUpdate after the last branch.
            treeview1.Nodes.Clear()
            treeview1.BeginUpdate()
            ' The configuration root is added first after the Clear, so it is Nodes(0) in every
            ' lookup below.
            treeview1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes
                ' The two-argument Add sets a key and a caption. The With blocks further down look
                ' nodes up by these keys, so keys must match those lookups exactly, while captions
                ' can change freely.
                .Add("Module", "模块设置")

                ' Mains is added only when the model string equals this value. When present it
                ' sits at child index 1 and pushes every later child down by one. For example,
                ' Timer is child 1 without it and child 2 with it.
                If Define.InitValue(0) = "HGM9320MPU(CAN)" Then
                    .Add("Mains", "市电设置")
                End If

                .Add("Timer", "定时器设置")
                .Add("Engine", "发动机设置")
                .Add("Gen", "发电机设置")
                .Add("Load", "负载设置")
                .Add("Switch", "开关设置")
                .Add("Sensor", "模拟传感器设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                ' Two Adds share this line, and GSM is still added before Alternative, so the
                ' child order is the same as writing one per line.
                .Add("GSM", "GSM设置") : .Add("Alternative", "选择性配置")
                .Add("Expansion", "扩展模块")
                .Add("AIN24_1", "扩展AIN24模块1")
                .Add("AIN24_2", "扩展AIN24模块2")
                .Add("AIN8", "扩展AIN8模块")
                .Add("MIO14_1", "扩展MIO14模块1")
                .Add("MIO14_2", "扩展MIO14模块2")
                ' PLC is the last configuration child. Like Module, Timer, Load, Switch, Input,
                ' the two scheduled-run nodes, Maintenance and GSM, it gets no sub-nodes here.
                .Add("PLC", "PLC")
            End With
            ' Repeats the model test from above. Nodes("Mains") returns Nothing when that key was
            ' never added, so without this guard the .Nodes access would throw a
            ' NullReferenceException for other models.
            If Define.InitValue(0) = "HGM9320MPU(CAN)" Then
                ' The Mains node gets three children in this order: options, voltage and
                ' frequency.
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市电选项") : .Add("市电电压") : .Add("市电频率")
                End With
            End If
            ' From here on, sub-nodes are added with a caption only and no key. They can be
            ' reached only by index or text, in the order written.
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("发动机选项")
                .Add("发动机电池电压")
                .Add("转速设置")
            End With
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("发电机选项")
                .Add("发电机电压")
                .Add("发电机频率")
            End With
            ' Sensor gets five children: the three fixed sensors at indexes 0 to 2 and the two
            ' programmable sensors at 3 and 4.
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")
                .Add("压力传感器")
                .Add("燃油位传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
            ' Output has ten children. The relay output page is at index 0, six user-defined
            ' period outputs are at 1 to 6, and three combined outputs pairing 1-2, 3-4 and 5-6
            ' are at 7 to 9.
            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("继电器输出口设置")
                .Add("自定义时间段输出1")
                .Add("自定义时间段输出2")
                .Add("自定义时间段输出3")
                .Add("自定义时间段输出4")
                .Add("自定义时间段输出5")
                .Add("自定义时间段输出6")
                .Add("自定义组合输出1-2")
                .Add("自定义组合输出3-4")
                .Add("自定义组合输出5-6")
            End With
            ' The key here is "Alternative", but the English branch uses "Alternative Config".
            ' Code that finds this node by key must use the key that matches the current caption
            ' language.
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            ' Three expansion pages: inputs 1-8, inputs 9-16 and outputs 1-16, at indexes 0 to 2.
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("扩展输入口1-8")
                .Add("扩展输入口9-16")
                .Add("扩展输出口1-16")
            End With
            ' Each AIN24 node has 11 children: basic settings at index 0 and sensors numbered 15
            ' to 24 at indexes 1 to 10. A sensor's number is its index plus 14, so index 3 is
            ' sensor 17.
            With TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("基本设置")
                .Add("可编程传感器15")
                .Add("可编程传感器16")
                .Add("可编程传感器17")
                .Add("可编程传感器18")
                .Add("可编程传感器19")
                .Add("可编程传感器20")
                .Add("可编程传感器21")
                .Add("可编程传感器22")
                .Add("可编程传感器23")
                .Add("可编程传感器24")
            End With
            ' AIN24_2 gets exactly the same captions as AIN24_1, including the numbering 15 to 24.
            ' Only their parent node tells the two apart.
            With TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("基本设置")
                .Add("可编程传感器15")
                .Add("可编程传感器16")
                .Add("可编程传感器17")
                .Add("可编程传感器18")
                .Add("可编程传感器19")
                .Add("可编程传感器20")
                .Add("可编程传感器21")
                .Add("可编程传感器22")
                .Add("可编程传感器23")
                .Add("可编程传感器24")
            End With
            ' AIN8 has no basic settings node, so sensor 1 is at index 0 and a sensor's number is
            ' its index plus one, unlike the AIN24 layout.
            With TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("可编程传感器3")
                .Add("可编程传感器4")
                .Add("可编程传感器5")
                .Add("可编程传感器6")
                .Add("可编程传感器7")
                .Add("可编程传感器8")
            End With
            ' Both MIO14 nodes get the same six children at indexes 0 to 5: basic settings, two
            ' programmable sensors, inputs, outputs and speed settings.
            With TreeView1.Nodes(0).Nodes("MIO14_1").Nodes
                .Add("基本设置")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("输入口设置")
                .Add("输出口设置")
                .Add("转速设置")
            End With
            With TreeView1.Nodes(0).Nodes("MIO14_2").Nodes
                .Add("基本设置")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("输入口设置")
                .Add("输出口设置")
                .Add("转速设置")
            End With
            ' The monitoring root is added second, so it is Nodes(1). Its eight children have no
            ' keys and no sub-nodes.
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示1")
                .Add("数据显示2")
                .Add("扩展AIN24模块")
                .Add("扩展AIN8模块")
                .Add("扩展MIO14模块")
                .Add("历史记录及模块信息")
            End With
            ' The calibration root is added third, so it is Nodes(2). It always gets the date/time
            ' and accumulated data child at index 0.
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data calibration child is added only when PNodeIndex is 2 and ChildIndex is 1.
            ' That is the exact position the node takes: parent 2, child index 1, right after the
            ' date/time node. VB's And evaluates both comparisons.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf Define.InitValue(1) = 2 Then
            treeview1.Nodes.Clear()
            treeview1.BeginUpdate()
            ' After the Clear above, the configuration root again becomes Nodes(0).
            treeview1.Nodes.Add("模塊配置")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")

                If Define.InitValue(0) = "HGM9320MPU(CAN)" Then
                    .Add("Mains", "市電設置")
                End If

                .Add("Timer", "定時器設置")
                .Add("Engine", "發動機設置")
                .Add("Gen", "發電機設置")
                .Add("Load", "負載設置")
                .Add("Switch", "開關設置")
                .Add("Sensor", "模擬傳感器設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Scheduled Run", "定時開機設置")
                .Add("Scheduled Not Run", "定時不開機設置")
                .Add("Maintenance", "維護設置")
                .Add("GSM", "GSM設置") : .Add("Alternative", "選擇性配置")
                .Add("Expansion", "擴展模塊")
                .Add("AIN24_1", "擴展AIN24模塊1")
                .Add("AIN24_2", "擴展AIN24模塊2")
                .Add("AIN8", "擴展AIN8模塊")
                .Add("MIO14_1", "擴展MIO14模塊1")
                .Add("MIO14_2", "擴展MIO14模塊2")
                .Add("PLC", "PLC")
            End With
            ' Same guard as in the first branch, because the Mains key exists only for this model.
            If Define.InitValue(0) = "HGM9320MPU(CAN)" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市電選項") : .Add("市電電壓") : .Add("市電頻率")
                End With
            End If
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("發動機選項")
                .Add("發動機電池電壓")
                .Add("轉速設置")
            End With
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("發電機選項")
                .Add("發電機電壓")
                .Add("發電機頻率")
            End With
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("溫度傳感器")
                .Add("壓力傳感器")
                .Add("燃油位傳感器")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
            End With
            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("繼電器輸出口設置")
                .Add("自定義時間段輸出1")
                .Add("自定義時間段輸出2")
                .Add("自定義時間段輸出3")
                .Add("自定義時間段輸出4")
                .Add("自定義時間段輸出5")
                .Add("自定義時間段輸出6")
                .Add("自定義組合輸出1-2")
                .Add("自定義組合輸出3-4")
                .Add("自定義組合輸出5-6")
            End With
            ' This branch also uses the key "Alternative", matching the simplified Chinese branch.
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("擴展輸入口1-8")
                .Add("擴展輸入口9-16")
                .Add("擴展輸出口1-16")
            End With
            With TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("基本設置")
                .Add("可編程傳感器15")
                .Add("可編程傳感器16")
                .Add("可編程傳感器17")
                .Add("可編程傳感器18")
                .Add("可編程傳感器19")
                .Add("可編程傳感器20")
                .Add("可編程傳感器21")
                .Add("可編程傳感器22")
                .Add("可編程傳感器23")
                .Add("可編程傳感器24")
            End With
            With TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("基本設置")
                .Add("可編程傳感器15")
                .Add("可編程傳感器16")
                .Add("可編程傳感器17")
                .Add("可編程傳感器18")
                .Add("可編程傳感器19")
                .Add("可編程傳感器20")
                .Add("可編程傳感器21")
                .Add("可編程傳感器22")
                .Add("可編程傳感器23")
                .Add("可編程傳感器24")
            End With
            With TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
                .Add("可編程傳感器3")
                .Add("可編程傳感器4")
                .Add("可編程傳感器5")
                .Add("可編程傳感器6")
                .Add("可編程傳感器7")
                .Add("可編程傳感器8")
            End With
            With TreeView1.Nodes(0).Nodes("MIO14_1").Nodes
                .Add("基本設置")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
                .Add("輸入口設置")
                .Add("輸出口設置")
                .Add("轉速設置")
            End With
            With TreeView1.Nodes(0).Nodes("MIO14_2").Nodes
                .Add("基本設置")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
                .Add("輸入口設置")
                .Add("輸出口設置")
                .Add("轉速設置")
            End With
            ' Monitoring root, Nodes(1), with the same eight children in the same order as the
            ' first branch.
            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示1")
                .Add("數據顯示2")
                .Add("擴展AIN24模塊")
                .Add("擴展AIN8模塊")
                .Add("擴展MIO14模塊")
                .Add("歷史記錄及模塊信息")
            End With
            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            ' Same condition as in the first branch for adding the data calibration child at index
            ' 1.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf Define.InitValue(1) = 1 Then
            treeview1.Nodes.Clear()
            ' As in the Chinese branches, the top-level nodes are added with captions only, so the
            ' three roots are found by index 0, 1 and 2.
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")

                If Define.InitValue(0) = "HGM9320MPU(CAN)" Then
                    .Add("Mains", "Mains")
                End If

                .Add("Timer", "Timers")
                .Add("Engine", "Engine")
                .Add("Gen", "Generator")
                .Add("Load", "Load")
                .Add("Switch", "Switch")
                .Add("Sensor", "Sensor")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Scheduled Run", "Scheduled Run")
                .Add("Scheduled Not Run", "Scheduled Not Run")
                .Add("Maintenance", "Maintenance")
                ' Here the Alternative node's key is "Alternative Config", and the With block
                ' below looks it up by that key. Looking up "Alternative" in this branch would
                ' return Nothing and the .Nodes access would fail.
                .Add("GSM", "GSM") : .Add("Alternative Config", "Alternative Config")
                .Add("Expansion", "Expansion")
                .Add("AIN24_1", "Expansion AIN24 1")
                .Add("AIN24_2", "Expansion AIN24 2")
                .Add("AIN8", "Expansion AIN8")
                .Add("MIO14_1", "Expansion MIO14-1")
                .Add("MIO14_2", "Expansion MIO14-2")
                .Add("PLC", "PLC")
            End With
            ' The Mains sub-nodes are again guarded by the model test, because Nodes("Mains") is
            ' Nothing when that key was not added.
            If Define.InitValue(0) = "HGM9320MPU(CAN)" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("Mains Options") : .Add("Mains Voltage") : .Add("Mains Frequency")
                End With
            End If

            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("Engine Options")
                .Add("Engine Battery Voltage")
                .Add("Speed Settings")
            End With
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Gen Options")
                .Add("Gen Voltage")
                .Add("Gen Frequency")
            End With
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("Temperature Sensor")
                .Add("Pressure Sensor")
                .Add("Fuel Level Sensor")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
            End With
            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("Relay Outputs")
                .Add("User Defined Period 1")
                .Add("User Defined Period 2")
                .Add("User Defined Period 3")
                .Add("User Defined Period 4")
                .Add("User Defined Period 5")
                .Add("User Defined Period 6")
                .Add("User Defined Combined 1-2")
                .Add("User Defined Combined 3-4")
                .Add("User Defined Combined 5-6")
            End With
            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("Expansion Input 1-8")
                .Add("Expansion Input 9-16")
                .Add("Expansion Output 1-16")
            End With
            ' Same AIN24 layout as before: basic settings at index 0, then sensors 15 to 24 at
            ' indexes 1 to 10.
            With TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor 15")
                .Add("Flexible Sensor 16")
                .Add("Flexible Sensor 17")
                .Add("Flexible Sensor 18")
                .Add("Flexible Sensor 19")
                .Add("Flexible Sensor 20")
                .Add("Flexible Sensor 21")
                .Add("Flexible Sensor 22")
                .Add("Flexible Sensor 23")
                .Add("Flexible Sensor 24")
            End With
            With TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor 15")
                .Add("Flexible Sensor 16")
                .Add("Flexible Sensor 17")
                .Add("Flexible Sensor 18")
                .Add("Flexible Sensor 19")
                .Add("Flexible Sensor 20")
                .Add("Flexible Sensor 21")
                .Add("Flexible Sensor 22")
                .Add("Flexible Sensor 23")
                .Add("Flexible Sensor 24")
            End With
            With TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
                .Add("Flexible Sensor 3")
                .Add("Flexible Sensor 4")
                .Add("Flexible Sensor 5")
                .Add("Flexible Sensor 6")
                .Add("Flexible Sensor 7")
                .Add("Flexible Sensor 8")
            End With
            With TreeView1.Nodes(0).Nodes("MIO14_1").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
                .Add("Inputs Setting")
                .Add("Outputs Setting")
                .Add("Speed Settings")
            End With
            ' MIO14_2 mirrors MIO14_1 child for child, so both share the same index-to-page
            ' mapping.
            With TreeView1.Nodes(0).Nodes("MIO14_2").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
                .Add("Inputs Setting")
                .Add("Outputs Setting")
                .Add("Speed Settings")
            End With

            ' Monitoring root, Nodes(1), with eight unkeyed children in the same order as the
            ' Chinese branches.
            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display 1")
                .Add("Data Display 2")
                .Add("Expansion AIN24")
                .Add("Expansion AIN8")
                .Add("Expansion MIO14")
                .Add("Event Log and Module Info")
            End With

            ' Calibration root, Nodes(2), with the date/time and accumulation child at index 0.
            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' The Data Calibrate child at index 1 depends on the same PNodeIndex and ChildIndex
            ' test as in the other branches.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        ' EndUpdate runs after whichever branch was taken, and also when none was. The tree then
        ' repaints once with all its nodes in place.
        treeview1.EndUpdate()
    End Sub

#End Region

End Class
