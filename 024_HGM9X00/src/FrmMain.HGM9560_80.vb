' Rebuilds the form's navigation tree for two controller models and picks the label language from
' Define.InitValue(1): 0 gives simplified Chinese labels, 2 gives traditional Chinese and 1 gives
' English. Any other value matches no branch, so the existing tree stays as it was. Each branch
' clears TreeView1 and adds three roots in a fixed order: configuration at index 0, monitoring at
' 1 and calibration at 2. It then fills in child nodes, finding some parents by the key given when
' they were added. HGM9000_9580 builds a smaller form of the HGM9000_9560 tree, so the same child
' can sit at a different position in the two trees.
Imports System.Threading
Imports NorleNix.Language
Imports NorleNix.Monitoring
Imports NorleNix.Protocol.MODBUS
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Members"
#End Region


    ''' <summary>
    ''' Builds the full tree. The configuration root gets fourteen children, and Mains, Gen, Output,
    ''' Alternative, Sync and SyncAdjust each get their own sub-items.
    ''' </summary>
    Public Sub HGM9000_9560()
        ' The three branches are tested in the order 0, 2, 1. The nodes and keys they build match,
        ' and only the label text differs, apart from the Alternative key in the English branch.
        If Define.InitValue(1) = 0 Then

            ' Clearing first makes the roots added below land at indexes 0, 1 and 2. The later
            ' Nodes(0), Nodes(1) and Nodes(2) calls depend on those indexes.
            TreeView1.Nodes.Clear()

            ' Repainting stays suspended until the single EndUpdate after the If block.
            TreeView1.BeginUpdate()

            Me.TreeView1.Nodes.Add("模块配置")

            With Me.TreeView1.Nodes(0).Nodes

                ' The first argument is the node key and the second is the displayed text. The
                ' Nodes("...") lookups below search by key. If a key and its lookup stop matching,
                ' the lookup returns Nothing, and the .Nodes access on it throws a
                ' NullReferenceException.
                .Add("Module", "模块设置")
                .Add("Mains", "市电设置")
                .Add("Timer", "定时器设置")
                .Add("Voltage", "供电电池电压")
                .Add("Gen", "母排设置")
                .Add("Switch", "开关设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                .Add("Alternative", "选择性配置")
                .Add("Sync", "同步设置")
                .Add("SyncAdjust", "同步校准")

            End With
            ' The parent is found by key rather than by index, so reordering the configuration
            ' children above does not break this block.
            With Me.TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("市电选项")
                .Add("市电电压")
                .Add("市电频率")
                .Add("电流/功率")
                .Add("市电过流设置")
                ' Only this grandchild gets a key, "MainSync", so it can be found by key. Its
                ' siblings can only be reached by position.
                .Add("MainSync", "市电解列")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("母排选项")
                .Add("母排电流")
                .Add("母排功率")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("继电器输出口设置")
                .Add("自定义组合输出1-2")
                .Add("自定义组合输出3-4")
                .Add("自定义组合输出5-6")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步检测")
                .Add("多机同步")
            End With

            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多机通讯")
                .Add("同步控制")
                .Add("负载控制")
                .Add("负载大小")
            End With

            ' The root collection holds one node at this point, so this root becomes index 1,
            ' which the next line relies on.
            Me.TreeView1.Nodes.Add("模块监控")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("模块状态")
                .Add("电量显示")
                .Add("历史记录及模块信息")
            End With

            ' This becomes root index 2. Its first child is always added, and the second child
            ' depends on the condition below.
            Me.TreeView1.Nodes.Add("模块校准")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data calibration entry is added only when PNodeIndex is 2 and ChildIndex is 1 at
            ' call time, which is the same third-root, second-child position this node takes.
            ' Otherwise the calibration root keeps a single child.
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                Me.TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf Define.InitValue(1) = 2 Then

            ' The traditional Chinese branch repeats the structure and keys of the branch above,
            ' with only the label text changed.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            Me.TreeView1.Nodes.Add("模塊配置")
            With Me.TreeView1.Nodes(0).Nodes

                .Add("Module", "模塊設置")
                .Add("Mains", "市電設置")
                .Add("Timer", "定時器設置")
                .Add("Voltage", "供電電池電壓")
                .Add("Gen", "母排設置")
                .Add("Switch", "開關設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Scheduled Run", "定時開機設置")
                .Add("Scheduled Not Run", "定時不開機設置")
                .Add("Maintenance", "維護設置")
                .Add("Alternative", "選擇性配置")
                .Add("Sync", "同步設置")
                .Add("SyncAdjust", "同步校準")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("市電選項")
                .Add("市電電壓")
                .Add("市電頻率")
                .Add("電流/功率")
                .Add("市電過流設置")
                .Add("MainSync", "市電解列")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("母排選項")
                .Add("母排電流")
                .Add("母排功率")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("繼電器輸出口設置")
                .Add("自定義組合輸出1-2")
                .Add("自定義組合輸出3-4")
                .Add("自定義組合輸出5-6")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步檢測")
                .Add("多機同步")
            End With

            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多機通訊")
                .Add("同步控制")
                .Add("負載控制")
                .Add("負載大小")
            End With

            Me.TreeView1.Nodes.Add("模塊監控")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("模塊狀態")
                .Add("電量顯示")
                .Add("歷史記錄及模塊信息")
            End With
            Me.TreeView1.Nodes.Add("模塊校準")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            ' The data calibration entry uses the same PNodeIndex/ChildIndex condition as in the
            ' simplified Chinese branch.
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                Me.TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf Define.InitValue(1) = 1 Then

            ' Unlike the two Chinese branches, no BeginUpdate call comes before the additions
            ' here. The shared EndUpdate at the end still runs.
            TreeView1.Nodes.Clear()
            Me.TreeView1.Nodes.Add("Module")
            With Me.TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                .Add("Mains", "Mains")
                .Add("Timer", "Timers")
                .Add("Voltage", "Battery Voltage")
                .Add("Gen", "Bus")
                .Add("Switch", "Switch")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Scheduled Run", "Scheduled Run")
                .Add("Scheduled Not Run", "Scheduled Not Run")
                .Add("Maintenance", "Maintenance")
                ' The key is "Alternative Config" here but "Alternative" in the Chinese branches.
                ' The lookup below uses the matching key, and any other lookup of this node by key
                ' has to use the key of the active language.
                .Add("Alternative Config", "Alternative Config")
                .Add("Sync", "Sync")
                .Add("SyncAdjust", "Sync Calibration")
            End With
            ' The lookup keys "Mains", "Gen", "Output", "Sync" and "SyncAdjust" are the same as in
            ' the Chinese branches, so only the Alternative lookup differs.
            With Me.TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("Mains Options")
                .Add("Mains Voltage")
                .Add("Mains Frequency")
                .Add("Current/Power")
                .Add("Mains Over Current")
                .Add("MainSync", "Mains Decoupling")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Bus Options")
                .Add("Bus Current")
                .Add("Bus Power")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("Relay Outputs")
                .Add("User Defined Combined 1-2")
                .Add("User Defined Combined 3-4")
                .Add("User Defined Combined 5-6")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("Check Sync")
                .Add("Multi Sync")
            End With

            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("MSC")
                .Add("Sync Control")
                .Add("Load Control")
                .Add("Load Levels")
            End With

            Me.TreeView1.Nodes.Add("Module Monitoring")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Module Status")
                .Add("Electricity Display")
                .Add("Event Log and Module Info")
            End With
            Me.TreeView1.Nodes.Add("Module Calibrate")
            Me.TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' The same PNodeIndex/ChildIndex condition decides whether the English calibration
            ' root gets a second child.
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                Me.TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        ' This runs after whichever branch ran, and also when InitValue(1) matched none of them.
        TreeView1.EndUpdate()

    End Sub

    ''' <summary>
    ''' Builds a reduced tree. The configuration root has eight children, with no Mains, Timer,
    ''' Scheduled Run, Scheduled Not Run, Maintenance or Alternative entries. SyncAdjust gets two
    ''' sub-items, and the first calibration child shows date/time only. Positions therefore shift:
    ''' Output is child index 5 here but 7 in HGM9000_9560, and Sync is 6 here versus 12 there.
    ''' </summary>
    Public Sub HGM9000_9580()
        If Define.InitValue(1) = 0 Then

            TreeView1.Nodes.Clear()

            TreeView1.BeginUpdate()

            Me.TreeView1.Nodes.Add("模块配置")

            ' The keys match those used for the same nodes in HGM9000_9560, so a key lookup finds
            ' the node in either tree when that node exists.
            With Me.TreeView1.Nodes(0).Nodes

                .Add("Module", "模块设置")
                .Add("Voltage", "供电电池电压")
                .Add("Gen", "母排设置")
                .Add("Switch", "开关设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Sync", "同步设置")
                .Add("SyncAdjust", "同步校准")
            End With

            ' Because Output is found by key, this block works even though its position differs
            ' from the other model.
            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("继电器输出口设置")
                .Add("自定义组合输出1-2")
                .Add("自定义组合输出3-4")
                .Add("自定义组合输出5-6")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步检测")
                .Add("多机同步")
            End With

            ' Only the first two SyncAdjust sub-items of the other model are added, so no child
            ' exists at index 2 or 3 here.
            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多机通讯")
                .Add("同步控制")
            End With

            Me.TreeView1.Nodes.Add("模块监控")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("模块状态")
                .Add("电量显示")
                .Add("历史记录及模块信息")
            End With

            Me.TreeView1.Nodes.Add("模块校准")
            ' In this model the first calibration child is labeled with date/time only.
            Me.TreeView1.Nodes(2).Nodes.Add("日期/时间")
            ' The data calibration entry follows the same PNodeIndex/ChildIndex rule as in
            ' HGM9000_9560.
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                Me.TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf Define.InitValue(1) = 2 Then

            ' The traditional Chinese branch keeps the same order and keys as the simplified
            ' branch above.
            TreeView1.Nodes.Clear()

            TreeView1.BeginUpdate()

            Me.TreeView1.Nodes.Add("模塊配置")

            With Me.TreeView1.Nodes(0).Nodes

                .Add("Module", "模塊設置")
                .Add("Voltage", "供電電池電壓")
                .Add("Gen", "母排設置")
                .Add("Switch", "開關設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Sync", "同步設置")
                .Add("SyncAdjust", "同步校準")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("繼電器輸出口設置")
                .Add("自定義組合輸出1-2")
                .Add("自定義組合輸出3-4")
                .Add("自定義組合輸出5-6")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步檢測")
                .Add("多機同步")
            End With

            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多機通訊")
                .Add("同步控制")
            End With

            Me.TreeView1.Nodes.Add("模塊監控")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("模塊狀態")
                .Add("電量顯示")
                .Add("歷史記錄及模塊信息")
            End With

            Me.TreeView1.Nodes.Add("模塊校準")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/時間")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                Me.TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf Define.InitValue(1) = 1 Then

            ' No BeginUpdate call is made in this English branch, unlike the two Chinese branches.
            ' The final EndUpdate still runs.
            TreeView1.Nodes.Clear()

            Me.TreeView1.Nodes.Add("Module")

            ' In this model the English keys match the Chinese branches, since no Alternative node
            ' is added here.
            With Me.TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                .Add("Voltage", "Battery Voltage")
                .Add("Gen", "Bus")
                .Add("Switch", "Switch")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Sync", "Sync")
                .Add("SyncAdjust", "Sync Calibration")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("Relay Outputs")
                .Add("User Defined Combined 1-2")
                .Add("User Defined Combined 3-4")
                .Add("User Defined Combined 5-6")
            End With

            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("Check Sync")
                .Add("Multi Sync")
            End With

            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("MSC")
                .Add("Sync Control")
            End With

            Me.TreeView1.Nodes.Add("Module Monitoring")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Module Status")
                .Add("Electricity Display")
                .Add("Event Log and Module Info")
            End With

            Me.TreeView1.Nodes.Add("Module Calibrate")
            Me.TreeView1.Nodes(2).Nodes.Add("Date/Time")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                Me.TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        ' The shared EndUpdate runs after every branch, and also when InitValue(1) selected none.
        TreeView1.EndUpdate()

    End Sub

End Class
