' Refreshes the generator status form on each Timer1 tick from real-time arrays and configuration
' tables that are filled elsewhere. When communication has failed (ComData_Err) or ComStyle is 4,
' every reading is replaced by a placeholder or a gray/off image, the alarm lists are hidden and
' Panel2 is disabled. Otherwise it formats RealTimeData values and RealTimeByteData bits into
' labels, picture boxes and the shutdown and alarm lists, using BigConfig_2000, BigConfig_2300 and
' BigConfig_2400 to enable sensors and name the inputs and outputs. Some parts persist between
' ticks: the list boxes keep their items, and the alarm headers alternate colors, so successive
' ticks produce a blink.
Imports NorleNix.Language
Imports NorleNix.Edit
Imports NorleNix
Partial Public Class Frm_GenStatus_3020
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' VB `Or` evaluates both operands. Either a communication error or ComStyle 4 sends the
        ' form to the placeholder state, so stale readings from the last good poll are not left on
        ' screen.
        If ComData_Err Or ComStyle = 4 Then
            Label9.Text = "- - -"
            Label10.Text = "- - -"
            Label11.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"
            Label1.Text = "- - -"
            Label35.Text = "- - -"
            ' Input and output captions fall back to the InputStr/OutputStr entries, because the
            ' configured names are only looked up while data is valid.
            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            Label54.Text = InputStr(3)
            Label50.Text = InputStr(4)
            ' PictureBox41 is reset here, but the data branch never sets it. It stays off until
            ' something else changes it.
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox41.Image = My.Resources.开关_断
            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            Label23.Text = OutputStr(3)
            Label49.Text = OutputStr(4)
            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight
            PictureBox5.Image = My.Resources.Green_Ulight
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"
            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox32.Image = My.Resources.Green_Ulight
            ' These placeholder patterns match the shapes produced by the date and time formatting
            ' in the data branch.
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"
            ' The shutdown and alarm headers and lists are hidden, not cleared. Their old items
            ' remain in the list boxes and are compared against fresh data once communication
            ' returns.
            Label43.Visible = False
            ListBox1.Visible = False
            Label46.Visible = False
            ListBox4.Visible = False
            Panel2.Enabled = False
            PictureBox10.Image = My.Resources.load_gray
            PictureBox11.Image = My.Resources.mains_CO_gray
            PictureBox12.Image = My.Resources.gem_CO_gray
            PictureBox18.Image = My.Resources.main_gray
            PictureBox19.Image = My.Resources.gen_gray
            PictureBox38.Image = My.Resources.Load_6110_Gray
            PictureBox37.Image = My.Resources.Close
            PictureBox36.Image = My.Resources.Open
            PictureBox34.Image = My.Resources.gen_gray
            ' The control button images are restored to their plain images while the panel holding
            ' the controls is disabled.
            PictureBox6.Image = My.Resources._auto_hand
            PictureBox7.Image = My.Resources.start
            PictureBox8.Image = My.Resources._open_close
            PictureBox9.Image = My.Resources._stop
            PictureBox20.Image = My.Resources.Led_Q_gray
            PictureBox21.Image = My.Resources.Led_Q_gray
            PictureBox22.Image = My.Resources.Led_Q_gray
            ' The status labels are hidden here. The data branch makes Label36 and Label30 visible
            ' again unconditionally, while Label48 and Label45 are shown only for certain state
            ' codes.
            Label36.Visible = False
            Label30.Visible = False
            Label48.Visible = False
            Label45.Visible = False
        Else
            ' Speed and the two voltages are formatted by GetMonitorValue, with the second
            ' argument passed through unchanged. Only the unit suffix is added here.
            Label9.Text = GetMonitorValue(RealTimeData(23), -1) & " r/min"
            Label10.Text = GetMonitorValue(RealTimeData(24), 1) & " V"
            Label11.Text = GetMonitorValue(RealTimeData(25), 1) & " V"
            ' Each of the three sensor blocks follows the same pattern. When BitUshortN returns
            ' True for word 19 with that block's index (13, 14, 15), both the caption and the
            ' value label are disabled and the value shows "- - -"; otherwise the value is read
            ' from the matching RealTimeData slot.
            If BitUshortN(RealTimeByteData(19), 13) = True Then
                Label27.Enabled = False
                Label32.Enabled = False
                Label32.Text = "- - -"
            Else
                Label27.Enabled = True
                Label32.Enabled = True
                Label32.Text = GetTempValue(RealTimeData(17), 0)
            End If

            If BitUshortN(RealTimeByteData(19), 14) = True Then
                Label28.Enabled = False
                Label33.Enabled = False
                Label33.Text = "- - -"
            Else
                Label28.Enabled = True
                Label33.Enabled = True
                Label33.Text = GetPressValue(RealTimeData(19), 0)
            End If
            ' The level block has a second gate. Even when the index-15 check is False,
            ' ConfigList(67) = 0 disables the level display.
            If BitUshortN(RealTimeByteData(19), 15) = True Then
                Label29.Enabled = False
                Label34.Enabled = False
                Label34.Text = "- - -"
                Label1.Text = "- - -"
            Else
                If (BigConfig_2000.ConfigList(67).IndataValue = 0) Then
                    Label29.Enabled = False
                    Label34.Enabled = False
                    Label34.Text = "- - -"
                    Label1.Text = "- - -"
                Else
                    Label29.Enabled = True
                    Label34.Enabled = True
                    Label34.Text = GetLevelValue(RealTimeData(21))
                    If (BigConfig_2000.ConfigList(75).IndataValue = 1) Then
                        ' The volume is the level value scaled by ConfigList(76) as a percentage
                        ' and rounded by the "0" format. For example, level 50 with ConfigList(76)
                        ' = 200 gives 50 * 200 / 100 = 100, shown as "100L". It is shown only when
                        ' ConfigList(75) is 1.
                        Label1.Text = (RealTimeData(21) * BigConfig_2000.ConfigList(76).IndataValue / 100).ToString("0") & "L"
                    Else
                        Label1.Text = "- - -"
                    End If
                End If
            End If


            ' This test is the inverse of the level gate above. With ConfigList(67) = 0, the
            ' fourth input (Label54/PictureBox4) is enabled and the level display is disabled;
            ' with any other value, the reverse holds.
            If (BigConfig_2000.ConfigList(67).IndataValue = 0) Then
                Label54.Enabled = True
                PictureBox4.Enabled = True
            Else
                Label54.Enabled = False
                PictureBox4.Enabled = False
            End If


            ' An exact match on the controller model string selects the ModValue fields with the
            ' _10 string tables. Any other model uses IndataValue with the _20 tables. In both
            ' cases GetLanString picks from Chinese, Traditional Chinese and English tables.
            If (ContrConfigName = "HGM4010N/NC/CAN") Then
                Label56.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(0).ModValue, ParaSet_3020.Input_10_C, ParaSet_3020.Input_10_TW, ParaSet_3020.Input_10_E)
                Label66.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(3).ModValue, ParaSet_3020.Input_10_C, ParaSet_3020.Input_10_TW, ParaSet_3020.Input_10_E)
                Label55.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(6).ModValue, ParaSet_3020.Input_10_C, ParaSet_3020.Input_10_TW, ParaSet_3020.Input_10_E)
                Label54.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(9).ModValue, ParaSet_3020.Input_10_C, ParaSet_3020.Input_10_TW, ParaSet_3020.Input_10_E)
            Else
                Label56.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(0).IndataValue, ParaSet_3020.Input_20_C, ParaSet_3020.Input_20_TW, ParaSet_3020.Input_20_E)
                Label66.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(3).IndataValue, ParaSet_3020.Input_20_C, ParaSet_3020.Input_20_TW, ParaSet_3020.Input_20_E)
                Label55.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(6).IndataValue, ParaSet_3020.Input_20_C, ParaSet_3020.Input_20_TW, ParaSet_3020.Input_20_E)
                Label54.Text = NorleNix.SharedFun.GetLanString(BigConfig_2300.ConfigList(9).IndataValue, ParaSet_3020.Input_20_C, ParaSet_3020.Input_20_TW, ParaSet_3020.Input_20_E)
            End If

            ' All four input images are driven from word 15 at indexes 1 to 4. Index 0 is not used
            ' for inputs.
            SetInputPic(RealTimeByteData(15), 1, PictureBox1)
            SetInputPic(RealTimeByteData(15), 2, PictureBox2)
            SetInputPic(RealTimeByteData(15), 3, PictureBox3)
            SetInputPic(RealTimeByteData(15), 4, PictureBox4)

            ' The output captions use entries 1, 3, 5 and 7 of BigConfig_2400, chosen by the same
            ' model test as the inputs.
            If (ContrConfigName = "HGM4010N/NC/CAN") Then
                Label42.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(1).ModValue, ParaSet_3020.Output_10_C, ParaSet_3020.Output_10_TW, ParaSet_3020.Output_10_E)
                Label21.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(3).ModValue, ParaSet_3020.Output_10_C, ParaSet_3020.Output_10_TW, ParaSet_3020.Output_10_E)
                Label22.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(5).ModValue, ParaSet_3020.Output_10_C, ParaSet_3020.Output_10_TW, ParaSet_3020.Output_10_E)
                Label23.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(7).ModValue, ParaSet_3020.Output_10_C, ParaSet_3020.Output_10_TW, ParaSet_3020.Output_10_E)
            Else
                Label42.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(1).IndataValue, ParaSet_3020.Output_20_C, ParaSet_3020.Output_20_TW, ParaSet_3020.Output_20_E)
                Label21.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(3).IndataValue, ParaSet_3020.Output_20_C, ParaSet_3020.Output_20_TW, ParaSet_3020.Output_20_E)
                Label22.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(5).IndataValue, ParaSet_3020.Output_20_C, ParaSet_3020.Output_20_TW, ParaSet_3020.Output_20_E)
                Label23.Text = NorleNix.SharedFun.GetLanString(BigConfig_2400.ConfigList(7).IndataValue, ParaSet_3020.Output_20_C, ParaSet_3020.Output_20_TW, ParaSet_3020.Output_20_E)
            End If

            ' isOutput is set just before the SetOutputPic calls and is never cleared in this
            ' method.
            isOutput = True

            ' The output images use word 16 at indexes 2 to 5, plus index 0 for PictureBox39. The
            ' three images below use word 17 at indexes 2 to 4.
            SetOutputPic(RealTimeByteData(16), 2, PictureBox14)
            SetOutputPic(RealTimeByteData(16), 3, PictureBox15)
            SetOutputPic(RealTimeByteData(16), 4, PictureBox16)
            SetOutputPic(RealTimeByteData(16), 5, PictureBox17)
            SetOutputPic(RealTimeByteData(16), 0, PictureBox39)
            ' Two registers are joined as high * 10000 + low before the remaining parts are
            ' appended. For example, slots 45 to 48 holding 12, 3456, 7 and 8 give "123456:7:8".
            ' Label92 joins slots 49 and 50 the same way.
            Label91.Text = (RealTimeData(45) * 10000 + RealTimeData(46)).ToString & ":" & RealTimeData(47) & ":" & RealTimeData(48)
            Label92.Text = (RealTimeData(49) * 10000 + RealTimeData(50)).ToString
            SetOutputPic(RealTimeByteData(17), 2, PictureBox30)
            SetOutputPic(RealTimeByteData(17), 3, PictureBox31)
            SetOutputPic(RealTimeByteData(17), 4, PictureBox32)
            ' Label45 is shown only for state codes 0 and 1. It gets the translated state text
            ' followed by the seconds value from slot 44.
            Select Case RealTimeData(43)
                Case 0, 1
                    Label45.Visible = True
                    Label45.Text = NorleNix.SharedFun.GetLanString(RealTimeData(43), ParaSet_3020.MainStatus_C, ParaSet_3020.MainStatus_TW, ParaSet_3020.MainStatus_E) & "   " & RealTimeData(44) & "s"
                Case Else
                    Label45.Visible = False
            End Select


            ' Each date part takes the last two characters of its value's text, converts them with
            ' Val and pads them to two digits. For example, 24, 5 and 9 give "2024-05-09", and 124
            ' would also yield "24". Slot 77 is appended raw in parentheses.
            Label118.Text = ("20") & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(74), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(75), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(76), 2)), "00") & "(" & RealTimeData(77) & ")"
            Label120.Text = Format(Val(Microsoft.VisualBasic.Right(RealTimeData(78), 2)), "00") & ":" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(79), 2)), "00") & ":" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(80), 2)), "00")
            ' The voltages are stored in tenths. For example, a raw 245 is shown as "V 24.5".
            Label15.Text = "V " & Format(RealTimeData(53) / 10, "0.0")
            Label20.Text = "V " & Format(RealTimeData(54) / 10, "0.0")
            Label24.Text = ("20") & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(81), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(82), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(83), 2)), "00")
            ' Both lists are rebuilt from scratch on every tick. Shutdowns come from words 1 and
            ' 2, and alarms from words 8 and 9, each scanning indexes 0 to 15 against its own text
            ' table.
            ShutDownList.Clear()
            AlarmList.Clear()
            GetAlarmStr(ShutDownList, RealTimeByteData(1), 0, 15, ParaSet_3020.ShutDown1_C, ParaSet_3020.ShutDown1_TW, ParaSet_3020.ShutDown1_E)
            GetAlarmStr(ShutDownList, RealTimeByteData(2), 0, 15, ParaSet_3020.ShutDown2_C, ParaSet_3020.ShutDown2_TW, ParaSet_3020.ShutDown2_E)
            GetAlarmStr(AlarmList, RealTimeByteData(8), 0, 15, ParaSet_3020.Alarm1_C, ParaSet_3020.Alarm1_TW, ParaSet_3020.Alarm1_E)
            GetAlarmStr(AlarmList, RealTimeByteData(9), 0, 15, ParaSet_3020.Alarm2_C, ParaSet_3020.Alarm2_TW, ParaSet_3020.Alarm2_E)
            If ShutDownList.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                Dim i As Integer
                Label43.Visible = True
                ListBox1.Visible = True
                ' The list box is repopulated only when the count or any item text differs. This
                ' keeps an unchanged list from being cleared and refilled on every tick. After a
                ' rebuild inside the loop, the later comparisons run against the new items and
                ' match, so at most one rebuild happens per tick.
                If ShutDownList.Count <> ListBox1.Items.Count Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(ShutDownList.ToArray)
                Else
                    For i = 0 To ShutDownList.Count - 1
                        If ShutDownList.Item(i) <> ListBox1.Items.Item(i).ToString Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(ShutDownList.ToArray)
                        End If
                    Next
                End If

                Label43.Text = LabelShutdown & "(" & ShutDownList.Count & ")"
                ' The header swaps between red-on-white and white-on-red each time this runs. The
                ' shutdown header therefore flashes at the timer interval for as long as any
                ' shutdown is active.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If

            End If
            If AlarmList.Count = 0 Then
                Label46.Visible = False
                ListBox4.Visible = False
            Else
                Dim i As Integer
                Label46.Visible = True
                ListBox4.Visible = True
                If AlarmList.Count <> ListBox4.Items.Count Then
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(AlarmList.ToArray)
                Else
                    For i = 0 To AlarmList.Count - 1
                        If AlarmList.Item(i) <> ListBox4.Items.Item(i).ToString Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(AlarmList.ToArray)
                        End If
                    Next
                End If
                Label46.Text = LabelAlarm & "(" & AlarmList.Count & ")"
                ' The alarm header flashes the same way, alternating yellow and white backgrounds
                ' while the text stays black.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If

            End If

            Panel2.Enabled = True
            ' The load image turns green if either index 12 or index 13 of word 0 is set. Neither
            ' earlier block sets it gray, so the combined check further down supplies gray when
            ' both are clear. Moving that check above these blocks would leave the load image
            ' stuck on its last color.
            If BitUshortN(RealTimeByteData(0), 12) = True Then
                PictureBox11.Image = My.Resources.mains_CO_green
                PictureBox10.Image = My.Resources.load_green
            Else
                PictureBox11.Image = My.Resources.mains_CO_gray
            End If

            If BitUshortN(RealTimeByteData(0), 13) = True Then
                PictureBox12.Image = My.Resources.gen_CO_green
                PictureBox10.Image = My.Resources.load_green
                PictureBox38.Image = My.Resources.Load_6110_Green
            Else
                PictureBox38.Image = My.Resources.Load_6110_Gray
                PictureBox12.Image = My.Resources.gem_CO_gray
            End If
            If BitUshortN(RealTimeByteData(0), 12) = False And BitUshortN(RealTimeByteData(0), 13) = False Then
                PictureBox10.Image = My.Resources.load_gray
            End If
            ' The mains image follows word 17 at index 1. Both generator images follow word 18 at
            ' index 0.
            If BitUshortN(RealTimeByteData(17), 1) = True Then
                PictureBox18.Image = My.Resources.mains_green
            Else
                PictureBox18.Image = My.Resources.main_gray
            End If
            If BitUshortN(RealTimeByteData(18), 0) = True Then
                PictureBox19.Image = My.Resources.gen_green
                PictureBox34.Image = My.Resources.gen_green
            Else
                PictureBox19.Image = My.Resources.gen_gray
                PictureBox34.Image = My.Resources.gen_gray
            End If
            ' The three indicators use indexes 9, 10 and 11 of word 0, and each shows red when set
            ' and gray when clear.
            If BitUshortN(RealTimeByteData(0), 9) = True Then
                PictureBox20.Image = My.Resources.Led_Q_red
            Else
                PictureBox20.Image = My.Resources.Led_Q_gray
            End If
            If BitUshortN(RealTimeByteData(0), 10) = True Then
                PictureBox21.Image = My.Resources.Led_Q_red
            Else
                PictureBox21.Image = My.Resources.Led_Q_gray
            End If
            If BitUshortN(RealTimeByteData(0), 11) = True Then
                PictureBox22.Image = My.Resources.Led_Q_red
            Else
                PictureBox22.Image = My.Resources.Led_Q_gray
            End If
            Label36.Visible = True
            ' For ATS state 0, only the translated text is shown. Any other state also appends the
            ' seconds from slot 42, but only when that value is nonzero.
            Select Case RealTimeData(41)
                Case 0
                    Label36.Text = NorleNix.SharedFun.GetLanString(RealTimeData(41), ParaSet_3020.ATSStatus_C, ParaSet_3020.ATSStatus_TW, ParaSet_3020.ATSStatus_E)
                Case Else
                    If (RealTimeData(42) = 0) Then
                        Label36.Text = NorleNix.SharedFun.GetLanString(RealTimeData(41), ParaSet_3020.ATSStatus_C, ParaSet_3020.ATSStatus_TW, ParaSet_3020.ATSStatus_E)
                    Else
                        Label36.Text = NorleNix.SharedFun.GetLanString(RealTimeData(41), ParaSet_3020.ATSStatus_C, ParaSet_3020.ATSStatus_TW, ParaSet_3020.ATSStatus_E) & "   " & RealTimeData(42) & "s"

                    End If
            End Select

            Label30.Visible = True
            ' Generator states 0, 8, 9 and 14 never show a countdown. Other states append the
            ' seconds from slot 38 when it is nonzero.
            Select Case RealTimeData(37)
                Case 0, 8, 9, 14
                    Label30.Text = NorleNix.SharedFun.GetLanString(RealTimeData(37), ParaSet_3020.GensStatus_C, ParaSet_3020.GensStatus_TW, ParaSet_3020.GensStatus_E)
                Case Else
                    If (RealTimeData(38) <> 0) Then
                        Label30.Text = NorleNix.SharedFun.GetLanString(RealTimeData(37), ParaSet_3020.GensStatus_C, ParaSet_3020.GensStatus_TW, ParaSet_3020.GensStatus_E) & "   " & RealTimeData(38) & "s"
                    Else
                        Label30.Text = NorleNix.SharedFun.GetLanString(RealTimeData(37), ParaSet_3020.GensStatus_C, ParaSet_3020.GensStatus_TW, ParaSet_3020.GensStatus_E)
                    End If

            End Select

            ' Label48 is visible only for remote-start states 0 and 1. The seconds from slot 40
            ' are appended when nonzero, and any other state hides the label.
            Select Case RealTimeData(39)
                Case 0, 1
                    Label48.Visible = True
                    If (RealTimeData(40) = 0) Then
                        Label48.Text = NorleNix.SharedFun.GetLanString(RealTimeData(39), ParaSet_3020.RemoteStartStatus_C, ParaSet_3020.RemoteStartStatus_TW, ParaSet_3020.RemoteStartStatus_E)
                    Else
                        Label48.Text = NorleNix.SharedFun.GetLanString(RealTimeData(39), ParaSet_3020.RemoteStartStatus_C, ParaSet_3020.RemoteStartStatus_TW, ParaSet_3020.RemoteStartStatus_E) & "   " & RealTimeData(40) & "s"

                    End If
                Case Else
                    Label48.Visible = False
            End Select
        End If
    End Sub

End Class
