' Refreshes the generator status form on every Timer1 tick from the shared RealTimeData and
' RealTimeByteData arrays and the BigConfig_* configuration tables. When the shared ComData_Err
' flag is set, readings become placeholders, lamps return to their off images, and output buttons
' and alarm lists are hidden. Otherwise the form redraws measurements, state texts with
' countdowns, the controller clock, input and output names and lamps, counters and five alarm
' lists. Input names read from configuration are also written into the shared *_user arrays before
' GetAlarmStr2 reads those arrays later in the same tick, so that order must be kept.
Imports System.IO.Ports
Imports NorleNix.Menu
Imports NorleNix.Language
Imports NorleNix.Define
Imports NorleNix.Dictionaries
Imports NorleNix.Core.NorleNixClass
Imports NorleNix.Communication
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports NorleNix.Frm

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only control properties, the five List* collections and the *_user arrays carry over between
    ''' ticks; the alarm header blink state is not stored separately but read back from each header
    ''' label's BackColor.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Loop index reused by all five alarm list comparison loops at the end of the handler.
        Dim lp As Integer
        ' Scratch string reused across sections, so each section assigns it before reading it.
        Dim LTemp As String = ""
        ' With the error flag set, no RealTimeData value is read; every field in this branch gets
        ' a fixed placeholder or a default name.
        If NorleNix.Common.ComData_Err Then
            ' The two configurable sensor captions fall back to the Sensor defaults, the same
            ' fallback the normal branch uses when the configured name is empty.
            Label47.Text = Sensor(0)
            Label45.Text = Sensor(1)
            Label9.Text = "- - -"
            Label36.Text = "- - -"
            Label2.Text = "- - -"
            Label1.Text = "- - -"
            Label44.Text = "- - -"
            Label40.Text = "- - -"
            Label10.Text = "- - -"
            Label65.Text = "- - -"
            Label72.Text = "- - -"
            Label35.Text = "- - -"
            Label132.Text = "- - -"
            Label134.Text = "- - -"
            Label136.Text = "- - -"
            Label138.Text = "- - -"
            Label26.Text = "- - -"

            Label133.Text = "- - -"
            Label137.Text = "- - -"
            Label135.Text = "- - -"
            Label139.Text = "- - -"
            Label25.Text = "- - -"

            ' Date and time placeholders mirror the layout built in the normal branch, a date with
            ' dashes and a time with colons.
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"

            ' Input captions return to the InPutStr defaults, in the same label order as the eight
            ' configured-input blocks in the normal branch.
            Label56.Text = InPutStr(0)
            Label66.Text = InPutStr(1)
            Label55.Text = InPutStr(2)
            Label54.Text = InPutStr(3)
            Label53.Text = InPutStr(4)
            Label11.Text = InPutStr(5)
            Label37.Text = InPutStr(6)
            Label32.Text = InPutStr(7)

            ' Input lamps and the PictureBox13 lamp are set to the images the normal branch shows
            ' when their bits are clear.
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            PictureBox41.Image = My.Resources.开关_断
            PictureBox42.Image = My.Resources.开关_断
            PictureBox6.Image = My.Resources.开关_断
            PictureBox13.Image = My.Resources.急停_断

            ' Output captions return to the OutPutStr defaults, in the same label order as the ten
            ' BigConfig_3000 entries used in the normal branch.
            Label42.Text = OutPutStr(0)
            Label21.Text = OutPutStr(1)
            Label22.Text = OutPutStr(2)
            Label23.Text = OutPutStr(3)
            Label38.Text = OutPutStr(4)
            Label39.Text = OutPutStr(5)
            Label67.Text = OutPutStr(6)
            Label68.Text = OutPutStr(7)
            Label69.Text = OutPutStr(8)
            Label70.Text = OutPutStr(9)

            ' Output lamps reset to Green_Ulight.
            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight
            PictureBox43.Image = My.Resources.Green_Ulight
            PictureBox44.Image = My.Resources.Green_Ulight
            PictureBox8.Image = My.Resources.Green_Ulight
            PictureBox9.Image = My.Resources.Green_Ulight
            PictureBox10.Image = My.Resources.Green_Ulight
            PictureBox11.Image = My.Resources.Green_Ulight

            ' All twenty output buttons are hidden, because they are shown only when their output
            ' is configured to value 26.
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Button7.Visible = False
            Button8.Visible = False
            Button9.Visible = False
            Button10.Visible = False
            Button11.Visible = False
            Button12.Visible = False
            Button13.Visible = False
            Button14.Visible = False
            Button15.Visible = False
            Button16.Visible = False

            Button17.Visible = False
            Button18.Visible = False
            Button19.Visible = False
            Button20.Visible = False

            ' Counter fields get placeholders here; their visibility, including GroupBox3, is left
            ' as the last good tick set it.
            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"

            ' Mains-related lamps reset to Green_Ulight, including PictureBox51, which the normal
            ' branch does not write.
            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox7.Image = My.Resources.Green_Ulight
            PictureBox45.Image = My.Resources.Green_Ulight
            PictureBox46.Image = My.Resources.Green_Ulight
            PictureBox47.Image = My.Resources.Green_Ulight
            PictureBox48.Image = My.Resources.Green_Ulight
            PictureBox49.Image = My.Resources.Green_Ulight
            PictureBox50.Image = My.Resources.Green_Ulight
            PictureBox51.Image = My.Resources.Green_Ulight

            ' Hides the five alarm headers and lists; the List* collections keep their old entries
            ' until the next good tick clears and rebuilds them.
            Label43.Visible = False
            ListBox1.Visible = False
            Label29.Visible = False
            ListBox2.Visible = False
            Label27.Visible = False
            ListBox3.Visible = False
            Label46.Visible = False
            ListBox4.Visible = False
            Label28.Visible = False
            ListBox5.Visible = False

        Else
            '90XX是中性点 使用线电压
            If RealTimeData(170) = 9810 Then

                ' Panel8 and Panel10 are hidden only when RealTimeData(170) equals 9810 and shown
                ' for every other value.
                Panel8.Visible = False
                Panel10.Visible = False
            Else
                Panel8.Visible = True
                Panel10.Visible = True
            End If

            '-------------------------------------------------------------------------------------------------------------

            LTemp = GetMonitorValue(RealTimeData(94), -1) & "r/min"
            ' When BigConfig_1200 entry 39 equals 1, a second reading from RealTimeData(93) is
            ' appended after the first, separated by a space.
            If BigConfig_1200.ConfigList(39).ModValue = 1 Then LTemp &= " " & GetMonitorValue(RealTimeData(93), -1) & "r/min"

            Label9.Text = LTemp
            ' The same three formatters are reused below for the configurable sensors, with
            ' pressure always called with a second argument of 0 here.
            Label36.Text = GetTempValue(RealTimeData(102))
            Label2.Text = GetPressValue(RealTimeData(104), 0)
            Label1.Text = GetLevelValue(RealTimeData(106))

            ' Reads a 10-long name starting at BigConfig_2000 entry 174 (and 217 for the second
            ' sensor); an empty result falls back to the Sensor default.
            LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2000, 174, 10)
            Label47.Text = IIf(LTemp = "", Sensor(0), LTemp)
            LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2000, 217, 10)
            Label45.Text = IIf(LTemp = "", Sensor(1), LTemp)

            ' Entry 141 picks how RealTimeData(108) is formatted: 0 hides the pair, 1 temperature,
            ' 2 pressure, 3 level; any other value leaves the labels' previous visibility and text
            ' untouched.
            If BigConfig_2000.ConfigList(141).ModValue = 0 Then
                Label47.Visible = False
                Label44.Visible = False
            ElseIf BigConfig_2000.ConfigList(141).ModValue = 1 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = GetTempValue(RealTimeData(108))
            ElseIf BigConfig_2000.ConfigList(141).ModValue = 2 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = GetPressValue(RealTimeData(108), 0)
            ElseIf BigConfig_2000.ConfigList(141).ModValue = 3 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = GetLevelValue(RealTimeData(108))
            End If

            ' Same selector scheme for the second sensor, using entry 184 and RealTimeData(110).
            If BigConfig_2000.ConfigList(184).ModValue = 0 Then
                Label45.Visible = False
                Label40.Visible = False
            ElseIf BigConfig_2000.ConfigList(184).ModValue = 1 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = GetTempValue(RealTimeData(110))
            ElseIf BigConfig_2000.ConfigList(184).ModValue = 2 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = GetPressValue(RealTimeData(110), 0)
            ElseIf BigConfig_2000.ConfigList(184).ModValue = 3 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = GetLevelValue(RealTimeData(110))
            End If

            ' Label10 and Label65 are formatted with a second argument of 1, Label72 below with
            ' -1, all suffixed with V.
            Label10.Text = GetMonitorValue(RealTimeData(95), 1) & "V"
            Label65.Text = GetMonitorValue(RealTimeData(25), 1) & "V"
            ' Label71 and Label72 are shown only when RealTimeData(170) equals 9820.
            If RealTimeData(170) = 9820 Then
                Label71.Visible = True
                Label72.Visible = True
            Else
                Label71.Visible = False
                Label72.Visible = False
            End If
            ' Label72 text is refreshed even while hidden, so it is current as soon as
            ' RealTimeData(170) switches to 9820.
            Label72.Text = GetMonitorValue(RealTimeData(26), -1) & "V"
            Label35.Text = GetMonitorValue(RealTimeData(96), 1) & "V"

            ' GetLanString picks the state text for RealTimeData(142) from three language tables;
            ' the same pattern is used for every state and input name below.
            Label132.Text = GetLanString(RealTimeData(142), EngState7100_C, EngState7100_TW, EngState7100_E)
            ' The countdown in RealTimeData(143) is hidden when it is 0 or when the state is 0, 2,
            ' 8, 9 or 15; VB Or evaluates all operands, so every comparison runs.
            If RealTimeData(143) = 0 Or RealTimeData(142) = 0 Or RealTimeData(142) = 2 Or RealTimeData(142) = 8 Or RealTimeData(142) = 9 Or RealTimeData(142) = 15 Then
                Label126.Visible = False
                Label133.Visible = False
            Else
                Label133.Text = RealTimeData(143) & "s"
                Label126.Visible = True
                Label133.Visible = True
            End If

            '2015.6.9 增加ATS断路器状态
            Label136.Text = GetLanString(RealTimeData(146), ATSState7100_C, ATSState7100_TW, ATSState7100_E)
            ' The ATS delay is shown only when RealTimeData(147) is nonzero and the state is 1 or
            ' 5; for example state 5 with delay 12 shows "12s".
            If RealTimeData(147) <> 0 And (RealTimeData(146) = 1 Or RealTimeData(146) = 5) Then
                Label137.Text = (RealTimeData(147) / 1) & "s"
                Label103.Visible = True
                Label137.Visible = True
            Else
                Label103.Visible = False
                Label137.Visible = False
            End If

            ' The remote countdown is shown for any nonzero state, unlike the ATS delay above,
            ' which also checks the delay value.
            Label134.Text = GetLanString(RealTimeData(144), RemoteState7100_C, RemoteState7100_TW, RemoteState7100_E)
            If RealTimeData(144) = 0 Then
                Label142.Visible = False
                Label135.Visible = False
            Else
                Label135.Text = RealTimeData(145) & "s"
                Label142.Visible = True
                Label135.Visible = True
            End If

            ' For 9810 both caption and value labels of this group are hidden, but the else branch
            ' re-shows only Label123 and Label138; Label131 and Label139 are shown later by the
            ' mains block itself.
            If RealTimeData(170) = 9810 Then
                Label123.Visible = False
                Label138.Visible = False
                Label131.Visible = False
                Label139.Visible = False
            Else
                Label123.Visible = True
                Label138.Visible = True
            End If

            ' Same pattern for the second ATS group: Label62 and Label26 are re-shown here, while
            ' Label25 is shown only by the block further down.
            If RealTimeData(170) = 9810 Then
                Label62.Visible = False
                Label26.Visible = False
                Label63.Visible = False
                Label25.Visible = False
            Else
                Label62.Visible = True
                Label26.Visible = True
            End If


            ' This block depends on Label123.Visible having just been set above, so the visibility
            ' blocks must stay ahead of it.
            If Label123.Visible Then

                Label138.Text = GetLanString(RealTimeData(148), MainsState7100_C, MainsState7100_TW, MainsState7100_E)
                Label138.Visible = True
                ' The mains delay is shown only for states 1 and 3; Format with "0" gives a whole
                ' number, so 45 becomes "45s".
                If RealTimeData(148) = 1 Or RealTimeData(148) = 3 Then
                    Label139.Text = Format(RealTimeData(149) / 1, "0") & "s"
                    Label139.Visible = True
                Else
                    Label139.Visible = False
                End If
            End If

            ' Same dependency on the visibility set above, this time through Label62.
            If Label62.Visible Then
                Label26.Text = GetLanString(RealTimeData(150), ATSState7100_C, ATSState7100_TW, ATSState7100_E)

                Label26.Visible = True

                ' Mirrors the first ATS rule: delay shown only when RealTimeData(151) is nonzero
                ' and state 150 is 1 or 5.
                If RealTimeData(151) <> 0 And (RealTimeData(150) = 1 Or RealTimeData(150) = 5) Then
                    Label25.Text = Format(RealTimeData(151) / 1, "0") & "s"
                    Label25.Visible = True
                Else
                    Label25.Visible = False
                End If
            End If

            ' Right keeps the last two characters of each value's text before padding: values
            ' 2024, 3, 7 and 4 give "2024-03-07(4)"; the century "20" is fixed.
            Label118.Text = "20" + Format(Val(Microsoft.VisualBasic.Right(RealTimeData(178), 2)), "00") + "-" + Format(Val(Microsoft.VisualBasic.Right(RealTimeData(179), 2)), "00") + "-" + Format(Val(Microsoft.VisualBasic.Right(RealTimeData(180), 2)), "00") & "(" & RealTimeData(181) & ")"
            ' Each time part is padded to two digits, e.g. 9, 5, 0 gives "09:05:00".
            Label120.Text = Format(RealTimeData(182), "00") + ":" + Format(RealTimeData(183), "00") + ":" + Format(RealTimeData(184), "00")
            ' Both values are stored in tenths; 123 is shown as "V 12.3".
            Label15.Text = "V " + Format(RealTimeData(171) / 10, "0.0")
            Label20.Text = "V " + Format(RealTimeData(172) / 10, "0.0")
            ' No Right is applied here, so "00" only pads: 5 becomes "05", while a value of 123
            ' would print as "123".
            Label24.Text = "20" + Format(RealTimeData(173), "00") + "-" + Format(RealTimeData(174), "00") + "-" + Format(RealTimeData(175), "00")

            '模拟 输入
            '----------------------------------------------------------------------------------------------

            If (BigConfig_1200.ConfigList(0).ModValue = 0) Then

                ' With BigConfig_1200 entry 0 at 0 the sensor group is disabled and
                ' SetInitEngineStrongInfo fills it instead of RealTimeData.
                GroupBox11.Enabled = False
                SetInitEngineStrongInfo()

            Else
                GroupBox11.Enabled = True
                ' These pressures pass a third argument False that the earlier pressure calls
                ' omit, and a second argument of 1 instead of 0.
                Label58.Text = GetPressValue(RealTimeData(117), 1, False)  '机油压力
                Label57.Text = GetPressValue(RealTimeData(118), 1, False)  '右涡前
                Label30.Text = GetPressValue(RealTimeData(122), 1, False)  '右涡后

                Label49.Text = GetTempValue(RealTimeData(119), 1)    '冷却液温度
                Label48.Text = GetTempValue(RealTimeData(120), 1)    '右排温度
                Label34.Text = GetTempValue(RealTimeData(121), 1)    '右涡中温

                Label51.Text = GetLevelValue(RealTimeData(115))    '燃油液位
                Label50.Text = GetTempValue(RealTimeData(116), 1)

                Label59.Text = GetMonitorValue(RealTimeData(123), 1) & " L/h"
                ' The 32-bit total is built by CU16toInt32 from two registers, passing the higher
                ' index (125) first and the lower (124) second.
                Label52.Text = CU16toInt32(RealTimeData(125), RealTimeData(124)) & " L"
            End If

            ' Each input block uses a 15-entry stride in BigConfig_2500 (0, 15, ... 105), with its
            ' 10-long user name starting 5 entries after the mode entry.
            If (BigConfig_2500.ConfigList(0).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 5, 10, True)
                ' A mode of 0 publishes the user name to one slot in each of the five alarm name
                ' arrays; GetAlarmStr2 reads these arrays at the end of this tick.
                ShutDown_user(112) = LTemp : Trip_user(4) = LTemp : Alarm0_user(144) = LTemp : Brake_user(4) = LTemp : Reminder_user(32) = LTemp
                ' VB IIf evaluates both branches, so GetLanString runs even when the user name is
                ' used; an empty name falls back to the language table text.
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(0).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(0).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ' Any nonzero mode clears the five user slots, so an input switched away from mode
                ' 0 stops supplying its custom name to the alarm lists.
                ShutDown_user(112) = "" : Trip_user(4) = "" : Alarm0_user(144) = "" : Brake_user(4) = "" : Reminder_user(32) = ""
            End If
            Label56.Text = LTemp

            ' For each next input, every array slot moves up by one: ShutDown_user 113, Trip_user
            ' 5, Alarm0_user 145, Brake_user 5, Reminder_user 33.
            If (BigConfig_2500.ConfigList(15).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 20, 10, True)
                ShutDown_user(113) = LTemp : Trip_user(5) = LTemp : Alarm0_user(145) = LTemp : Brake_user(5) = LTemp : Reminder_user(33) = LTemp
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(15).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(15).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ShutDown_user(113) = "" : Trip_user(5) = "" : Alarm0_user(145) = "" : Brake_user(5) = "" : Reminder_user(33) = ""
            End If
            Label66.Text = LTemp

            If (BigConfig_2500.ConfigList(30).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 35, 10, True)
                ShutDown_user(114) = LTemp : Trip_user(6) = LTemp : Alarm0_user(146) = LTemp : Brake_user(6) = LTemp : Reminder_user(34) = LTemp
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(30).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(30).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ShutDown_user(114) = "" : Trip_user(6) = "" : Alarm0_user(146) = "" : Brake_user(6) = "" : Reminder_user(34) = ""
            End If
            Label55.Text = LTemp

            If (BigConfig_2500.ConfigList(45).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 50, 10, True)
                ShutDown_user(115) = LTemp : Trip_user(7) = LTemp : Alarm0_user(147) = LTemp : Brake_user(7) = LTemp : Reminder_user(35) = LTemp
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(45).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(45).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ShutDown_user(115) = "" : Trip_user(7) = "" : Alarm0_user(147) = "" : Brake_user(7) = "" : Reminder_user(35) = ""
            End If
            Label54.Text = LTemp

            If (BigConfig_2500.ConfigList(60).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 65, 10, True)
                ShutDown_user(116) = LTemp : Trip_user(8) = LTemp : Alarm0_user(148) = LTemp : Brake_user(8) = LTemp : Reminder_user(36) = LTemp
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(60).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(60).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ShutDown_user(116) = "" : Trip_user(8) = "" : Alarm0_user(148) = "" : Brake_user(8) = "" : Reminder_user(36) = ""
            End If
            Label53.Text = LTemp


            If (BigConfig_2500.ConfigList(75).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 80, 10, True)
                ShutDown_user(117) = LTemp : Trip_user(9) = LTemp : Alarm0_user(149) = LTemp : Brake_user(9) = LTemp : Reminder_user(37) = LTemp
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(75).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(75).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ShutDown_user(117) = "" : Trip_user(9) = "" : Alarm0_user(149) = "" : Brake_user(9) = "" : Reminder_user(37) = ""
            End If
            Label11.Text = LTemp

            If (BigConfig_2500.ConfigList(90).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 95, 10, True)
                ShutDown_user(118) = LTemp : Trip_user(10) = LTemp : Alarm0_user(150) = LTemp : Brake_user(10) = LTemp : Reminder_user(38) = LTemp
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(90).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(90).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ShutDown_user(118) = "" : Trip_user(10) = "" : Alarm0_user(150) = "" : Brake_user(10) = "" : Reminder_user(38) = ""
            End If
            Label37.Text = LTemp

            If (BigConfig_2500.ConfigList(105).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 110, 10, True)
                ShutDown_user(119) = LTemp : Trip_user(11) = LTemp : Alarm0_user(151) = LTemp : Brake_user(11) = LTemp : Reminder_user(39) = LTemp
                LTemp = IIf(Len(LTemp) < 1, GetLanString(BigConfig_2500.ConfigList(105).ModValue, Input_20_C, Input_20_TW, Input_20_E), LTemp)
            Else
                LTemp = GetLanString(BigConfig_2500.ConfigList(105).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                ShutDown_user(119) = "" : Trip_user(11) = "" : Alarm0_user(151) = "" : Brake_user(11) = "" : Reminder_user(39) = ""
            End If
            Label32.Text = LTemp

            ' These eight BigConfig_5000 blocks follow the same 15-entry stride starting at entry
            ' 2, but only feed the alarm name arrays and write no label.
            If (BigConfig_5000.ConfigList(2).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 7, 10, True)
                ShutDown_user(148) = LTemp : Trip_user(38) = LTemp : Alarm0_user(115) = LTemp : Brake_user(38) = LTemp : Reminder_user(48) = LTemp
            Else
                ShutDown_user(148) = "" : Trip_user(38) = "" : Alarm0_user(115) = "" : Brake_user(38) = "" : Reminder_user(48) = ""
            End If


            If (BigConfig_5000.ConfigList(17).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 22, 10, True)
                ShutDown_user(149) = LTemp : Trip_user(39) = LTemp : Alarm0_user(116) = LTemp : Brake_user(39) = LTemp : Reminder_user(49) = LTemp
            Else
                ShutDown_user(149) = "" : Trip_user(39) = "" : Alarm0_user(116) = "" : Brake_user(39) = "" : Reminder_user(49) = ""
            End If


            If (BigConfig_5000.ConfigList(32).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 37, 10, True)
                ShutDown_user(150) = LTemp : Trip_user(40) = LTemp : Alarm0_user(117) = LTemp : Brake_user(40) = LTemp : Reminder_user(50) = LTemp
            Else
                ShutDown_user(150) = "" : Trip_user(40) = "" : Alarm0_user(117) = "" : Brake_user(40) = "" : Reminder_user(50) = ""
            End If


            If (BigConfig_5000.ConfigList(47).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 52, 10, True)
                ShutDown_user(151) = LTemp : Trip_user(41) = LTemp : Alarm0_user(118) = LTemp : Brake_user(41) = LTemp : Reminder_user(51) = LTemp
            Else
                ShutDown_user(151) = "" : Trip_user(41) = "" : Alarm0_user(118) = "" : Brake_user(41) = "" : Reminder_user(51) = ""
            End If


            If (BigConfig_5000.ConfigList(62).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 67, 10, True)
                ShutDown_user(152) = LTemp : Trip_user(42) = LTemp : Alarm0_user(119) = LTemp : Brake_user(42) = LTemp : Reminder_user(52) = LTemp
            Else
                ShutDown_user(152) = "" : Trip_user(42) = "" : Alarm0_user(119) = "" : Brake_user(42) = "" : Reminder_user(52) = ""
            End If


            If (BigConfig_5000.ConfigList(77).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 82, 10, True)
                ShutDown_user(153) = LTemp : Trip_user(43) = LTemp : Alarm0_user(120) = LTemp : Brake_user(43) = LTemp : Reminder_user(53) = LTemp
            Else
                ShutDown_user(153) = "" : Trip_user(43) = "" : Alarm0_user(120) = "" : Brake_user(43) = "" : Reminder_user(53) = ""
            End If


            If (BigConfig_5000.ConfigList(92).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 97, 10, True)
                ShutDown_user(154) = LTemp : Trip_user(44) = LTemp : Alarm0_user(121) = LTemp : Brake_user(44) = LTemp : Reminder_user(54) = LTemp
            Else
                ShutDown_user(154) = "" : Trip_user(44) = "" : Alarm0_user(121) = "" : Brake_user(44) = "" : Reminder_user(54) = ""
            End If


            If (BigConfig_5000.ConfigList(107).ModValue = 0) Then
                LTemp = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 112, 10, True)
                ShutDown_user(155) = LTemp : Trip_user(45) = LTemp : Alarm0_user(122) = LTemp : Brake_user(45) = LTemp : Reminder_user(55) = LTemp
            Else
                ShutDown_user(155) = "" : Trip_user(45) = "" : Alarm0_user(122) = "" : Brake_user(45) = "" : Reminder_user(55) = ""
            End If


            '置入数字输入图片
            SetInputPic(RealTimeByteData(35), 1, PictureBox1)
            ' Input lamps take bits 1 to 8 of RealTimeByteData(35) in order; PictureBox41 and
            ' PictureBox42 sit between PictureBox5 and PictureBox6 for bits 6 and 7.
            SetInputPic(RealTimeByteData(35), 2, PictureBox2)
            SetInputPic(RealTimeByteData(35), 3, PictureBox3)
            SetInputPic(RealTimeByteData(35), 4, PictureBox4)
            SetInputPic(RealTimeByteData(35), 5, PictureBox5)
            SetInputPic(RealTimeByteData(35), 6, PictureBox41)
            SetInputPic(RealTimeByteData(35), 7, PictureBox42)
            SetInputPic(RealTimeByteData(35), 8, PictureBox6)

            ' Bit 0 of the same word, not used by the input lamps, switches the PictureBox13
            ' image.
            If (BitUshortN(RealTimeByteData(35), 0) = True) Then
                PictureBox13.Image = My.Resources.急停_合
            Else
                PictureBox13.Image = My.Resources.急停_断
            End If

            '数字 输出 BigConfig_3000.ConfigList, 0
            '------------------------------------------------------------------------------------------------------------------

            Label42.Text = GetLanString(BigConfig_3000.ConfigList(1).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            ' Output captions read every second BigConfig_3000 entry, from entry 1 up to entry 19,
            ' ten outputs in all.
            Label21.Text = GetLanString(BigConfig_3000.ConfigList(3).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label22.Text = GetLanString(BigConfig_3000.ConfigList(5).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label23.Text = GetLanString(BigConfig_3000.ConfigList(7).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label38.Text = GetLanString(BigConfig_3000.ConfigList(9).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label39.Text = GetLanString(BigConfig_3000.ConfigList(11).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label67.Text = GetLanString(BigConfig_3000.ConfigList(13).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label68.Text = GetLanString(BigConfig_3000.ConfigList(15).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label69.Text = GetLanString(BigConfig_3000.ConfigList(17).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label70.Text = GetLanString(BigConfig_3000.ConfigList(19).ModValue, Output_20_C, Output_20_TW, Output_20_E)

            ' Output lamps follow bits 0 to 9 of RealTimeByteData(37), in the same order as the
            ' caption labels above.
            SetOutputPic(RealTimeByteData(37), 0, PictureBox14)
            SetOutputPic(RealTimeByteData(37), 1, PictureBox15)
            SetOutputPic(RealTimeByteData(37), 2, PictureBox16)
            SetOutputPic(RealTimeByteData(37), 3, PictureBox17)
            SetOutputPic(RealTimeByteData(37), 4, PictureBox43)
            SetOutputPic(RealTimeByteData(37), 5, PictureBox44)
            SetOutputPic(RealTimeByteData(37), 6, PictureBox8)
            SetOutputPic(RealTimeByteData(37), 7, PictureBox9)
            SetOutputPic(RealTimeByteData(37), 8, PictureBox10)
            SetOutputPic(RealTimeByteData(37), 9, PictureBox11)

            ' Each output's pair of buttons is visible only when its configured value is 26; the
            ' button pair follows the same entry as its caption.
            If BigConfig_3000.ConfigList(1).ModValue = 26 Then
                Button1.Visible = True
                Button2.Visible = True
            Else
                Button1.Visible = False
                Button2.Visible = False
            End If
            If BigConfig_3000.ConfigList(3).ModValue = 26 Then
                Button3.Visible = True
                Button4.Visible = True
            Else
                Button3.Visible = False
                Button4.Visible = False
            End If
            If BigConfig_3000.ConfigList(5).ModValue = 26 Then
                Button5.Visible = True
                Button6.Visible = True
            Else
                Button5.Visible = False
                Button6.Visible = False
            End If
            If BigConfig_3000.ConfigList(7).ModValue = 26 Then
                Button7.Visible = True
                Button8.Visible = True
            Else
                Button7.Visible = False
                Button8.Visible = False
            End If

            If BigConfig_3000.ConfigList(9).ModValue = 26 Then
                Button9.Visible = True
                Button10.Visible = True
            Else
                Button9.Visible = False
                Button10.Visible = False
            End If
            If BigConfig_3000.ConfigList(11).ModValue = 26 Then
                Button11.Visible = True
                Button12.Visible = True
            Else
                Button11.Visible = False
                Button12.Visible = False
            End If

            ' From this output on the pairs are not consecutive: entries 13, 15, 17 and 19 map to
            ' Button13 to Button16 paired with Button17 to Button20.
            If BigConfig_3000.ConfigList(13).ModValue = 26 Then
                Button13.Visible = True
                Button17.Visible = True
            Else
                Button13.Visible = False
                Button17.Visible = False
            End If
            If BigConfig_3000.ConfigList(15).ModValue = 26 Then
                Button14.Visible = True
                Button18.Visible = True
            Else
                Button14.Visible = False
                Button18.Visible = False
            End If

            If BigConfig_3000.ConfigList(17).ModValue = 26 Then
                Button15.Visible = True
                Button19.Visible = True
            Else
                Button15.Visible = False
                Button19.Visible = False
            End If
            If BigConfig_3000.ConfigList(19).ModValue = 26 Then
                Button16.Visible = True
                Button20.Visible = True
            Else
                Button16.Visible = False
                Button20.Visible = False
            End If

            '累计 输出
            '-----------------------------------------------------------------------

            Label91.Text = Format(RealTimeData(152), "######0:") + Format(RealTimeData(153), "00:") + Format(RealTimeData(154), "00")
            ' Format "######0:" prints the whole value plus a colon and the next two parts are
            ' padded, so 1234, 5 and 7 become "1234:05:07".
            Label92.Text = RealTimeData(155)
            ' Each counter is a 32-bit value built from two registers (higher index first) and
            ' shown in tenths: 12345 becomes "1234.5".
            Label96.Text = Format(CU16toInt32(RealTimeData(157), RealTimeData(156)) / 10, "0.0")
            Label97.Text = Format(CU16toInt32(RealTimeData(159), RealTimeData(158)) / 10, "0.0")
            Label99.Text = Format(CU16toInt32(RealTimeData(161), RealTimeData(160)) / 10, "0.0")
            ' Same hours:minutes:seconds layout as Label91, taken from RealTimeData(164) to (166).
            Label90.Text = Format(RealTimeData(164), "######0:") + Format(RealTimeData(165), "00:") + Format(RealTimeData(166), "00")

            ' GroupBox3 is shown only when BigConfig_1900 entry 8 equals 1, and Label90 follows
            ' that visibility.
            GroupBox3.Visible = IIf(BigConfig_1900.ConfigList(8).ModValue = 1, True, False)
            Label90.Visible = GroupBox3.Visible

            '与电网
            '-----------------------------------------------------------------------

            SetOutputPic(RealTimeByteData(0), 11, PictureBox30)
            ' Mains lamps take bits 11, 10, 8 and 9 of RealTimeByteData(0) in that order.
            SetOutputPic(RealTimeByteData(0), 10, PictureBox31)
            SetOutputPic(RealTimeByteData(0), 8, PictureBox7)
            SetOutputPic(RealTimeByteData(0), 9, PictureBox45)

            ' The next four lamps follow bits 0 to 3 of RealTimeByteData(43).
            SetOutputPic(RealTimeByteData(43), 0, PictureBox46)
            SetOutputPic(RealTimeByteData(43), 1, PictureBox47)
            SetOutputPic(RealTimeByteData(43), 2, PictureBox48)
            SetOutputPic(RealTimeByteData(43), 3, PictureBox49)

            ' PictureBox50 reuses RealTimeByteData(0) at bit 0; PictureBox51 is not updated in
            ' this branch.
            SetOutputPic(RealTimeByteData(0), 0, PictureBox50)


            ' The lists are emptied every tick because GetAlarmStr2 adds to them; without this,
            ' entries would accumulate.
            List停机报警.Clear()

            List跳闸停机.Clear()

            List警告.Clear()

            List跳闸不停机.Clear()

            List指示.Clear()


            '警报信息

            GetAlarmStr2(List停机报警, RealTimeByteData, 1, 11, ShutDown_C, ShutDown_TW, ShutDown_E, ShutDown_user)
            ' Each list reads its own range of RealTimeByteData words (shutdown 1 to 11, trip 12
            ' to 15, warning 20 to 30, trip-without-stop 16 to 19, indication 31 to 34), using the
            ' user name arrays filled above.
            GetAlarmStr2(List跳闸停机, RealTimeByteData, 12, 15, Trip_C, Trip_TW, Trip_E, Trip_user)
            GetAlarmStr2(List警告, RealTimeByteData, 20, 30, Alarm0_C, Alarm0_TW, Alarm0_E, Alarm0_user)
            GetAlarmStr2(List跳闸不停机, RealTimeByteData, 16, 19, Brake_C, Brake_TW, Brake_E, Brake_user)
            GetAlarmStr2(List指示, RealTimeByteData, 31, 34, Reminder_C, Reminder_TW, Reminder_E, Reminder_user)

            ' An empty list hides both its header and its ListBox; the same rule holds for all
            ' five lists.
            If List停机报警.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                Label43.Visible = True
                ListBox1.Visible = True

                ' The ListBox is rebuilt only when its count differs or an item differs, so an
                ' unchanged alarm set leaves it untouched from tick to tick.
                If List停机报警.Count <> ListBox1.Items.Count Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(List停机报警.ToArray)

                Else
                    ' Counts are equal here, so indexing ListBox1.Items by lp stays within range.
                    For lp = 0 To List停机报警.Count - 1
                        If List停机报警.Item(lp) <> ListBox1.Items.Item(lp).ToString Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(List停机报警.ToArray)
                        End If
                    Next
                End If
                ' The header shows the localized caption followed by the alarm count, e.g. three
                ' alarms give "(3)".
                Label43.Text = LabelShutdown + "(" & List停机报警.Count & ")"
                ' Swapping the colours on each tick makes the header blink at the timer interval
                ' while alarms are present.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If

            End If

            ' Same show, rebuild and blink logic as the shutdown list, in purple.
            If List跳闸停机.Count = 0 Then
                Label29.Visible = False
                ListBox2.Visible = False
            Else
                Label29.Visible = True
                ListBox2.Visible = True
                If List跳闸停机.Count <> ListBox2.Items.Count Then
                    ListBox2.Items.Clear()
                    ListBox2.Items.AddRange(List跳闸停机.ToArray)

                Else
                    For lp = 0 To List跳闸停机.Count - 1
                        If List跳闸停机.Item(lp) <> ListBox2.Items.Item(lp).ToString Then
                            ListBox2.Items.Clear()
                            ListBox2.Items.AddRange(List跳闸停机.ToArray)
                        End If
                    Next
                End If
                Label29.Text = LabelTrip + "(" & List跳闸停机.Count & ")"
                If Label29.BackColor = Color.Purple Then
                    Label29.BackColor = Color.White
                    Label29.ForeColor = Color.Purple
                Else
                    Label29.BackColor = Color.Purple
                    Label29.ForeColor = Color.White
                End If

            End If

            ' Same logic for the trip-without-stop list, in olive.
            If List跳闸不停机.Count = 0 Then
                Label27.Visible = False
                ListBox3.Visible = False
            Else
                Label27.Visible = True
                ListBox3.Visible = True
                If List跳闸不停机.Count <> ListBox3.Items.Count Then
                    ListBox3.Items.Clear()
                    ListBox3.Items.AddRange(List跳闸不停机.ToArray)

                Else
                    For lp = 0 To List跳闸不停机.Count - 1
                        If List跳闸不停机.Item(lp) <> ListBox3.Items.Item(lp).ToString Then
                            ListBox3.Items.Clear()
                            ListBox3.Items.AddRange(List跳闸不停机.ToArray)
                        End If
                    Next
                End If
                Label27.Text = LabelClosemains + "(" & List跳闸不停机.Count & ")"
                If Label27.BackColor = Color.Olive Then
                    Label27.BackColor = Color.White
                    Label27.ForeColor = Color.Olive
                Else
                    Label27.BackColor = Color.Olive
                    Label27.ForeColor = Color.White
                End If

            End If

            ' Same logic for the warning list.
            If List警告.Count = 0 Then
                Label46.Visible = False
                ListBox4.Visible = False
            Else
                Label46.Visible = True
                ListBox4.Visible = True
                If List警告.Count <> ListBox4.Items.Count Then
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(List警告.ToArray)

                Else
                    For lp = 0 To List警告.Count - 1
                        If List警告.Item(lp) <> ListBox4.Items.Item(lp).ToString Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(List警告.ToArray)
                        End If
                    Next
                End If
                Label46.Text = LabelAlarm + "(" & List警告.Count & ")"
                ' The warning header toggles only its background between yellow and white; the
                ' text stays black in both states.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If
            End If

            ' Same logic for the indication list, in lime green.
            If List指示.Count = 0 Then
                Label28.Visible = False
                ListBox5.Visible = False
            Else
                Label28.Visible = True
                ListBox5.Visible = True
                If List指示.Count <> ListBox5.Items.Count Then
                    ListBox5.Items.Clear()
                    ListBox5.Items.AddRange(List指示.ToArray)

                Else
                    For lp = 0 To List指示.Count - 1
                        If List指示.Item(lp) <> ListBox5.Items.Item(lp).ToString Then
                            ListBox5.Items.Clear()
                            ListBox5.Items.AddRange(List指示.ToArray)
                        End If
                    Next
                End If
                Label28.Text = LabelIndication + "(" & List指示.Count & ")"
                If Label28.BackColor = Color.LimeGreen Then
                    Label28.BackColor = Color.White
                    Label28.ForeColor = Color.LimeGreen
                Else
                    Label28.BackColor = Color.LimeGreen
                    Label28.ForeColor = Color.White
                End If
            End If

        End If
    End Sub

End Class
