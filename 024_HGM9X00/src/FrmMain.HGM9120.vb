' Builds the left-hand navigation TreeView in one of three languages, chosen by InitValue(1): 0
' gives Simplified Chinese, 2 gives Traditional Chinese and 1 gives English. Each branch clears
' the tree and adds three root nodes: configuration, monitoring and calibration. Pages that are
' looked up later are added with a string key, such as "Engine" or "Mains", so their children can
' be attached through Nodes(key). InitValue(0) decides whether the Chinese trees get a Mains page,
' and PNodeIndex with ChildIndex decide whether an extra calibration page appears.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole tree on each call. Any earlier nodes and expansion state are discarded,
    ''' so callers that keep a selection must restore it afterwards.
    ''' </summary>
    Public Sub HGM9000_9120()
        If InitValue(1) = 0 Then
            ' Clearing first makes the roots added below land at Nodes(0), Nodes(1) and Nodes(2),
            ' which later lines address by index.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()

            TreeView1.Nodes.Add("模块配置")    ' add root node
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                ' The Mains page exists only when InitValue(0) ends in "20". A value ending in
                ' "-20" gets Mains as the second child, after Module; any other suffix shifts
                ' Timer and the later pages up by one position.
                If InitValue(0).EndsWith("20") Then 'HGM9506N-20 增加市电设置
                    .Add("Mains", "市电设置")
                End If
                .Add("Timer", "定时器设置") ' add sub-node to root node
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
                .Add("GSM", "GSM设置")
                .Add("Alternative", "选择性配置")
            End With
            ' The same test is repeated because Nodes("Mains") returns Nothing when no node has
            ' that key. Reading .Nodes from it would then throw a NullReferenceException.
            If InitValue(0).EndsWith("20") Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes        'HGM9506N-20 增加市电设置
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                End With
            End If
            ' The lookup matches the key "Engine", not the displayed text, so renaming the label
            ' does not break it but changing the key does.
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
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")
                .Add("压力传感器")
                .Add("燃油位传感器")
                .Add("油温传感器")
                .Add("箱温传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
            ' Child order matters if other code maps the selected child index to a page. Here
            ' index 0 is the relay list, 1–6 are the time-period outputs and 7–9 are the combined
            ' outputs.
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

            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            ' Because of the Clear above, the monitoring root is always Nodes(1) and its four
            ' children keep this order.
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示")
                .Add("历史记录及模块信息")
            End With
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' VB's And evaluates both operands. The data calibration page becomes child 1 of the
            ' calibration root only when PNodeIndex is 2 and ChildIndex is 1; otherwise that root
            ' has a single child.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf InitValue(1) = 2 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模塊配置")    ' add root node
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")
                If InitValue(0).EndsWith("20") Then
                    .Add("Mains", "市電設置")
                End If
                .Add("Timer", "定時器設置") ' add sub-node to root node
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
                .Add("GSM", "GSM設置")
                .Add("Alternative", "選擇性配置")
            End With
            If InitValue(0).EndsWith("20") Then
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
                .Add("油溫傳感器")
                .Add("箱溫傳感器")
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

            TreeView1.Nodes.Add("模塊監控")    ' add root node
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示")
                .Add("歷史記錄及模塊信息")
            End With
            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf InitValue(1) = 1 Then
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                .Add("Mains", "Mains")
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
                .Add("GSM", "GSM")
                .Add("Alternative Config", "Alternative Config")
            End With

            With TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("Mains Options")
                .Add("Mains Voltage")
                .Add("Mains Frequency")
            End With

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
                .Add("Oil Temperature Sensor")
                .Add("Canopy Temperature Sensor")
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

            ' The key here is "Alternative Config", while both Chinese branches use "Alternative".
            ' A lookup by key must use the string that matches the active language.
            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With

            ' The English monitoring and calibration roots use the same indices and child order as
            ' the Chinese ones, so index-based handling works across languages.
            TreeView1.Nodes.Add("Module Monitoring")    ' add root node
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display")
                .Add("Event Log and Module Info")
            End With
            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' This applies the same PNodeIndex/ChildIndex rule as the Chinese branches, adding
            ' "Data Calibrate" as the second calibration child.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        ' This runs for every value of InitValue(1). When InitValue(1) is not 0, 1 or 2, no branch
        ' runs and the existing tree is left as it was.
        TreeView1.EndUpdate()
    End Sub

End Class
