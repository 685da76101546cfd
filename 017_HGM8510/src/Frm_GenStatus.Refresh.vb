Partial Public Class Frm_GenStatus

    ''' <summary>The captions of the seven alarm lists, taken from their labels on load.</summary>
    Private LabelShutdown As String
    Private LabelWarning As String
    Private LabelTripAndStop As String
    Private LabelTrip As String
    Private LabelSafetyStop As String
    Private LabelSafetyTrip As String
    Private LabelBlock As String

    ''' <summary>
    ''' Refreshes the screen from the words the polling cycle reads. The alarm words follow the
    ''' summary word 0 in seven groups of 20, one per action in the order of ParaSet_8510.Action_*
    ''' (warning, block, safety trip, safety stop, trip, trip and stop, shutdown); bit n of word 0
    ''' tells that group n holds an alarm. The readings are the items of ModDefXY from 155 on:
    ''' item n is RealTimeData(n - 155) (247 engine speed is RealTimeData(92)). The input and
    ''' output captions come from their settings.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Set on every tick, so the read of the live words is requested for as long as this screen
        ' refreshes; everything below shows whatever the last read left in RealTimeData.
        ComCmd.ReadMonitorData = True
        ' The order must match the alarm groups: Lists(n) receives group n, so moving an entry
        ' would file its alarms under the wrong action.
        Dim Lists() As List(Of String) = {ListWarning, ListBlock, ListSafetyTrip, ListSafetyStop, ListTrip, ListTripAndStop, ListShutdown}
        ' The lists are emptied first so that after a failed read they stay empty and no alarm
        ' from an earlier tick is shown again or added twice.
        For Each l As List(Of String) In Lists
            l.Clear()
        Next
        ' These arrays are used only on a failed read, to blank every reading label that the
        ' success branch writes.
        Dim Values() As Label = {Label9, Label10, Label35, Label132, Label133, Label134, Label135, Label136, Label137, Label91, Label92, Label96, Label97, Label99, Label15, Label20, Label24}
        Dim SensorTitles() As Label = {Label41, Label4, Label3, Label47, Label45, Label121}
        Dim SensorValues() As Label = {Label36, Label2, Label1, Label44, Label40, Label123}
        If Not NorleNix.Common.ComData_Err Then
            For n As Integer = 0 To 6
                ' Group n covers words 1 + 20n to 20 + 20n; for example, n = 2 (safety trip) reads
                ' words 41 to 60, and n = 6 (shutdown) reads words 121 to 140.
                GetAlarmStr(Lists(n), CUShort(1 + 20 * n), CUShort(20 + 20 * n))
            Next

            '发动机信息 247 转速, 248 电池电压, 249 充电机电压, 255..265 可编程传感器1-6 (type and curve at 0, 57, 106, 159, 208, 257 and name at 39, 96, 145, 198, 247, 296 of the sensor settings)
            Label9.Text = GetMonitorValue(RealTimeData(92)) & "r/min"
            Label10.Text = GetMonitorValue(RealTimeData(93), 1) & "V"
            Label35.Text = GetMonitorValue(RealTimeData(94), 1) & "V"
            ' Each sensor i takes its type from SensorSet(i), its curve from the next word, its
            ' name from SensorName(i) and its reading from RealTimeData(100 + 2i). For example, i
            ' = 2 uses words 106 and 107, name 145 and RealTimeData(104), which is item 259.
            Dim SensorSet() As Integer = {0, 57, 106, 159, 208, 257}
            Dim SensorName() As Integer = {39, 96, 145, 198, 247, 296}
            For i As Integer = 0 To 5
                SetSensor(i, SensorName(i), SensorSet(i), SensorSet(i) + 1, 100 + 2 * i, SensorTitles(i), SensorValues(i))
            Next

            '增强信息 267 负载百分比, 268 冷却液位, 269 机油温度, 270..280
            Label26.Text = GetLevelValue(RealTimeData(112))
            Label51.Text = GetLevelValue(RealTimeData(113))
            Label50.Text = GetTempValue(RealTimeData(114), 1)
            Label58.Text = GetPressValue(RealTimeData(115), 1)
            Label57.Text = GetPressValue(RealTimeData(116), 1)
            Label49.Text = GetTempValue(RealTimeData(117), 1)
            Label48.Text = GetTempValue(RealTimeData(118), 1)
            Label34.Text = GetTempValue(RealTimeData(119), 1)
            Label30.Text = GetPressValue(RealTimeData(120), 1)
            Label59.Text = GetMonitorValue(RealTimeData(121), 1) & " L/h"
            Label52.Text = CU16toInt32(RealTimeData(123), RealTimeData(122)) & " L"
            Label125.Text = GetTempValue(RealTimeData(124), 1)
            Label127.Text = GetPressValue(RealTimeData(125), 1)

            '状态及延时 295/296 发电机, 297/298 远程开机, 299/300 发电开关; a zero delay is not shown
            Label132.Text = GetLanString(RealTimeData(140), ParaSet_8510.EngState_C, ParaSet_8510.EngState_TW, ParaSet_8510.EngState_E)
            Label133.Text = RealTimeData(141) & "s"
            ' A delay of zero hides its label instead of showing "0s"; the same rule applies to
            ' the two delays below.
            Label133.Visible = RealTimeData(141) <> 0
            Label134.Text = GetLanString(RealTimeData(142), ParaSet_8510.RemoteState_C, ParaSet_8510.RemoteState_TW, ParaSet_8510.RemoteState_E)
            Label135.Text = RealTimeData(143) & "s"
            Label135.Visible = RealTimeData(143) <> 0
            Label136.Text = GetLanString(RealTimeData(144), ParaSet_8510.ATSState_C, ParaSet_8510.ATSState_TW, ParaSet_8510.ATSState_E)
            Label137.Text = RealTimeData(145) & "s"
            Label137.Visible = RealTimeData(145) <> 0

            '累计开机 305..308, 累计电能 309..314
            Label91.Text = Format(RealTimeData(150), "######0:") + Format(RealTimeData(151), "00:") + Format(RealTimeData(152), "00")
            Label92.Text = RealTimeData(153)
            ' Two words are joined into one count and shown in tenths with one decimal; for
            ' example, a joined value of 12345 displays as "1234.5".
            Label96.Text = Format(CU16toInt32(RealTimeData(155), RealTimeData(154)) / 10, "0.0")
            Label97.Text = Format(CU16toInt32(RealTimeData(157), RealTimeData(156)) / 10, "0.0")
            Label99.Text = Format(CU16toInt32(RealTimeData(159), RealTimeData(158)) / 10, "0.0")

            '模块信息 324 软件版本, 325 硬件版本, 326..328 发布日期, 331..337 模块时间
            Label15.Text = "V " + Format(RealTimeData(169) / 10, "0.0")
            Label20.Text = "V " + Format(RealTimeData(170) / 10, "0.0")
            ' The year is held as two digits and prefixed with "20". Format "00" pads each part,
            ' so 7 shows as "07".
            Label24.Text = "20" + Format(RealTimeData(171), "00") + "-" + Format(RealTimeData(172), "00") + "-" + Format(RealTimeData(173), "00")
            ' Mod 100 keeps only the last two digits of the year word, so a value of 2107 gives
            ' "07". RealTimeData(179) is appended in parentheses as it stands.
            Label118.Text = "20" + Format(RealTimeData(176) Mod 100, "00") + "-" + Format(RealTimeData(177), "00") + "-" + Format(RealTimeData(178), "00") & "(" & RealTimeData(179) & ")"
            Label120.Text = Format(RealTimeData(180), "00") + ":" + Format(RealTimeData(181), "00") + ":" + Format(RealTimeData(182), "00")
        Else
            ' After a failed read, every reading label shows "- - -", while the clock labels get
            ' their own placeholders.
            For Each l As Label In Values.Concat(SensorValues)
                l.Text = "- - -"
            Next
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            SetInitEngineStrongInfo()
        End If
        ' The alarm boxes are updated on both branches; after a failed read the lists are empty.
        ' The colour depends on the action: red for shutdown and the stops, orange for trips,
        ' yellow for warning and purple for block.
        DisplayAlarm(ListShutdown, Label43, ListBox1, LabelShutdown, Color.Red)
        DisplayAlarm(ListWarning, Label46, ListBox4, LabelWarning, Color.Yellow)
        DisplayAlarm(ListTripAndStop, Label29, ListBox2, LabelTripAndStop, Color.Red)
        DisplayAlarm(ListTrip, Label27, ListBox3, LabelTrip, Color.Orange)
        DisplayAlarm(ListSafetyStop, Label28, ListBox5, LabelSafetyStop, Color.Red)
        DisplayAlarm(ListSafetyTrip, Label17, ListBox6, LabelSafetyTrip, Color.Orange)
        DisplayAlarm(ListBlock, Label18, ListBox7, LabelBlock, Color.Purple)

        ' The captions come from settings, not live words, so they are refreshed even after a
        ' failed read. Input n (counted from 1) reads its settings at 15(n - 1) and 15(n - 1) + 5;
        ' for example, input 3 reads words 30 and 35.
        Dim InLabels() As Label = {Label56, Label66, Label55, Label54, Label53, Label11, Label37, Label32, Label63, Label73, Label71, Label65, Label64, _
                                   Label62, Label33, Label75, Label76, Label77, Label78, Label79, Label115, Label69, Label70, Label103, Label114, Label116}
        For i As Integer = 0 To InLabels.Length - 1
            InLabels(i).Text = GetInputStr(i + 1, CUShort(15 * i), 15 * i + 5)
        Next
        Dim OutLabels() As Label = {Label42, Label21, Label22, Label23, Label38, Label39, Label67, Label68, Label72, Label74, Label81, Label80, Label82, _
                                    Label88, Label86, Label100, Label83, Label87, Label89, Label98}
        For i As Integer = 0 To OutLabels.Length - 1
            ' Output n (counted from 1) reads its settings at 2(n - 1) and 106 + 10(n - 1); for
            ' example, output 3 reads words 4 and 126.
            OutLabels(i).Text = GetOutputStr(i + 1, CUShort(2 * i), 106 + 10 * i)
        Next
    End Sub
End Class
