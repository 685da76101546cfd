' Edits the timer settings held in Define_8510.BigConfig_Timer.ConfigList. ReadValue copies slots
' into the page's editors, checkboxes and sensor combos, and WriteValue copies them back through
' the same slot-to-control mapping. Load sets the captions, fills the two sensor combos and then
' reads. Re-enabling the form reads or writes depending on Define_8510.ReadValueFlag, and closing
' writes. The readFailed field links the two directions so that a page that failed to load is not
' written back, and each checkbox enables or disables its own panel.
Imports NorleNix

Public Class Frm_Timer

    ''' <summary>
    ''' Set by ReadValue when loading throws and cleared at the start of every ReadValue. WriteValue
    ''' exits early while it is True, so only a later successful read allows writing again.
    ''' </summary>
    Private readFailed As Boolean = False

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' The flag picks the direction each time the form becomes enabled again. True
            ' refreshes the page from the table, discarding any edits on screen; False pushes the
            ' page's current values into the table. Nothing happens when the form is being
            ' disabled.
            If Define_8510.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    '关闭窗体时.用来释放资源
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing pushes the on-screen values into the shared table rather than discarding them.
        ' If the last ReadValue failed, WriteValue returns without touching the table.
        WriteValue()
    End Sub
    ''' <summary>
    ''' 加载窗体
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Captions are set before any values are loaded; only labels change here.
        Linguister()
        '加载下拉菜单内容
        Common_8510.AddComboItem(ComboBox1, ParaSet_8510.[Sensor_C], ParaSet_8510.[Sensor_TW], ParaSet_8510.[Sensor_E])
        Common_8510.AddComboItem(ComboBox2, ParaSet_8510.[Sensor_C], ParaSet_8510.[Sensor_TW], ParaSet_8510.[Sensor_E])
        ' The combos must be filled before this read because ReadValue assigns SelectedIndex from
        ' slots 18 and 21. A stored index beyond the added items, or below -1, throws. That sets
        ' readFailed and skips every later assignment, which blocks all writes from this page.
        ReadValue()
    End Sub


    ''' <summary>
    ''' 读取参数
    ''' </summary>
    Private Sub ReadValue()
        ' Any exception skips every later assignment, so the page is left partly loaded and
        ' WriteValue then leaves the table untouched. A checkbox is ticked only when its stored value is
        ' exactly 1; any other value clears it. Clearing a box fires CheckedChanged, which
        ' disables the matching panel.
        readFailed = False
        ' Slots are not read in control order. EditConfig_8 takes slot 1 and slot 13 is CheckBox1.
        ' EditConfig_18 takes slot 19 while EditConfig_17 takes slot 22. WriteValue must keep
        ' exactly this mapping, or values would land in other slots on the next write.
        Try
            '定时器页面 “开机定时器”的值
            CheckBox1.Checked = IIf(Define_8510.BigConfig_Timer.ConfigList(13).IndataValue = 1, True, False)
            EditConfig_1.CValue = Define_8510.BigConfig_Timer.ConfigList(0).IndataValue '开机延时
            EditConfig_2.CValue = Define_8510.BigConfig_Timer.ConfigList(2).IndataValue '预热时间
            EditConfig_3.CValue = Define_8510.BigConfig_Timer.ConfigList(3).IndataValue '起动时间
            EditConfig_4.CValue = Define_8510.BigConfig_Timer.ConfigList(4).IndataValue '起动间隔时间
            EditConfig_5.CValue = Define_8510.BigConfig_Timer.ConfigList(5).IndataValue '安全运行时间
            EditConfig_6.CValue = Define_8510.BigConfig_Timer.ConfigList(6).IndataValue '开机怠速时间
            EditConfig_7.CValue = Define_8510.BigConfig_Timer.ConfigList(7).IndataValue '高速暖机时间
            '定时器页面 “停止定时器”的值
            EditConfig_8.CValue = Define_8510.BigConfig_Timer.ConfigList(1).IndataValue '停机延时
            EditConfig_9.CValue = Define_8510.BigConfig_Timer.ConfigList(8).IndataValue '高速散热时间
            EditConfig_10.CValue = Define_8510.BigConfig_Timer.ConfigList(9).IndataValue '停机怠速时间
            EditConfig_11.CValue = Define_8510.BigConfig_Timer.ConfigList(10).IndataValue '得电停机时间
            EditConfig_12.CValue = Define_8510.BigConfig_Timer.ConfigList(11).IndataValue '等待停稳时间
            EditConfig_13.CValue = Define_8510.BigConfig_Timer.ConfigList(12).IndataValue '停稳后时间
            EditConfig_14.CValue = Define_8510.BigConfig_Timer.ConfigList(14).IndataValue '燃气加浓时间
            EditConfig_15.CValue = Define_8510.BigConfig_Timer.ConfigList(15).IndataValue '燃气打开延时
            EditConfig_16.CValue = Define_8510.BigConfig_Timer.ConfigList(16).IndataValue '点火关闭延时
            '定时器页面 “智能预热”的值
            CheckBox2.Checked = IIf(Define_8510.BigConfig_Timer.ConfigList(17).IndataValue = 1, True, False)
            ' The stored number is used directly as the zero-based position in the list filled at
            ' load, so 1 selects the second entry and -1 clears the selection.
            ComboBox1.SelectedIndex = Define_8510.BigConfig_Timer.ConfigList(18).IndataValue
            EditConfig_18.CValue = Define_8510.BigConfig_Timer.ConfigList(19).IndataValue '预热值

            '定时器页面 “智能怠速时间”的值
            
            CheckBox3.Checked = IIf(Define_8510.BigConfig_Timer.ConfigList(20).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = Define_8510.BigConfig_Timer.ConfigList(21).IndataValue
            EditConfig_17.CValue = Define_8510.BigConfig_Timer.ConfigList(22).IndataValue '设置值


            '定时器页面 “开关机延时”的值
            EditConfig_19.CValue = Define_8510.BigConfig_Timer.ConfigList(23).IndataValue '快速开机延时
            ' Start and stop delays are interleaved in the table: 23/24 are fast start/stop, 25/26
            ' alarm start/stop and 27/28 trigger start/stop, while 29 is the stop idle increase.
            EditConfig_20.CValue = Define_8510.BigConfig_Timer.ConfigList(25).IndataValue '报警开机延时
            EditConfig_21.CValue = Define_8510.BigConfig_Timer.ConfigList(27).IndataValue '触发开机延时
            EditConfig_22.CValue = Define_8510.BigConfig_Timer.ConfigList(24).IndataValue '快速停机延时
            EditConfig_23.CValue = Define_8510.BigConfig_Timer.ConfigList(26).IndataValue '报警停机延时
            EditConfig_24.CValue = Define_8510.BigConfig_Timer.ConfigList(28).IndataValue '触发停机延时
            EditConfig_25.CValue = Define_8510.BigConfig_Timer.ConfigList(29).IndataValue '停机怠速增加时间


        Catch ex As Exception
            readFailed = True
            ' The message names the form caption so the user can tell which settings page failed;
            ' the exception details are not shown.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 写入参数
    ''' </summary>
    Private Sub WriteValue()
        ' Skips writing a page whose controls were not fully loaded. ReadValue resets the flag, so
        ' it reflects only the most recent read.
        If readFailed Then Exit Sub
        ' Checkbox slots are written back only as 1 or 0, so a round trip normalizes them: a
        ' stored 2 reads as unticked and is written back as 0.
        Try

            '定时器页面 “开机定时器”的值
            Define_8510.BigConfig_Timer.ConfigList(13).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_8510.BigConfig_Timer.ConfigList(0).IndataValue = EditConfig_1.CValue '开机延时
            Define_8510.BigConfig_Timer.ConfigList(2).IndataValue = EditConfig_2.CValue '预热时间
            Define_8510.BigConfig_Timer.ConfigList(3).IndataValue = EditConfig_3.CValue '起动时间
            Define_8510.BigConfig_Timer.ConfigList(4).IndataValue = EditConfig_4.CValue '起动间隔时间
            Define_8510.BigConfig_Timer.ConfigList(5).IndataValue = EditConfig_5.CValue '安全运行时间
            Define_8510.BigConfig_Timer.ConfigList(6).IndataValue = EditConfig_6.CValue '开机怠速时间
            Define_8510.BigConfig_Timer.ConfigList(7).IndataValue = EditConfig_7.CValue '高速暖机时间
            '定时器页面 “停止定时器”的值
            Define_8510.BigConfig_Timer.ConfigList(1).IndataValue = EditConfig_8.CValue '停机延时
            Define_8510.BigConfig_Timer.ConfigList(8).IndataValue = EditConfig_9.CValue '高速散热时间
            Define_8510.BigConfig_Timer.ConfigList(9).IndataValue = EditConfig_10.CValue '停机怠速时间
            Define_8510.BigConfig_Timer.ConfigList(10).IndataValue = EditConfig_11.CValue '得电停机时间
            Define_8510.BigConfig_Timer.ConfigList(11).IndataValue = EditConfig_12.CValue '等待停稳时间
            Define_8510.BigConfig_Timer.ConfigList(12).IndataValue = EditConfig_13.CValue '停稳后时间
            Define_8510.BigConfig_Timer.ConfigList(14).IndataValue = EditConfig_14.CValue '燃气加浓时间
            Define_8510.BigConfig_Timer.ConfigList(15).IndataValue = EditConfig_15.CValue '燃气打开延时
            Define_8510.BigConfig_Timer.ConfigList(16).IndataValue = EditConfig_16.CValue '点火关闭延时
            '定时器页面 “智能预热”的值
            Define_8510.BigConfig_Timer.ConfigList(17).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            ' An unselected combo writes -1 here, which ReadValue can assign back to SelectedIndex
            ' without error.
            Define_8510.BigConfig_Timer.ConfigList(18).IndataValue = ComboBox1.SelectedIndex '传感器选择
            Define_8510.BigConfig_Timer.ConfigList(19).IndataValue = EditConfig_18.CValue '预热值
            '定时器页面 “智能怠速时间”的值
            Define_8510.BigConfig_Timer.ConfigList(20).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            Define_8510.BigConfig_Timer.ConfigList(21).IndataValue = ComboBox2.SelectedIndex '传感器选择
            Define_8510.BigConfig_Timer.ConfigList(22).IndataValue = EditConfig_17.CValue '设置值
            '定时器页面 “开关机延时”的值
            Define_8510.BigConfig_Timer.ConfigList(23).IndataValue = EditConfig_19.CValue '快速开机延时
            Define_8510.BigConfig_Timer.ConfigList(25).IndataValue = EditConfig_20.CValue '报警开机延时
            Define_8510.BigConfig_Timer.ConfigList(27).IndataValue = EditConfig_21.CValue '触发开机延时
            Define_8510.BigConfig_Timer.ConfigList(24).IndataValue = EditConfig_22.CValue '快速停机延时
            Define_8510.BigConfig_Timer.ConfigList(26).IndataValue = EditConfig_23.CValue  '报警停机延时
            Define_8510.BigConfig_Timer.ConfigList(28).IndataValue = EditConfig_24.CValue '触发停机延时
            Define_8510.BigConfig_Timer.ConfigList(29).IndataValue = EditConfig_25.CValue '停机怠速增加时间

        Catch ex As Exception
            ' Only a message is shown. Slots assigned before the failure keep their new values,
            ' the rest stay unchanged, and readFailed is not set, so later writes are still
            ' attempted.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 多语言
    ''' </summary>
    Sub Linguister()
        ' Chi and Tr select the simplified and traditional captions; any other language value
        ' falls through to English. Each branch sets the same controls, so a caption added to one
        ' branch needs adding to the other two.
        If Common.Language = Common._Language.Chi Then
            '简体中文
            GroupBox6.Text = "开机定时器"
            EditConfig_1.CName = "开机延时"
            EditConfig_2.CName = "预热时间"
            EditConfig_3.CName = "起动时间"
            EditConfig_4.CName = "起动间隔时间"
            EditConfig_5.CName = "安全运行时间"
            EditConfig_6.CName = "开机怠速时间"
            EditConfig_7.CName = "高速暖机时间"
            GroupBox1.Text = "停机定时器"
            EditConfig_8.CName = "停机延时"
            EditConfig_9.CName = "高速散热时间"
            EditConfig_10.CName = "停机怠速时间"
            EditConfig_11.CName = "得电停机时间"
            EditConfig_12.CName = "等待停稳时间"
            EditConfig_13.CName = "停稳后时间"
            CheckBox1.Text = "燃气定时器"
            EditConfig_14.CName = "燃气加浓时间"
            EditConfig_15.CName = "燃气打开延时"
            EditConfig_16.CName = "点火关闭延时"
            CheckBox2.Text = "智能预热时间"
            Label1.Text = "传感器选择"
            ' EditConfig_18 belongs to the smart pre-heat group and EditConfig_17 to the smart
            ' idle group, matching slots 19 and 22 in ReadValue and WriteValue.
            EditConfig_18.CName = "设置值"
            'smartIdle
            CheckBox3.Text = "智能开机怠速时间"
            Label2.Text = "传感器选择"
            EditConfig_17.CName = "设置值"

            EditConfig_19.CName = "快速开机延时"
            EditConfig_20.CName = "报警开机延时"
            EditConfig_21.CName = "触发开机延时"

            EditConfig_22.CName = "快速停机延时"
            EditConfig_23.CName = "报警停机延时"
            EditConfig_24.CName = "触发停机延时"
            EditConfig_25.CName = "停机怠速增加时间"
        ElseIf Common.Language = Common._Language.Tr Then
            '繁体中文
            GroupBox6.Text = "開機定時器"
            EditConfig_1.CName = "開機延時"
            EditConfig_2.CName = "預熱時間"
            EditConfig_3.CName = "起動時間"
            EditConfig_4.CName = "起動間隔時間"
            EditConfig_5.CName = "安全運行時間"
            EditConfig_6.CName = "開機怠速時間"
            EditConfig_7.CName = "高速暖機時間"
            GroupBox1.Text = "停機定時器"
            EditConfig_8.CName = "停機延時"
            EditConfig_9.CName = "高速散熱時間"
            EditConfig_10.CName = "停機怠速時間"
            EditConfig_11.CName = "得電停機時間"
            EditConfig_12.CName = "等待停穩時間"
            EditConfig_13.CName = "停穩后时间"
            CheckBox1.Text = "燃氣定時器"
            EditConfig_14.CName = "燃氣加濃時間"
            EditConfig_15.CName = "燃氣打開延時"
            EditConfig_16.CName = "點火關閉延時"
            CheckBox2.Text = "智能預熱時間"
            Label1.Text = "傳感器選擇"
            EditConfig_18.CName = "設置值"
            'smartIdle
            CheckBox3.Text = "智能開機怠速時間"
            Label2.Text = "傳感器選擇"
            EditConfig_17.CName = "設置值"

            EditConfig_19.CName = "快速開機延時"
            EditConfig_20.CName = "報警開機延時"
            EditConfig_21.CName = "觸發開機延時"

            EditConfig_22.CName = "快速停機延時"
            EditConfig_23.CName = "報警停機延時"
            EditConfig_24.CName = "觸發停機延時"
            EditConfig_25.CName = "停機怠速增加時間"
        Else
            '英文
            GroupBox6.Text = "Start Timers"
            EditConfig_1.CName = "Start Delay"
            EditConfig_2.CName = "Pre-heat Delay"
            EditConfig_3.CName = "Cranking Time"
            EditConfig_4.CName = "Crank Rest Time"
            EditConfig_5.CName = "Safety On Delay"
            EditConfig_6.CName = "Start Idle Time"
            EditConfig_7.CName = "Warming Up Time"
            GroupBox1.Text = "Stopping Timers"
            EditConfig_8.CName = "Stop Delay"
            EditConfig_9.CName = "Cooling Time"
            EditConfig_10.CName = "Stop Idle Time"
            EditConfig_11.CName = "ETS Hold Time"
            EditConfig_12.CName = "Fail to Stop Delay"
            EditConfig_13.CName = "After Stop Time"
            CheckBox1.Text = "Gas Engine Time"
            EditConfig_14.CName = "Choke On Time"
            EditConfig_15.CName = "Gas On Delay"
            EditConfig_16.CName = "Ignition Off"
            CheckBox2.Text = "Smart Pre-heat "
            Label1.Text = "Sensor Type"
            EditConfig_18.CName = "SetVal"

            'smartidle
            CheckBox3.Text = "Smart StartIdle "
            Label2.Text = "Sensor Type"
            EditConfig_17.CName = "SetVal"

            EditConfig_19.CName = "Fast Start Delay"
            EditConfig_20.CName = "Alarm Start Delay"
            EditConfig_21.CName = "Trigger Start"

            EditConfig_22.CName = "Fast Stop Delay"
            EditConfig_23.CName = "Alarm Stop Delay"
            EditConfig_24.CName = "Trigger Stop Delay"
            EditConfig_25.CName = "Stop Idle Incr."

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel4 follows CheckBox1, so its fields can be edited only while the box is ticked. This
        ' handler runs on user clicks and when ReadValue changes Checked, but not when the
        ' assigned value equals the current one.
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Panel5 follows CheckBox2 (smart pre-heat) in the same way, so the sensor choice and set
        ' value are editable only while it is ticked.
        Panel5.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Panel6 follows CheckBox3 (smart start idle) in the same way as the other two checkbox
        ' handlers.
        Panel6.Enabled = CheckBox3.Checked
    End Sub


End Class
