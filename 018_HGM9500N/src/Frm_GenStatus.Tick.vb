Partial Public Class Frm_GenStatus

    ''' <summary>The alarm list captions, taken from their labels (set by Linguister) on the first tick.</summary>
    Private AlarmCaptions() As String

    ''' <summary>
    ''' Refreshes the screen from the words the cycle reads while the screen is open. RealTimeData(i)
    ''' holds register 120 + i of the map in Mod_Def_XY (212 engine speed is RealTimeData(92)); the
    ''' alarm words 0 to 119 are in RealTimeByteData, fifteen words to each kind from word 1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' These seventeen labels are the ones blanked to "- - -" when the link has failed, while
        ' the enhanced-information labels further down keep their last text.
        Dim Values() As Label = {Label9, Label36, Label2, Label1, Label44, Label40, Label35, Label10, Label91, Label92, Label96, Label97, Label99, Label90, Label15, Label20, Label24}
        ' The four arrays below are parallel: index n pairs one alarm list with its label, box,
        ' caption and colour. The same n also picks the block of alarm words starting at word 1 +
        ' 15 * n.
        Dim Lists() As List(Of String) = {ListShutdown, ListTripAndStop, ListTrip, ListSafetyStop, ListSafetyTrip, ListBlock, ListWarning}
        Dim AlarmLabels() As Label = {Label43, Label29, Label27, Label28, Label17, Label18, Label46}
        Dim AlarmBoxes() As ListBox = {ListBox1, ListBox2, ListBox3, ListBox5, ListBox6, ListBox7, ListBox4}
        Dim AlarmColors() As Color = {Color.Red, Color.Red, Color.Orange, Color.Red, Color.Orange, Color.Purple, Color.Yellow}
        ' The captions are captured only while AlarmCaptions is Nothing. Every later tick
        ' therefore passes DisplayAlarm the first-tick text, not whatever the label holds by then.
        If AlarmCaptions Is Nothing Then AlarmCaptions = Array.ConvertAll(AlarmLabels, Function(l) l.Text)

        ' The lists are rebuilt from scratch on each tick, so an alarm whose bit has cleared drops
        ' out and no name is added twice across ticks.
        For Each l As List(Of String) In Lists
            l.Clear()
        Next
        ' On a communication error the lists stay empty, the clock shows placeholders and the
        ' engine-strong labels go back to their initial state.
        If NorleNix.Common.ComData_Err Then
            For Each l As Label In Values
                l.Text = "- - -"
            Next
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            SetInitEngineStrongInfo()
        Else
            '发动机信息 212 转速, 213 电池电压, 214 充电机电压, 220/222/224 温度/油压/液位, 226/228 可编程传感器
            Label9.Text = GetMonitorValue(RealTimeData(92)) & "r/min"
            Label10.Text = GetMonitorValue(RealTimeData(93), 1) & "V"
            Label35.Text = GetMonitorValue(RealTimeData(94), 1) & "V"
            Label36.Text = GetTempValue(RealTimeData(100))
            Label2.Text = GetPressValue(RealTimeData(102))
            Label1.Text = GetLevelValue(RealTimeData(104))
            Label44.Text = GetMonitorValue(RealTimeData(106))
            Label40.Text = GetMonitorValue(RealTimeData(108))

            '增强信息 232 负载百分比, 233 冷却液位, 234 机油温度, 235..243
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
            ' Words 122 and 123 are joined into one 32-bit value, with the higher index passed
            ' first.
            Label52.Text = CU16toInt32(RealTimeData(123), RealTimeData(122)) & " L"

            '累计 270..281, 维护倒计时 282..284
            Label91.Text = Format(RealTimeData(150), "######0:") + Format(RealTimeData(151), "00:") + Format(RealTimeData(152), "00")
            Label92.Text = RealTimeData(153)
            ' Each pair of words is joined and divided by ten, so a combined value of 1234 shows
            ' as "123.4".
            Label96.Text = Format(CU16toInt32(RealTimeData(155), RealTimeData(154)) / 10, "0.0")
            Label97.Text = Format(CU16toInt32(RealTimeData(157), RealTimeData(156)) / 10, "0.0")
            Label99.Text = Format(CU16toInt32(RealTimeData(159), RealTimeData(158)) / 10, "0.0")
            ' Hours take as many digits as needed, while minutes and seconds are padded to two.
            ' For example, 1234, 5 and 7 give "1234:05:07".
            Label90.Text = Format(RealTimeData(162), "######0:") + Format(RealTimeData(163), "00:") + Format(RealTimeData(164), "00")

            '模块信息 289 软件版本, 290 硬件版本, 291..293 发布日期, 296..302 模块时间
            Label15.Text = "V " + Format(RealTimeData(169) / 10, "0.0")
            Label20.Text = "V " + Format(RealTimeData(170) / 10, "0.0")
            Label24.Text = "20" + Format(RealTimeData(171), "00") + "-" + Format(RealTimeData(172), "00") + "-" + Format(RealTimeData(173), "00")
            ' Mod 100 keeps two digits, so a stored year of 2024 or 24 both show as "2024". Word
            ' 179 is appended as the raw number in parentheses.
            Label118.Text = "20" + Format(RealTimeData(176) Mod 100, "00") + "-" + Format(RealTimeData(177), "00") + "-" + Format(RealTimeData(178), "00") & "(" & RealTimeData(179) & ")"
            Label120.Text = Format(RealTimeData(180), "00") + ":" + Format(RealTimeData(181), "00") + ":" + Format(RealTimeData(182), "00")

            '报警: bit j of word 1 + 15 * n + w names AlarmStr(16 * w + j)
            For n As Integer = 0 To 6
                ' Each kind spans 15 words of 16 bits, so alarm names 0 to 239. For example, n =
                ' 2, w = 1, j = 3 tests word 32 and adds name 19. Word 0 is never read.
                For w As Integer = 0 To 14
                    For j As Integer = 0 To 15
                        If BitUshortN(RealTimeByteData(1 + 15 * n + w), CUShort(j)) Then Lists(n).Add(GetLanString(16 * w + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                    Next
                Next
            Next
        End If
        ' This runs after both branches, so on a link error every alarm box is shown with an empty
        ' list.
        For n As Integer = 0 To 6
            DisplayAlarm(Lists(n), AlarmLabels(n), AlarmBoxes(n), AlarmCaptions(n), AlarmColors(n))
        Next

        Dim InLabels() As Label = {Label56, Label66, Label55, Label54, Label53, Label11, Label37, Label32, Label63, Label73, Label71, Label65, Label64, Label62, Label33}
        For i As Integer = 0 To InLabels.Length - 1
            ' Input i uses number i + 1, bit 15 * i and index 15 * i + 5. For example, i = 2 gives
            ' 3, 30 and 35.
            InLabels(i).Text = GetInputStr(i + 1, CUShort(15 * i), 15 * i + 5)
        Next
        Dim OutLabels() As Label = {Label42, Label21, Label22, Label23, Label38, Label39, Label67, Label68}
        For i As Integer = 0 To OutLabels.Length - 1
            ' Output i uses number i + 1, bit 2 * i + 1 and index 86 + 10 * i. For example, i = 3
            ' gives 4, 7 and 116.
            OutLabels(i).Text = GetOutputStr(i + 1, CUShort(2 * i + 1), 86 + 10 * i)
        Next
    End Sub
End Class
