' Refreshes the generator status form on every timer tick from the shared real-time buffers
' (RealTimeData, RealTimeData1, RealTimeByteData) and the configuration lists BigConfig_1000 and
' BigConfig_2000. When ComData_Err is set, the value labels are reset to placeholders, input and
' output names fall back to InputStr and OutputStr, indicators switch to their gray or off images
' and the alarm panels are hidden, so stale readings do not stay on screen. Otherwise the same
' controls are filled from the buffers, and configuration values decide which fields appear and
' which name tables are used. ShutDownList and AlarmList are cleared and rebuilt on each tick
' before they are shown in the two list boxes.
Imports NorleNix.ResourcesLan
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Image
Imports NorleNix.Define
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports NorleNix.Mod_QRcode
Imports ThoughtWorks.QRCode.Codec


Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Timer1 tick and reads the buffers as they are at that moment. It writes nothing
    ''' back to them except BarCode and the two alarm lists.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Both branches set mostly the same controls. PictureBox13, PictureBox35, PictureBox39,
        ' GroupBox11 and Label72, Label74 and Label75 are set only in the data branch, so they
        ' keep their last state while ComData_Err is set.
        If ComData_Err Then
            Label9.Text = "- - -"
            Label10.Text = "- - -"
            Label11.Text = "- - -"
            SetInitEngineStrongInfo()

            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"

            ' The serial text and BarCode are emptied and printing is disabled, so Btn_print is
            ' only usable after a serial has been read in the data branch.
            TextBox1.Text = ""
            BarCode = ""
            Btn_print.Enabled = False

            ' Input names revert to InputStr entries 0 to 4, in the same label order that the data
            ' branch uses with configuration items 58 to 66.
            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            Label54.Text = InputStr(3)
            Label53.Text = InputStr(4)

            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断

            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            Label23.Text = OutputStr(3)

            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight

            ' All eight buttons are hidden. The data branch shows them in pairs, one pair for each
            ' output.
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Button7.Visible = False
            Button8.Visible = False

            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"

            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox32.Image = My.Resources.Green_Ulight

            ' The placeholders follow the shape of the date and time strings built for Label118
            ' and Label120 in the data branch.
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"

            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"

            Label43.Visible = False
            ListBox1.Visible = False

            Label46.Visible = False
            ListBox4.Visible = False

            ' Panel2 is disabled while there is no data and is enabled again near the end of the
            ' data branch.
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

            PictureBox6.Image = My.Resources._auto
            PictureBox7.Image = My.Resources.start
            PictureBox8.Image = My.Resources.manual
            PictureBox9.Image = My.Resources._stop

            PictureBox20.Image = My.Resources.Led_Q_gray
            PictureBox21.Image = My.Resources.Led_Q_gray
            PictureBox22.Image = My.Resources.Led_Q_gray

            Label30.Visible = False

        Else
            Dim SolarSN As String : SolarSN = ""
            Dim SolarSN1 As String : SolarSN1 = ""
            Dim SolarSN2 As String : SolarSN2 = ""

            ' Each ID word is padded to exactly four hex digits by prefixing zeros and keeping the
            ' rightmost four, and the higher index of each pair comes first. For example,
            ' Module_ID(1)=&H1A and Module_ID(0)=&H2B3C give "001A2B3C". The three pairs together
            ' make a 24-character serial.
            SolarSN = Microsoft.VisualBasic.Right("0000" + Hex(Module_ID(1)), 4) + Microsoft.VisualBasic.Right("0000" + Hex(Module_ID(0)), 4)
            SolarSN1 = Microsoft.VisualBasic.Right("0000" + Hex(Module_ID(3)), 4) + Microsoft.VisualBasic.Right("0000" + Hex(Module_ID(2)), 4)
            SolarSN2 = Microsoft.VisualBasic.Right("0000" + Hex(Module_ID(5)), 4) + Microsoft.VisualBasic.Right("0000" + Hex(Module_ID(4)), 4)
            TextBox1.Text = SolarSN + SolarSN1 + SolarSN2
            ' BarCode is kept equal to the text box. Printing is enabled only in this branch, once
            ' the serial has been filled in.
            BarCode = TextBox1.Text
            Btn_print.Enabled = True

            ' The units are appended here, not by GetMonitorValue. The second argument differs
            ' between the speed reading and the two voltage readings.
            Label9.Text = GetMonitorValue(RealTimeData(23), -1, False) + " r/min"

            Label10.Text = GetMonitorValue(RealTimeData(24), 1, False) + " V"

            Label11.Text = GetMonitorValue(RealTimeData(25), 1, False) + " V"

            ' Item 0 of BigConfig_2000 gates the GroupBox11 readings. A value of zero disables the
            ' group and resets it through SetInitEngineStrongInfo; any other value fills it from
            ' RealTimeData words 58 to 69 and RealTimeData1.
            If BigConfig_2000.ConfigList(0).ModValue = 0 Then
                GroupBox11.Enabled = False
                SetInitEngineStrongInfo()
            Else
                GroupBox11.Enabled = True

                Label1.Text = GetPressValue(RealTimeData(60), 1, False, -1)
                Label2.Text = GetPressValue(RealTimeData(61), 1, False, -1)
                Label6.Text = GetPressValue(RealTimeData(65), 1, False, -1)

                Label4.Text = GetTempValue(RealTimeData(63), 1)
                Label5.Text = GetTempValue(RealTimeData(64), 1)
                Label38.Text = GetLevelValue(RealTimeData(58))
                Label3.Text = GetTempValue(RealTimeData(62), 1)
                Label40.Text = GetTempValue(RealTimeData(59), 1)

                Label7.Text = GetMonitorValue(RealTimeData(66), 1, False) + " L/h" 'H/M10 ADD
                ' The total is built by CU16toInt32 from words 69 and 68, passed in that order.
                Label8.Text = CU16toInt32(RealTimeData(69), RealTimeData(68), False, -1) & " L"

                ' Word 50 is shown on Label15 divided by ten, so 45 displays as "V 4.5". Below 45
                ' these fourteen labels are hidden; at 45 or above all of them are shown.
                If RealTimeData(50) < 45 Then
                    Label31.Visible = False
                    Label36.Visible = False
                    Label51.Visible = False

                    Label44.Visible = False
                    Label57.Visible = False
                    Label47.Visible = False
                    Label49.Visible = False

                    Label35.Visible = False
                    Label41.Visible = False
                    Label52.Visible = False

                    Label45.Visible = False
                    Label58.Visible = False
                    Label48.Visible = False
                    Label50.Visible = False
                Else
                    Label31.Visible = True
                    Label36.Visible = True
                    Label51.Visible = True

                    Label44.Visible = True
                    Label57.Visible = True
                    Label47.Visible = True
                    Label49.Visible = True

                    Label35.Visible = True
                    Label41.Visible = True
                    Label52.Visible = True

                    Label45.Visible = True
                    Label58.Visible = True
                    Label48.Visible = True
                    Label50.Visible = True
                End If

                ' These labels are filled even when they are hidden, so they already hold current
                ' values when word 50 reaches the threshold.
                Label35.Text = GetPressValueU(RealTimeData1(2), 1, False, -1)
                Label41.Text = GetMonitorValue(RealTimeData1(5), 1, False) + "%"
                Label52.Text = GetMonitorValue(RealTimeData1(6), 1, False) + "%"

                Label45.Text = GetMonitorValueU(RealTimeData1(3), -1, False) + "%"
                Label58.Text = GetMonitorValueU(RealTimeData1(4), -1, False) + "%"

                Label48.Text = GetMonitorValue(RealTimeData1(7), 2, False) 'SoC
                Label50.Text = GetMonitorValue(RealTimeData1(8), -1, False) + "CA" 'SoH
            End If

            ' Items 81, 82 and 83 of BigConfig_1000 each gate one reading. A zero shows the
            ' placeholder instead of the value from words 17, 19 or 21.
            If BigConfig_1000.ConfigList(81).ModValue = 0 Then   'param No.1000 item81   display hide
                Label32.Text = "- - -"
            Else                                              'display enble
                Label32.Text = GetTempValue(RealTimeData(17), 0)
            End If
            If BigConfig_1000.ConfigList(82).ModValue = 0 Then 'param No.1000 item82 disaplay hide
                Label33.Text = "- - -"
            Else
                Label33.Text = GetPressValue(RealTimeData(19), 0, False, -1)
            End If
            If BigConfig_1000.ConfigList(83).ModValue = 0 Then 'param No.1000 item83
                Label34.Text = "- - -"
            Else
                Label34.Text = GetLevelValue(RealTimeData(21))
            End If

            ' Only the exact name "HGM6110LT" selects the _10 name tables; any other controller
            ' name uses the _20 tables. The input names are looked up from every second item, 58
            ' through 66.
            If ContrConfigName = "HGM6110LT" Then
                Label56.Text = GetLanString(BigConfig_1000.ConfigList(58).ModValue, Input_10_C, Input_10_TW, Input_10_E)   'param No.1000 item 58
                Label66.Text = GetLanString(BigConfig_1000.ConfigList(60).ModValue, Input_10_C, Input_10_TW, Input_10_E)
                Label55.Text = GetLanString(BigConfig_1000.ConfigList(62).ModValue, Input_10_C, Input_10_TW, Input_10_E)
                Label54.Text = GetLanString(BigConfig_1000.ConfigList(64).ModValue, Input_10_C, Input_10_TW, Input_10_E)
                Label53.Text = GetLanString(BigConfig_1000.ConfigList(66).ModValue, Input_10_C, Input_10_TW, Input_10_E)
            Else
                Label56.Text = GetLanString(BigConfig_1000.ConfigList(58).ModValue, Input_20_C, Input_20_TW, Input_20_E)    'param No.1000 item 58
                Label66.Text = GetLanString(BigConfig_1000.ConfigList(60).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                Label55.Text = GetLanString(BigConfig_1000.ConfigList(62).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                Label54.Text = GetLanString(BigConfig_1000.ConfigList(64).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                Label53.Text = GetLanString(BigConfig_1000.ConfigList(66).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            End If

            ' Bits 1 to 5 of status byte 6 drive the five input pictures. Bit 0 of the same byte
            ' drives the PictureBox13 image that follows.
            SetInputPic(RealTimeByteData(6), 1, PictureBox1)
            SetInputPic(RealTimeByteData(6), 2, PictureBox2)
            SetInputPic(RealTimeByteData(6), 3, PictureBox3)
            SetInputPic(RealTimeByteData(6), 4, PictureBox4)
            SetInputPic(RealTimeByteData(6), 5, PictureBox5)

            If BitByteN(RealTimeByteData(6), 0) Then
                PictureBox13.Image = My.Resources.急停_断
            Else
                PictureBox13.Image = My.Resources.急停_合
            End If

            ' Output names come from items 52 to 55, with the same choice between the _10 and _20
            ' tables as the inputs.
            If ContrConfigName = "HGM6110LT" Then   'HGM6110
                Label42.Text = GetLanString(BigConfig_1000.ConfigList(52).ModValue, Output_10_C, Output_10_TW, Output_10_E)
                Label21.Text = GetLanString(BigConfig_1000.ConfigList(53).ModValue, Output_10_C, Output_10_TW, Output_10_E)
                Label22.Text = GetLanString(BigConfig_1000.ConfigList(54).ModValue, Output_10_C, Output_10_TW, Output_10_E)
                Label23.Text = GetLanString(BigConfig_1000.ConfigList(55).ModValue, Output_10_C, Output_10_TW, Output_10_E)
            Else   'HGM6120,HGM6100L
                Label42.Text = GetLanString(BigConfig_1000.ConfigList(52).ModValue, Output_20_C, Output_20_TW, Output_20_E)
                Label21.Text = GetLanString(BigConfig_1000.ConfigList(53).ModValue, Output_20_C, Output_20_TW, Output_20_E)
                Label22.Text = GetLanString(BigConfig_1000.ConfigList(54).ModValue, Output_20_C, Output_20_TW, Output_20_E)
                Label23.Text = GetLanString(BigConfig_1000.ConfigList(55).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            End If

            ' Bits 2 to 5 of byte 7 map to PictureBox14 to PictureBox17. Bits 1 and 0 drive
            ' PictureBox35 and PictureBox39 further down.
            SetOutputPic(RealTimeByteData(7), 2, PictureBox14)
            SetOutputPic(RealTimeByteData(7), 3, PictureBox15)
            SetOutputPic(RealTimeByteData(7), 4, PictureBox16)
            SetOutputPic(RealTimeByteData(7), 5, PictureBox17)

            ' A value of 29 in an output's configuration item shows that output's button pair.
            ' Items 52, 53, 54 and 55 map to Button1/2, Button3/4, Button5/6 and Button7/8
            ' respectively.
            If BigConfig_1000.ConfigList(52).ModValue = 29 Then
                Button1.Visible = True
                Button2.Visible = True
            Else
                Button1.Visible = False
                Button2.Visible = False
            End If

            If BigConfig_1000.ConfigList(53).ModValue = 29 Then
                Button3.Visible = True
                Button4.Visible = True
            Else
                Button3.Visible = False
                Button4.Visible = False
            End If

            If BigConfig_1000.ConfigList(54).ModValue = 29 Then
                Button5.Visible = True
                Button6.Visible = True
            Else
                Button5.Visible = False
                Button6.Visible = False
            End If

            If BigConfig_1000.ConfigList(55).ModValue = 29 Then
                Button7.Visible = True
                Button8.Visible = True
            Else
                Button7.Visible = False
                Button8.Visible = False
            End If


            SetOutputPic(RealTimeByteData(7), 1, PictureBox35)
            SetOutputPic(RealTimeByteData(7), 0, PictureBox39)

            ' Word 42 counts units of 10000 on top of word 43, followed by words 44 and 45
            ' separated by colons with no padding. For example, the words 3, 1234, 5 and 6 display
            ' as "31234:5:6".
            Label91.Text = ((RealTimeData(42) * 10000) + RealTimeData(43)) & ":" & CUInt(RealTimeData(44)) & ":" & CUInt(RealTimeData(45))
            ' Words 46 and 47 are combined the same way, as high times 10000 plus low.
            Label92.Text = ((RealTimeData(46) * 10000) + RealTimeData(47)).ToString()

            ' If item 21 of BigConfig_2000 is zero, the label shows words 30 and 31 as "h" and
            ' "min". Otherwise it shows a date from items 22 to 24 with 2000 added to the first;
            ' for example, 24, 3 and 7 give "2024 - 03 - 07".
            If BigConfig_2000.ConfigList(21).ModValue = 0 Then
                Label90.Text = CUInt(RealTimeData(30)) & " h " & CUInt(RealTimeData(31)) & " min"
            Else
                Label90.Text = CStr(BigConfig_2000.ConfigList(22).ModValue + 2000) & " - " & Format(BigConfig_2000.ConfigList(23).ModValue, "00") & " - " & Format(BigConfig_2000.ConfigList(24).ModValue, "00")
            End If
            SetOutputPic(RealTimeByteData(8), 2, PictureBox30)
            SetOutputPic(RealTimeByteData(8), 3, PictureBox31)
            SetOutputPic(RealTimeByteData(8), 4, PictureBox32)

            ' Each field keeps only the last two decimal digits of its word and pads them to two
            ' places, after a literal "20" for the year. Word 75 is appended in parentheses
            ' without padding. For example, the words 24, 3, 7 and 4 give "2024-03-07(4)".
            Label118.Text = "20" & Format((Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(72)), 2))), "00") & "-" & Format((Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(73)), 2))), "00") & "-" & Format((Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(74)), 2))), "00") & "(" & CUInt(RealTimeData(75)) & ")"
            Label120.Text = Format((Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(76)), 2))), "00") & ":" & Format((Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(77)), 2))), "00") & ":" & Format((Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(78)), 2))), "00")

            ' Words 50 and 51 are divided by ten and shown with one decimal place, so 45 becomes
            ' "V 4.5".
            Label15.Text = "V " + Format(RealTimeData(50) / 10, "0.0")
            Label20.Text = "V " + Format(RealTimeData(51) / 10, "0.0")

            ' This uses the same two-digit field scheme for words 79 to 81, without the
            ' parenthesised suffix.
            Label24.Text = "20" & Format(Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(79)), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(80)), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(CUInt(RealTimeData(81)), 2)), "00")

            ' The version block below runs when word 50 is 42 or more, or exactly zero. Otherwise
            ' the three version labels are hidden.
            Dim LL As Version
            Dim LLO As Version
            'H/M10 ADD
            If RealTimeData(50) >= 42 Or RealTimeData(50) = 0 Then
                Label75.Visible = True
                Label74.Visible = True

                Label74.Text = "V " & (RealTimeData1(0) >> 8) & "." & RealTimeData1(0) Mod 256 & "." & (RealTimeData1(1) >> 8) & "." & RealTimeData1(1) Mod 256
                LL = New Version(Application.ProductVersion)

                LLO = New Version((RealTimeData1(0) >> 8) & "." & RealTimeData1(0) Mod 256 & "." & (RealTimeData1(1) >> 8) & "." & RealTimeData1(1) Mod 256)

                ' Label72 is shown only when the application's ProductVersion compares lower than
                ' the four-part version built from the device words.
                If LL.CompareTo(LLO) < 0 Then
                    Label72.Visible = True
                Else
                    Label72.Visible = False
                End If
            Else
                Label75.Visible = False
                Label74.Visible = False
                Label72.Visible = False
            End If

            'bengin add for shutdown list
            ShutDownList.Clear()
            ' Both lists are emptied on every tick, so their entries reflect only the bits that
            ' are set in the current status bytes.
            AlarmList.Clear()

            ' Each call passes a target list, a status byte, two bounds and three text tables.
            ' Byte 10 is split between the lists: bounds 0 to 2 go to shutdowns and bounds 3 to 6
            ' go to alarms, both using the ShutDown4 tables.
            GetAlarmStr(ShutDownList, RealTimeByteData(1), 0, 7, ShutDown1_C, ShutDown1_TW, ShutDown1_E)
            GetAlarmStr(ShutDownList, RealTimeByteData(2), 0, 7, ShutDown2_C, ShutDown2_TW, ShutDown2_E)
            GetAlarmStr(ShutDownList, RealTimeByteData(5), 4, 7, ShutDown3_C, ShutDown3_TW, ShutDown3_E)
            GetAlarmStr(ShutDownList, RealTimeByteData(7), 6, 7, ShutDown5_C, ShutDown5_TW, ShutDown5_E)
            GetAlarmStr(ShutDownList, RealTimeByteData(10), 0, 2, ShutDown4_C, ShutDown4_TW, ShutDown4_E)
            GetAlarmStr(ShutDownList, RealTimeByteData(11), 0, 4, ShutDown6_C, ShutDown6_TW, ShutDown6_E)


            GetAlarmStr(AlarmList, RealTimeByteData(3), 0, 7, Alarm1_C, Alarm1_TW, Alarm1_E)
            GetAlarmStr(AlarmList, RealTimeByteData(4), 0, 7, Alarm2_C, Alarm2_TW, Alarm2_E)
            GetAlarmStr(AlarmList, RealTimeByteData(6), 6, 7, Alarm4_C, Alarm4_TW, Alarm4_E)
            GetAlarmStr(AlarmList, RealTimeByteData(9), 7, 7, Alarm3_C, Alarm3_TW, Alarm3_E)
            GetAlarmStr(AlarmList, RealTimeByteData(10), 3, 6, ShutDown4_C, ShutDown4_TW, ShutDown4_E)
            GetAlarmStr(AlarmList, RealTimeByteData(12), 0, 7, Alarm5_C, Alarm5_TW, Alarm5_E)
            GetAlarmStr(AlarmList, RealTimeByteData(13), 0, 7, Alarm6_C, Alarm6_TW, Alarm6_E)
            GetAlarmStr(AlarmList, RealTimeByteData(14), 0, 0, Alarm7_C, Alarm7_TW, Alarm7_E)

            ' These entries are added last, and only when word 50 is at least 42 or at least 45.
            ' For byte 14, bound 0 is always checked, but bound 1 is checked only from 45 upwards.
            If RealTimeData(50) >= 42 Then  'H/M10 ADD
                GetAlarmStr(AlarmList, RealTimeByteData(8), 6, 7, Alarm7_C, Alarm7_TW, Alarm7_E)   'H/M10 BMS
            End If

            If RealTimeData(50) >= 45 Then  'H/M10 ADD
                GetAlarmStr(AlarmList, RealTimeByteData(14), 1, 1, Alarm7_C, Alarm7_TW, Alarm7_E)   'H/M10 Emergency pull-off
                GetAlarmStr(ShutDownList, RealTimeByteData(11), 5, 5, ShutDown6_C, ShutDown6_TW, ShutDown6_E)  'H/M10 PLC down d
            End If

            ' An empty list hides both the header label and the list box.
            If ShutDownList.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                Label43.Visible = True
                ListBox1.Visible = True
                ' The list box is reloaded only when the count or the text of some entry differs
                ' from ShutDownList, so an unchanged list is left as it is between ticks.
                If ShutDownList.Count <> ListBox1.Items.Count Then 'if item count change ,fresh the listbox
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(ShutDownList.ToArray())
                Else
                    Dim i As Integer : For i = 0 To ShutDownList.Count - 1
                        If ShutDownList(i) <> ListBox1.Items(i).ToString() Then  'if item count not change but tip info change,then fresh also
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(ShutDownList.ToArray())
                        End If
                    Next
                End If

                ' The header shows the entry count; for example, three shutdowns give
                ' LabelShutdown followed by "(3)".
                Label43.Text = LabelShutdown + "(" + CStr(ShutDownList.Count) + ")"

                ' The red and white colours swap on each tick, so the header blinks at the timer
                ' rate for as long as any shutdown is present.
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
                Label46.Visible = True
                ListBox4.Visible = True

                ' Alarms use the same count-then-text comparison as the shutdown list before
                ' reloading ListBox4.
                If AlarmList.Count <> ListBox4.Items.Count Then
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(AlarmList.ToArray())
                Else
                    Dim i As Integer : For i = 0 To AlarmList.Count - 1
                        If AlarmList(i) <> ListBox4.Items(i).ToString() Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(AlarmList.ToArray())
                        End If
                    Next
                End If

                Label46.Text = LabelAlarm + "(" + CStr(AlarmList.Count) + ")"
                ' The background alternates between yellow and white on each tick, while the text
                ' stays black.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If
            End If
            'end

            Panel2.Enabled = True

            ' Bits 6 and 7 of byte 0 each light their own changeover image and also the load
            ' image. PictureBox38 follows bit 7 only.
            If BitByteN(RealTimeByteData(0), 6) Then
                PictureBox11.Image = My.Resources.mains_CO_green
                PictureBox10.Image = My.Resources.load_green
            Else
                PictureBox11.Image = My.Resources.mains_CO_gray
            End If

            If BitByteN(RealTimeByteData(0), 7) Then
                PictureBox12.Image = My.Resources.gen_CO_green
                PictureBox10.Image = My.Resources.load_green
                PictureBox38.Image = My.Resources.Load_6110_Green
            Else
                PictureBox38.Image = My.Resources.Load_6110_Gray
                PictureBox12.Image = My.Resources.gem_CO_gray
            End If

            ' The load image returns to gray only when both bit 6 and bit 7 are clear.
            If BitByteN(RealTimeByteData(0), 6) = 0 And BitByteN(RealTimeByteData(0), 7) = 0 Then
                PictureBox10.Image = My.Resources.load_gray
            End If

            ' Bit 1 of byte 8 drives PictureBox18. Bit 0 of byte 9 drives both PictureBox19 and
            ' PictureBox34.
            If BitByteN(RealTimeByteData(8), 1) Then
                PictureBox18.Image = My.Resources.mains_green
            Else
                PictureBox18.Image = My.Resources.main_gray
            End If

            If BitByteN(RealTimeByteData(9), 0) Then
                PictureBox19.Image = My.Resources.gen_green
                PictureBox34.Image = My.Resources.gen_green
            Else
                PictureBox19.Image = My.Resources.gen_gray
                PictureBox34.Image = My.Resources.gen_gray
            End If

            ' Bits 1, 2 and 3 of byte 5 each turn one LED red, or gray when the bit is clear.
            If BitByteN(RealTimeByteData(5), 1) Then   'auto
                PictureBox20.Image = My.Resources.Led_Q_red
            Else
                PictureBox20.Image = My.Resources.Led_Q_gray
            End If

            If BitByteN(RealTimeByteData(5), 2) Then   'Manul
                PictureBox21.Image = My.Resources.Led_Q_red
            Else
                PictureBox21.Image = My.Resources.Led_Q_gray
            End If

            If BitByteN(RealTimeByteData(5), 3) Then
                PictureBox22.Image = My.Resources.Led_Q_red
            Else
                PictureBox22.Image = My.Resources.Led_Q_gray
            End If

            Label30.Visible = True
            ' Word 34 selects the status text from the status tables. For values 0, 8, 9 and 14
            ' only the text is shown. For any other value, a nonzero word 35 is appended as
            ' seconds; for example, 12 gives the text followed by "   12s".
            Select Case RealTimeData(34)
                Case 0, 8, 9, 14
                    Label30.Text = GetLanString(RealTimeData(34), GensStatus_C, GensStatus_TW, GensStatus_E)
                Case Else
                    If RealTimeData(35) Then
                        Label30.Text = GetLanString(RealTimeData(34), GensStatus_C, GensStatus_TW, GensStatus_E) & "   " & CStr(RealTimeData(35)) & "s"
                    Else
                        Label30.Text = GetLanString(RealTimeData(34), GensStatus_C, GensStatus_TW, GensStatus_E)
                    End If


            End Select

        End If

    End Sub
End Class 'Frm_GenStatus
