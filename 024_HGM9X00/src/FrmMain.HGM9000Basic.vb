' Builds the main window's navigation tree for the HGM9000 controller family by rebuilding
' TreeView1 from scratch. InitValue(1) picks one of three label sets: simplified Chinese for 0,
' English for 1 and traditional Chinese for 2. The model string in InitValue(0) decides whether
' the Mains and GSM branches appear. PNodeIndex and ChildIndex decide whether an extra calibration
' entry is added. The three roots are always added in the order configuration, monitoring,
' calibration, so later code in the method can reach them by index 0, 1 and 2.
Imports System.Threading
Imports System.Configuration
Partial Public Class FrmMain
    Inherits Form

#Region "日间主窗体中的树的相关信息"

    ''' <summary>
    ''' Clears and repopulates TreeView1 on every call, so calling it again, for example after
    ''' InitValue changes, replaces the whole tree rather than adding to it. If InitValue(1) is none
    ''' of 0, 1 or 2, no branch runs and only EndUpdate at the end is reached.
    ''' </summary>
    Public Sub HGM9000_Basic()
        If InitValue(1) = 0 Then
            '初始化设置界面
            TreeView1.Nodes.Clear()
            ' Suspends repainting while the many nodes are added; the matching EndUpdate is the
            ' single call after the language branches.
            TreeView1.BeginUpdate()

            ' The tree was just cleared, so this root is Nodes(0); the monitoring and calibration
            ' roots below depend on being added after it as Nodes(1) and Nodes(2).
            TreeView1.Nodes.Add("模块配置")
            ' Children here are added with a key and a display text, so the blocks below can find
            ' them by key whatever position a conditional node has shifted them to.
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                ' The Mains node is keyed on the model suffix, so any model ending in "20" gets
                ' it. For HGM9320, for example, this adds Mains, the GSM test below adds GSM, and
                ' the configuration root ends up with 15 children, while HGM9210 gets 13.
                If InitValue(0).EndsWith("20") Then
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
                ' GSM is added only for these four exact model strings and sits just before the
                ' alternative-configuration node.
                If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                    .Add("GSM", "GSM设置")
                End If
                .Add("Alternative", "选择性配置")
            End With

            ' Every model listed here ends in "20", so the keyed lookup below always finds Mains.
            ' A key-based lookup for a missing key returns Nothing, and reading .Nodes from
            ' Nothing would throw.
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                End With
            End If
            ' These children have no key, so their position under Engine is set only by the order
            ' in which they are added.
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
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
            ' Output gets ten children: the relay page, six time-period outputs and three combined
            ' outputs, each pairing two consecutive periods.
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

            ' Monitoring pages are added without keys, so they are in this fixed order of four.
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示")
                .Add("历史记录及模块信息")
            End With
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data calibration page exists only while PNodeIndex is 2 and ChildIndex is 1.
            ' With any other pair, the calibration root has just the date/time child.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf InitValue(1) = 2 Then
            '初始化设置界面
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()

            ' Traditional Chinese branch: its structure, keys and conditions match the simplified
            ' Chinese branch, and only the display texts differ.
            TreeView1.Nodes.Add("模塊配置")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")
                If InitValue(0).EndsWith("20") Then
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
                If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                    .Add("GSM", "GSM設置")
                End If
                .Add("Alternative", "選擇性配置")
            End With

            ' As in the simplified branch, all three models also pass the EndsWith("20") test at
            ' the top, so the Mains key is present.
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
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
                .Add("數據顯示")
                .Add("歷史記錄及模塊信息")
            End With

            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf InitValue(1) = 1 Then
            '初始化设置界面
            TreeView1.Nodes.Clear()
            ' English branch: this branch does not call BeginUpdate, but EndUpdate at the end of
            ' the method still runs.
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                ' Here Mains depends on the three exact model names rather than on the "20"
                ' suffix, so models ending in "20" but not listed get no Mains node in English.
                If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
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
                If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                    .Add("GSM", "GSM")
                End If
                ' The key is "Alternative Config" in English but "Alternative" in both Chinese
                ' branches, so the lookup that fills its children must use the key of the same
                ' branch.
                .Add("Alternative Config", "Alternative Config")
            End With
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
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
            ' Looks up the node by the key set just above; using the Chinese branches'
            ' "Alternative" key here would return Nothing.
            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With

            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display")
                .Add("Event Log and Module Info")
            End With
            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' Same PNodeIndex/ChildIndex condition as the Chinese branches, so calibration pages
            ' match across languages.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        ' Resumes repainting and shows the rebuilt tree; it runs whichever branch was taken,
        ' including when none was.
        TreeView1.EndUpdate()
    End Sub

#End Region

End Class
