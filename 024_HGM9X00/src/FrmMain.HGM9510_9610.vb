' Builds the navigation tree of FrmMain for two controller families. Each method clears TreeView1
' and refills it with three root nodes (configuration, monitoring, calibration) in a fixed order.
' Label text follows InitValue(1): 0 gives simplified Chinese, 2 traditional Chinese and 1
' English. Which sub-nodes appear depends on the model string in InitValue(0), on
' RealTimeData(171) and on the shared fields PNodeIndex and ChildIndex, all read at call time, so
' the tree reflects them only as of the last call. Top-level configuration children are added with
' keys, and later blocks fetch them by those keys, so each keyed Add must run before the block
' that fills it.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "TreeView1生成函数"


    ''' <summary>
    ''' Rebuilds the whole tree in one of three parallel branches chosen by InitValue(1). The
    ''' branches add the same structure in the same order and differ in label text and in the
    ''' English key of the alternative-configuration node, so a structural change to one branch
    ''' normally has to be mirrored in the other two.
    ''' </summary>
    Public Sub HGM9000_9510_20()
        'TreeNodeCollection节点集合
        If InitValue(1) = 0 Then
            ' Clearing first is what makes the root indexes 0, 1 and 2 used below point at the new
            ' nodes; without it the new roots would be appended after the old ones, and Nodes(1)
            ' and Nodes(2) would address the previous tree.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            ' The configuration root is added without a key, so every later block reaches it by
            ' position as Nodes(0).
            TreeView1.Nodes.Add("模块配置")
            ' Each child gets a key (first argument) and display text (second). The key is what
            ' Nodes("Mains"), Nodes("Engine") and the like look up below. The TreeNodeCollection
            ' string indexer returns Nothing for an unknown key, so renaming a key here without
            ' its lookup would throw NullReferenceException on the following .Nodes.
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                .Add("Mains", "市电设置")
                .Add("Timer", "定时器设置")
                .Add("Engine", "发动机设置")
                .Add("Gen", "发电机设置")
                .Add("Switch", "开关设置")
                .Add("Sensor", "模拟传感器设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                .Add("Alternative", "选择性配置")
                .Add("Sync", "同步设置")
                .Add("SyncAdjust", "同步校准")
                .Add("Expansion", "扩展模块")
                .Add("PLC", "PLC")
            End With
            ' Only the last mains child carries a key ("MainSync"); the other four have text only,
            ' so they can be told apart only by text or by their position, which is their
            ' insertion order.
            With TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("市电选项")
                .Add("市电电压")
                .Add("市电频率")
                .Add("电流/功率")
                .Add("MainSync", "市电解列")
            End With
            ' RealTimeData(171) sets how many engine children appear: zero or 98 and above gives
            ' five, 90 to 97 gives four, and anything else gives three. For example, 95 fails the
            ' first test and passes the second, so only the ECU data node is left out; 50 falls to
            ' the last branch. Zero always takes the first branch.
            If RealTimeData(171) >= 98 Or RealTimeData(171) = 0 Then
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("发动机选项")
                    .Add("发动机电池电压")
                    .Add("转速设置")
                    .Add("ECU参数显示设置")
                    .Add("ECU数据设置")
                End With
            ElseIf RealTimeData(171) >= 90 Or RealTimeData(171) = 0 Then
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("发动机选项")
                    .Add("发动机电池电压")
                    .Add("转速设置")
                    .Add("ECU参数显示设置")
                End With
            Else
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("发动机选项")
                    .Add("发动机电池电压")
                    .Add("转速设置")
                End With
            End If

            ' The generator node gets five children in this method, against three in the other
            ' family's tree.
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("发电机选项")
                .Add("发电机电压")
                .Add("发电机频率")
                .Add("发电机电流")
                .Add("发电机功率")
            End With
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")
                .Add("压力传感器")
                .Add("燃油位传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
            ' The first input child reuses the key "Input" inside the Input node, so
            ' Nodes("Input").Nodes("Input") finds the range node. Its label range depends on an
            ' exact string match: "HGM9510" gives 1-7, and any other model string gives 1-8.
            With TreeView1.Nodes(0).Nodes("Input").Nodes
                If InitValue(0) = "HGM9510" Then
                    .Add("Input", "开关量输入口设置(1-7)")
                Else
                    .Add("Input", "开关量输入口设置(1-8)")
                End If
                ' The 9-13 input node is added when RealTimeData(171) exceeds 63 or is zero. For
                ' example, 64 adds it and 63 does not; with 70, the engine test above yields three
                ' children while this node is still added.
                If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                    .Add("开关量输入口设置(9-13)")
                End If
            End With
            ' The ten output children are text-only, so their order here is their Index in the
            ' collection.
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
            ' This lookup uses the key "Alternative", which matches the key given in the keyed Add
            ' above for both Chinese branches.
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("自动同步")
                .Add("同步检测")
                .Add("多机同步")
                .Add("非重要负载设置")
            End With
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多机通讯")
                .Add("同步控制")
                .Add("负载控制")
                .Add("负载大小")
                .Add("GOV/AVR")
            End With
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("扩展输入口1-8")
                .Add("扩展输入口9-16")
                .Add("扩展输出口1-16")
            End With

            ' The monitoring root is the second root added since Clear, which is why index 1
            ' addresses it.
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示1")
                .Add("数据显示2")
                .Add("历史记录及模块信息")
            End With

            ' The calibration root becomes index 2. Its first child is always present, so a
            ' calibration entry exists even when the block below adds nothing.
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")

            ' The extra data-calibration child is added only when PNodeIndex is 2 and ChildIndex
            ' is 1 at call time; And evaluates both comparisons. Because the tree is rebuilt from
            ' scratch, the node disappears on the next call made in any other state.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf InitValue(1) = 2 Then
            ' The traditional Chinese branch repeats the simplified branch step for step, with the
            ' same keys, so key lookups and child positions match across the two.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模塊配置")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")
                .Add("Mains", "市電設置")
                .Add("Timer", "定時器設置")
                .Add("Engine", "發動機設置")
                .Add("Gen", "發電機設置")
                .Add("Switch", "開關設置")
                .Add("Sensor", "模擬傳感器設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Scheduled Run", "定時開機設置")
                .Add("Scheduled Not Run", "定時不開機設置")
                .Add("Maintenance", "維護設置")
                .Add("Alternative", "選擇性配置")
                .Add("Sync", "同步設置")
                .Add("SyncAdjust", "同步校準")
                .Add("Expansion", "擴展模塊")
                .Add("PLC", "PLC")
            End With
            With TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("市電選項")
                .Add("市電電壓")
                .Add("市電頻率")
                .Add("電流/功率")
                .Add("MainSync", "市電解列")
            End With
            ' These are the same RealTimeData(171) thresholds as in the simplified branch, giving
            ' five, four or three engine children.
            If RealTimeData(171) >= 98 Or RealTimeData(171) = 0 Then
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("發動機選項")
                    .Add("發動機電池電壓")
                    .Add("轉速設置")
                    .Add("ECU參數顯示設置")
                    .Add("ECU數據設置")
                End With
            ElseIf RealTimeData(171) >= 90 Or RealTimeData(171) = 0 Then
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("發動機選項")
                    .Add("發動機電池電壓")
                    .Add("轉速設置")
                    .Add("ECU參數顯示設置")
                End With
            Else
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("發動機選項")
                    .Add("發動機電池電壓")
                    .Add("轉速設置")
                End With
            End If

            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("發電機選項")
                .Add("發電機電壓")
                .Add("發電機頻率")
                .Add("發電機電流")
                .Add("發電機功率")
            End With
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("溫度傳感器")
                .Add("壓力傳感器")
                .Add("燃油位傳感器")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
            End With
            With TreeView1.Nodes(0).Nodes("Input").Nodes
                ' The model check and the 1-7 versus 1-8 label choice are the same as in the
                ' simplified branch, and the range node again carries the key "Input".
                If InitValue(0) = "HGM9510" Then
                    .Add("Input", "開關量輸入口設置(1-7)")
                Else
                    .Add("Input", "開關量輸入口設置(1-8)")
                End If
                ' This uses the same threshold as before: above 63 or exactly zero adds the 9-13
                ' node.
                If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                    .Add("開關量輸入口設置(9-13)")
                End If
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
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("自動同步")
                .Add("同步檢測")
                .Add("多機同步")
                .Add("非重要負載設置")
            End With
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多機通訊")
                .Add("同步控制")
                .Add("負載控制")
                .Add("負載大小")
                .Add("GOV/AVR")
            End With
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("擴展輸入口1-8")
                .Add("擴展輸入口9-16")
                .Add("擴展輸出口1-16")
            End With

            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示1")
                .Add("數據顯示2")
                .Add("歷史記錄及模塊信息")
            End With

            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")

            ' This repeats the calibration condition, so the traditional Chinese tree gains the
            ' extra node in the same state as the simplified one.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If

        ElseIf InitValue(1) = 1 Then
            ' The English branch uses the same root order and child keys, except that the
            ' alternative-configuration node is keyed "Alternative Config".
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                .Add("Mains", "Mains")
                .Add("Timer", "Timers")
                .Add("Engine", "Engine")
                .Add("Gen", "Generator")
                .Add("Switch", "Switch")
                .Add("Sensor", "Sensor")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Scheduled Run", "Scheduled Run")
                .Add("Scheduled Not Run", "Scheduled Not Run")
                .Add("Maintenance", "Maintenance")
                ' This key differs from the Chinese branches' "Alternative". The lookup below must
                ' use exactly this string, or Nodes(...) returns Nothing.
                .Add("Alternative Config", "Alternative Config")
                .Add("Sync", "Sync")
                .Add("SyncAdjust", "Sync Calibration")
                .Add("Expansion", "Expansion")
                .Add("PLC", "PLC")
            End With
            With TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("Mains Options")
                .Add("Mains Voltage")
                .Add("Mains Frequency")
                .Add("Current/Power")
                .Add("MainSync", "Mains Decoupling")
            End With
            ' The engine thresholds are identical to the Chinese branches: zero or 98 and above
            ' gives five children, 90 to 97 gives four, and the rest give three.
            If RealTimeData(171) >= 98 Or RealTimeData(171) = 0 Then
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("Engine Options")
                    .Add("Engine Battery Voltage")
                    .Add("Speed Settings")
                    .Add("ECU Parameter Display")
                    .Add("ECU Data Set")
                End With
            ElseIf RealTimeData(171) >= 90 Or RealTimeData(171) = 0 Then
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("Engine Options")
                    .Add("Engine Battery Voltage")
                    .Add("Speed Settings")
                    .Add("ECU Parameter Display")
                End With
            Else
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("Engine Options")
                    .Add("Engine Battery Voltage")
                    .Add("Speed Settings")
                End With
            End If
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Gen Options")
                .Add("Gen Voltage")
                .Add("Gen Frequency")
                .Add("Gen Current")
                .Add("Gen Power")
            End With
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("Temperature Sensor")
                .Add("Pressure Sensor")
                .Add("Fuel Level Sensor")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
            End With
            With TreeView1.Nodes(0).Nodes("Input").Nodes
                ' The input range label and the nested "Input" key follow the same model test as
                ' the other branches.
                If InitValue(0) = "HGM9510" Then
                    .Add("Input", "Digital Inputs(1-7)")
                Else
                    .Add("Input", "Digital Inputs(1-8)")
                End If
                ' For example, RealTimeData(171) of 100 adds the 9-13 node here and also gives
                ' five engine children above.
                If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                    .Add("Digital Inputs(9-13)")
                End If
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
            ' This lookup matches the "Alternative Config" key added in this branch only.
            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("Auto Sync")
                .Add("Check Sync")
                .Add("Multi Sync")
                .Add("Load Shedding Control")
            End With
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("MSC")
                .Add("Sync Control")
                .Add("Load Control")
                .Add("Load Levels")
                .Add("GOV/AVR")
            End With
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("Expansion Input 1-8")
                .Add("Expansion Input 9-16")
                .Add("Expansion Output 1-16")
            End With

            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display 1")
                .Add("Data Display 2")
                .Add("Event Log and Module Info")
            End With

            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' This is the same PNodeIndex and ChildIndex condition as in the Chinese branches,
            ' adding the English data-calibration child.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If

        End If
        ' This runs after whichever branch built the tree and before EndUpdate, so it sees the
        ' completed node set. It also runs when InitValue(1) matches none of the three branches,
        ' in which case the tree was neither cleared nor rebuilt.
        Common.Mains_display_on1()
        ' Ends the batched update so the control repaints once with the rebuilt tree rather than
        ' after every Add.
        TreeView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Builds the tree for the other controller family with the same three-language switch and the
    ''' same three roots. Here nothing depends on RealTimeData(171). The Engine and Gen nodes always
    ''' get three children, the Input node gets none, Load, Network and GSM nodes are added, and
    ''' there are no sync, expansion or PLC nodes. Unlike the method above, this one does not call
    ''' Common.Mains_display_on1.
    ''' </summary>
    Public Sub HGM9000_9610_20()

        If InitValue(1) = 0 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")

                ' The Mains node exists only for the exact model string "HGM9620". For any other
                ' model, Timer becomes the second child and every later top-level node shifts down
                ' one position; lookups by key are unaffected.
                If InitValue(0) = "HGM9620" Then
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
                .Add("Network", "网络设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                .Add("GSM", "GSM设置")
                .Add("Alternative", "选择性配置")
            End With
            ' The mains children are guarded by the same model test because Nodes("Mains") is
            ' Nothing when the node was not added, and calling .Nodes on it would throw.
            If InitValue(0) = "HGM9620" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                End With
            End If

            ' The engine always gets three children in this family, whatever RealTimeData(171)
            ' holds.
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("发动机选项")
                .Add("发动机电池电压")
                .Add("转速设置")
            End With
            ' The generator gets three children here, against five in the other family's tree.
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("发电机选项")
                .Add("发电机电压")
                .Add("发电机频率")
            End With
            ' After the sensors come the output children. Load, Switch, Input, Network, the
            ' scheduled nodes, Maintenance and GSM stay leaf nodes.
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")
                .Add("压力传感器")
                .Add("燃油位传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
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
            ' This lookup depends on the "Alternative" key, the last keyed Add in the block above.
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            ' The monitoring root is index 1 here too, because the configuration root is the only
            ' one added before it since Clear.
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示1")
                .Add("数据显示2")
                .Add("历史记录及模块信息")
            End With

            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")

            ' This is the same calibration condition as the other method: the extra child appears
            ' only when PNodeIndex is 2 and ChildIndex is 1.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf InitValue(1) = 2 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模塊配置")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")

                ' The same "HGM9620" test decides the mains node in traditional Chinese, keeping
                ' key positions identical to the simplified branch.
                If InitValue(0) = "HGM9620" Then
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
                .Add("Network", "網絡設置")
                .Add("Scheduled Run", "定時開機設置")
                .Add("Scheduled Not Run", "定時不開機設置")
                .Add("Maintenance", "維護設置")
                .Add("GSM", "GSM設置")
                .Add("Alternative", "選擇性配置")
            End With
            ' This guard mirrors the one above; without it, the lookup would fail for models other
            ' than "HGM9620".
            If InitValue(0) = "HGM9620" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市電選項")
                    .Add("市電電壓")
                    .Add("市電頻率")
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
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示1")
                .Add("數據顯示2")
                .Add("歷史記錄及模塊信息")
            End With

            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")

            ' This repeats the calibration condition for the traditional Chinese tree.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If

        ElseIf InitValue(1) = 1 Then
            ' The English branch again keys the alternative-configuration node as "Alternative
            ' Config" and otherwise keeps the same keys and order as the Chinese branches.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")

                ' The mains node appears only for "HGM9620", as in the other two branches.
                If InitValue(0) = "HGM9620" Then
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
                .Add("Network", "Network")
                .Add("Scheduled Run", "Scheduled Run")
                .Add("Scheduled Not Run", "Scheduled Not Run")
                .Add("Maintenance", "Maintenance")
                .Add("GSM", "GSM")
                .Add("Alternative Config", "Alternative Config")
            End With
            ' The guard must stay paired with the conditional Add above, since Nodes("Mains")
            ' would otherwise be Nothing.
            If InitValue(0) = "HGM9620" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("Mains Options")
                    .Add("Mains Voltage")
                    .Add("Mains Frequency")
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
            ' This lookup matches the English key "Alternative Config" added a few lines earlier.
            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With

            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display 1")
                .Add("Data Display 2")
                .Add("Event Log and Module Info")
            End With

            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' The English data-calibration child follows the same PNodeIndex and ChildIndex rule.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If

        End If
        ' Ends the batched update after whichever branch ran. No Common.Mains_display_on1 call
        ' follows in this method.
        TreeView1.EndUpdate()
    End Sub

#End Region


End Class
