' Refreshes the generator status form on each Timer1 tick from the shared RealTimeData and
' RealTimeByteData arrays and the BigConfig_* configuration lists. When ComData_Err is set, the
' live readings are replaced by dashes, printing is disabled and indicator pictures fall back to
' their idle images. Otherwise each raw value is converted by GetTempValue, GetPressValue,
' GetLevelValue or GetMonitorValue and shown. Alarm words are decoded by GetAlarmStr2 into five
' string lists, which are cleared before each decode and then mirrored into five list boxes with
' blinking headers. Language chooses which of three string tables supplies the text.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every timer interval, so everything here is recomputed from scratch each tick;
    ''' nothing is cached apart from ifFirst, the list box contents and the header colours used for
    ''' blinking.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ifFirst makes the focus move to TextBox2 happen once, on the first tick after ifFirst is
        ' False, instead of stealing focus on every refresh.
        If ifFirst = False Then
            TextBox2.Focus()
            ifFirst = True
        End If
        ' With a communication error no values are trusted, so the readings are blanked with "- -
        ' -" rather than left showing the last good data.
        If ComData_Err = True Then
            Label9.Text = "- - -"
            Label36.Text = "- - -"
            Label2.Text = "- - -"
            Label1.Text = "- - -"
            Label10.Text = "- - -"
            Label132.Text = "- - -"
            Label134.Text = "- - -"
            Label136.Text = "- - -"
            Label133.Text = "- - -"
            Label137.Text = "- - -"
            Label135.Text = "- - -"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"
            TextBox1.Text = ""
            Btn_print.Enabled = False
            ' Input and output captions fall back to the fixed InputStr and OutputStr entries,
            ' because the configured names from BigConfig_2500 and BigConfig_3000 are only read in
            ' the connected branch.
            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox13.Image = My.Resources.急停_断
            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox35.Image = My.Resources.Green_Ulight
            PictureBox39.Image = My.Resources.Green_Ulight
            ' The six buttons come in pairs, one pair per output (see the checks for the value 26
            ' below), and all of them are hidden while there is no data.
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"
            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox45.Image = My.Resources.Green_Ulight
            PictureBox7.Image = My.Resources.Green_Ulight
            PictureBox46.Image = My.Resources.Green_Ulight
            PictureBox47.Image = My.Resources.Green_Ulight
            PictureBox48.Image = My.Resources.Green_Ulight
            PictureBox49.Image = My.Resources.Green_Ulight
            PictureBox50.Image = My.Resources.Green_Ulight
            ' Each alarm header label and its list box are hidden together, matching the Count = 0
            ' case of the connected branch.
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

            '发动机强项信息
            If BigConfig_1200.ConfigList(0).ModValue = 0 Then
                GroupBox11.Enabled = False
            Else
                GroupBox11.Enabled = True
            End If
            Lbl_D_01.Text = "- - -"
            Lbl_D_02.Text = "- - -"
            Lbl_D_03.Text = "- - -"
            Lbl_D_04.Text = "- - -"
            Lbl_D_05.Text = "- - -"
            Lbl_D_06.Text = "- - -"
            Lbl_D_07.Text = "- - -"
            Lbl_D_08.Text = "- - -"
            Lbl_D_09.Text = "- - -"
            Lbl_D_10.Text = "- - -"
        Else
            Btn_print.Enabled = True
            ' The speed text is GetMonitorValue's result with " r/min" appended, and it is written
            ' unconditionally, unlike the readings below.
            Label9.Text = GetMonitorValue(RealTimeData(56), -1, False) & " " & "r/min"
            ' Label31 is shown only when both BigConfig_1200.ConfigList(0) and
            ' BigConfig_1600.ConfigList(13) are non-zero. Because Or does not short-circuit, both
            ' lists are read on every tick.
            If BigConfig_1200.ConfigList(0).ModValue = 0 Or BigConfig_1600.ConfigList(13).ModValue = 0 Then
                Label31.Text = "----"
                Label31.Enabled = False
                Label32.Enabled = False
            Else
                ' A raw value of exactly 32765 is shown as "----" while the label stays enabled,
                ' so a configured but unreadable channel looks different from a disabled one.
                If RealTimeData(128) = 32765 Then
                    Label31.Text = "----"
                    Label31.Enabled = True
                    Label32.Enabled = True
                Else
                    Label31.Text = GetTempValue(RealTimeData(128), 0)
                    Label31.Enabled = True
                    Label32.Enabled = True
                End If
            End If
            ' Same pattern as Label31, but gated by BigConfig_1600.ConfigList(12), using register
            ' 130 and a pressure conversion.
            If BigConfig_1200.ConfigList(0).ModValue = 0 Or BigConfig_1600.ConfigList(12).ModValue = 0 Then
                Label11.Text = "----"
                Label11.Enabled = False
                Label23.Enabled = False
            Else
                If RealTimeData(130) = 32765 Then
                    Label11.Text = "----"
                    Label11.Enabled = True
                    Label23.Enabled = True
                Else
                    Label11.Text = GetPressValue(RealTimeData(130), 0, False, -1)
                    Label11.Enabled = True
                    Label23.Enabled = True
                End If
            End If

            '发动机强项信息
            If BigConfig_1200.ConfigList(0).ModValue = 0 Then
                GroupBox11.Enabled = False
                ' When this block is configured off, SetInitEngineStrongInfo resets it instead of
                ' the Lbl_D_* labels being written here.
                SetInitEngineStrongInfo() '发动机信息初始化
            Else
                GroupBox11.Enabled = True
                Lbl_D_01.Text = GetTempValue(RealTimeData(71), 1)    '散热器温度(B)
                Lbl_D_02.Text = GetTempValue(RealTimeData(68), 1)    '润滑油温度(B)
                Lbl_D_03.Text = GetTempValue(RealTimeData(72), 1)    '水泵入口温度(B)
                Lbl_D_04.Text = GetTempValue(RealTimeData(73), 1)    '水泵出口温度(B)
                Lbl_D_05.Text = GetPressValue(RealTimeData(69), 1, False, -1)   '润滑油压力(B)
                Lbl_D_06.Text = GetPressValue(RealTimeData(70), 1, False, -1)   '前压差(B)
                Lbl_D_07.Text = GetPressValue(RealTimeData(74), 1, False, -1)   '水压(B)
                Lbl_D_08.Text = GetLevelValue(RealTimeData(67))      '油位(B)
                Lbl_D_09.Text = GetMonitorValue(RealTimeData(75), 1, False) & " " & "L/h" '油耗(B)
                ' CU16toInt32 joins two 16-bit registers into one number, with register 77 passed
                ' first and 76 second. The total is shown as an integer followed by " L".
                Lbl_D_10.Text = CU16toInt32(RealTimeData(77), RealTimeData(76), False, -1) & " " & "L" '累计油耗(B)
            End If
            '模拟量A
            If RealTimeData(59) = 32765 Then
                Label36.Text = "----"
            Else
                ' The channel mode decides the conversion: 1 temperature, 2 pressure, 3 level. Any
                ' other mode, including 4 for use as a digital input below, hides both labels.
                If BigConfig_2000.ConfigList(0).ModValue = 1 Then
                    Label41.Visible = True
                    Label36.Visible = True
                    Label36.Text = GetTempValue(RealTimeData(59), 0)
                ElseIf BigConfig_2000.ConfigList(0).ModValue = 2 Then
                    Label41.Visible = True
                    Label36.Visible = True
                    Label36.Text = GetPressValue(RealTimeData(59), 0, False, -1)
                ElseIf BigConfig_2000.ConfigList(0).ModValue = 3 Then
                    Label41.Visible = True
                    Label36.Visible = True
                    Label36.Text = GetLevelValue(RealTimeData(59))
                Else
                    Label41.Visible = False
                    Label36.Visible = False
                End If
            End If

            '模拟量B
            If RealTimeData(61) = 32765 Then
                Label2.Text = "----"
            Else
                ' Channel B reads its mode from ConfigList(43), 43 entries after channel A's, and
                ' channel C reads ConfigList(86). The three channels follow the same layout.
                If BigConfig_2000.ConfigList(43).ModValue = 1 Then
                    Label4.Visible = True
                    Label2.Visible = True
                    Label2.Text = GetTempValue(RealTimeData(61), 0)
                ElseIf BigConfig_2000.ConfigList(43).ModValue = 2 Then
                    Label4.Visible = True
                    Label2.Visible = True
                    Label2.Text = GetPressValue(RealTimeData(61), 0, False, -1)
                ElseIf BigConfig_2000.ConfigList(43).ModValue = 3 Then
                    Label4.Visible = True
                    Label2.Visible = True
                    Label2.Text = GetLevelValue(RealTimeData(61))
                Else
                    Label4.Visible = False
                    Label2.Visible = False
                End If
            End If
            '模拟量C
            If RealTimeData(63) = 32765 Then
                Label1.Text = "----"
            Else
                If BigConfig_2000.ConfigList(86).ModValue = 1 Then
                    Label3.Visible = True
                    Label1.Visible = True
                    Label1.Text = GetTempValue(RealTimeData(63), 0)
                ElseIf BigConfig_2000.ConfigList(86).ModValue = 2 Then
                    Label3.Visible = True
                    Label1.Visible = True
                    Label1.Text = GetPressValue(RealTimeData(63), 0, False, -1)
                ElseIf BigConfig_2000.ConfigList(86).ModValue = 3 Then
                    Label3.Visible = True
                    Label1.Visible = True
                    Label1.Text = GetLevelValue(RealTimeData(63))
                Else
                    Label3.Visible = False
                    Label1.Visible = False
                End If
            End If
            '电池电压
            Label10.Text = GetMonitorValue(RealTimeData(57), 1, False) & "V"
            '发动机状态 
            Label132.Text = GetLanString(RealTimeData(78), EngState7100_C, EngState7100_TW, EngState7100_E)
            '预热时间 
            If (RealTimeData(79) = 0) Or (RealTimeData(78) = 0) Or (RealTimeData(78) = 2) Or (RealTimeData(78) = 8) Or (RealTimeData(78) = 9) Or (RealTimeData(78) = 14) Then
                Label133.Visible = False
            Else
                Label133.Text = CUInt(RealTimeData(79)) & "s"
                Label133.Visible = True
            End If
            'ATS状态 
            Label136.Text = GetLanString(RealTimeData(82), ATSState7100_C, ATSState7100_TW, ATSState7100_E)
            '转换倒计时 
            If Not (RealTimeData(83) = 0) And (RealTimeData(82) = 3 Or RealTimeData(82) = 4 Or RealTimeData(82) = 5 Or RealTimeData(82) = 6) Then
                Label137.Text = CUInt(RealTimeData(83)) & "s"
                Label137.Visible = True
            Else
                Label137.Visible = False
            End If

            '遥控状态 
            Label134.Text = GetLanString(RealTimeData(80), RemoteState7100_C, RemoteState7100_TW, RemoteState7100_E)
            '遥控按下的持续时间 
            If RealTimeData(80) = 0 Then
                Label135.Visible = False
            Else
                ' The hold time is stored in tenths: integer division drops the remainder, so 57
                ' is shown as "5s". It is hidden while the remote state is 0.
                Label135.Text = RealTimeData(81) \ 10 & "s"
                Label135.Visible = True
            End If

            ' Registers 106 and 107 are in tenths and get one decimal, so 125 becomes "V 12.5".
            Label15.Text = "V" & " " & Format(RealTimeData(106) / 10, "0.0")
            Label20.Text = "V" & " " & Format(RealTimeData(107) / 10, "0.0")
            ' The date is built from three registers, each padded to two digits and prefixed with
            ' "20", giving a four-digit year followed by month and day.
            Label24.Text = "20" & Format(RealTimeData(108), "00") & "-" & Format(RealTimeData(109), "00") & "-" & Format(RealTimeData(110), "00")   '系统时间

            '系统输入
            If BigConfig_2000.ConfigList(0).ModValue = 4 Then
                Label56.Enabled = True
                PictureBox1.Enabled = True
            Else
                Label56.Enabled = False
                PictureBox1.Enabled = False
            End If
            If BigConfig_2000.ConfigList(43).ModValue = 4 Then
                Label66.Enabled = True
                PictureBox2.Enabled = True
            Else
                Label66.Enabled = False
                PictureBox2.Enabled = False
            End If
            If BigConfig_2000.ConfigList(86).ModValue = 4 Then
                Label55.Enabled = True
                PictureBox3.Enabled = True
            Else
                Label55.Enabled = False
                PictureBox3.Enabled = False
            End If
            ' Input captions come from BigConfig_2500 entries 0, 15 and 30, one block of 15 per
            ' input, translated through the Input_20 tables.
            Label56.Text = GetLanString(BigConfig_2500.ConfigList(0).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            Label66.Text = GetLanString(BigConfig_2500.ConfigList(15).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            Label55.Text = GetLanString(BigConfig_2500.ConfigList(30).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ' Bits 1, 2 and 3 of byte-data word 35 drive the three input pictures. Bit 0 of the
            ' same word drives the emergency-stop picture just below.
            SetInputPic(RealTimeByteData(35), 1, PictureBox1)
            SetInputPic(RealTimeByteData(35), 2, PictureBox2)
            SetInputPic(RealTimeByteData(35), 3, PictureBox3)
            '急停
            If BitUshortN(RealTimeByteData(35), 0) = True Then
                PictureBox13.Image = My.Resources.急停_断
            Else
                PictureBox13.Image = My.Resources.急停_合
            End If
            '系统输出
            Label42.Text = GetLanString(BigConfig_3000.ConfigList(1).ModValue, Output_N_C, Output_N_TW, Output_N_E)
            Label21.Text = GetLanString(BigConfig_3000.ConfigList(3).ModValue, Output_N_C, Output_N_TW, Output_N_E)
            Label22.Text = GetLanString(BigConfig_3000.ConfigList(5).ModValue, Output_N_C, Output_N_TW, Output_N_E)
            ' Output pictures read word 37 in a crossed order: bits 2 to 4 go to PictureBox14 to
            ' 16, and bits 0 and 1 go to PictureBox35 and 39.
            SetOutputPic(RealTimeByteData(37), 2, PictureBox14)
            SetOutputPic(RealTimeByteData(37), 3, PictureBox15)
            SetOutputPic(RealTimeByteData(37), 4, PictureBox16)
            SetOutputPic(RealTimeByteData(37), 0, PictureBox35)
            SetOutputPic(RealTimeByteData(37), 1, PictureBox39)
            ' Each output set to function 26 in BigConfig_3000 shows its pair of buttons. Entries
            ' 1, 3 and 5 match Label42, Label21 and Label22 above.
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
            'GPS状态
            Label91.Text = Format(RealTimeData(88), "######0:") & Format(RealTimeData(89), "00:") & Format(RealTimeData(90), "00")
            Label92.Text = RealTimeData(91)
            ' Each pair of registers is joined by CU16toInt32 and divided by 10, so a combined
            ' 1234 is shown as "123.4".
            Label96.Text = Format(CU16toInt32(RealTimeData(93), RealTimeData(92), False, -1) / 10, "0.0")
            Label97.Text = Format(CU16toInt32(RealTimeData(95), RealTimeData(94), False, -1) / 10, "0.0")
            Label99.Text = Format(CU16toInt32(RealTimeData(97), RealTimeData(96), False, -1) / 10, "0.0")
            Label90.Text = Format(RealTimeData(100), "######0:") & Format(RealTimeData(101), "00:") & Format(RealTimeData(102), "00")
            '遥信状态
            GroupBox3.Visible = IIf(BigConfig_1900.ConfigList(8).ModValue = 1, True, False)
            Label90.Visible = GroupBox3.Visible
            ' The remote-signal pictures reuse SetOutputPic on bits 11, 10, 9 and 0 of word 0 and
            ' bits 2 and 3 of word 43.
            SetOutputPic(RealTimeByteData(0), 11, PictureBox30)
            SetOutputPic(RealTimeByteData(0), 10, PictureBox31)
            SetOutputPic(RealTimeByteData(0), 9, PictureBox45)
            SetOutputPic(RealTimeByteData(43), 2, PictureBox48)
            SetOutputPic(RealTimeByteData(43), 3, PictureBox49)
            SetOutputPic(RealTimeByteData(0), 0, PictureBox50)
            ' The lists must be cleared first because GetAlarmStr2 only appends; without this,
            ' every tick would duplicate the previous alarms.
            List停机报警.Clear()
            List跳闸停机.Clear()
            List警告.Clear()
            List跳闸不停机.Clear()
            List指示.Clear()
            ' Each call covers an inclusive word range: 0–11 is 12 words (192 bits), 12–15, 16–19
            ' and 31–34 are 4 words each, and 20–30 is 11 words. The matching string table needs
            ' 16 entries per word.
            GetAlarmStr2(List停机报警, RealTimeByteData, 0, 11, ShutDown0_C, ShutDown0_TW, ShutDown0_E)      '停机报警
            GetAlarmStr2(List跳闸停机, RealTimeByteData, 12, 15, Trip_C, Trip_TW, Trip_E)                     '跳闸停机
            GetAlarmStr2(List警告, RealTimeByteData, 20, 30, Alarm0_C, Alarm0_TW, Alarm0_E)                  '警告
            GetAlarmStr2(List跳闸不停机, RealTimeByteData, 16, 19, Brake_C, Brake_TW, Brake_E)                 '跳闸不停机
            GetAlarmStr2(List指示, RealTimeByteData, 31, 34, Reminder_C, Reminder_TW, Reminder_E)          '=指示报警
            ' An empty category hides its header and list; otherwise the list box is refreshed and
            ' the header blinks.
            If List停机报警.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                Label43.Visible = True
                ListBox1.Visible = True
                ' The list box is rebuilt only when the count or some item differs. After a
                ' rebuild inside the loop the remaining items match, so the loop rebuilds at most
                ' once per tick.
                If List停机报警.Count <> ListBox1.Items.Count Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(List停机报警.ToArray)
                Else
                    For i As Integer = 0 To List停机报警.Count - 1
                        If List停机报警(i) <> ListBox1.Items(i).ToString Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(List停机报警.ToArray)
                        End If
                    Next
                End If
                ' The header shows the category text and the count, e.g. three active alarms give
                ' LabelShutdown followed by "(3)".
                Label43.Text = LabelShutdown & "(" & List停机报警.Count & ")"
                ' Swapping the back and fore colours on every tick makes the header flash at the
                ' timer rate for as long as the category has entries.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If
            End If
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
                    For i As Integer = 0 To List跳闸停机.Count - 1
                        If List跳闸停机(i) <> ListBox2.Items(i).ToString Then
                            ListBox2.Items.Clear()
                            ListBox2.Items.AddRange(List跳闸停机.ToArray)
                        End If
                    Next
                End If
                Label29.Text = LabelTrip & "(" & List跳闸停机.Count & ")"
                If Label29.BackColor = Color.Purple Then
                    Label29.BackColor = Color.White
                    Label29.ForeColor = Color.Purple
                Else
                    Label29.BackColor = Color.Purple
                    Label29.ForeColor = Color.White
                End If
            End If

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
                    For i As Integer = 0 To List跳闸不停机.Count - 1
                        If List跳闸不停机(i) <> ListBox3.Items(i).ToString Then
                            ListBox3.Items.Clear()
                            ListBox3.Items.AddRange(List跳闸不停机.ToArray)
                        End If
                    Next
                End If
                Label27.Text = LabelClosemains & "(" & List跳闸不停机.Count & ")"
                If Label27.BackColor = Color.Olive Then
                    Label27.BackColor = Color.White
                    Label27.ForeColor = Color.Olive
                Else
                    Label27.BackColor = Color.Olive
                    Label27.ForeColor = Color.White
                End If

            End If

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
                    For i As Integer = 0 To List警告.Count - 1
                        If List警告(i) <> ListBox4.Items(i).ToString Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(List警告.ToArray)
                        End If
                    Next
                End If
                Label46.Text = LabelAlarm & "(" & List警告.Count & ")"
                ' Unlike the other headers, the warning header keeps black text in both states and
                ' only its background alternates between yellow and white.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If

            End If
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
                    For i As Integer = 0 To List指示.Count - 1
                        If List指示(i) <> ListBox5.Items(i).ToString Then
                            ListBox5.Items.Clear()
                            ListBox5.Items.AddRange(List指示.ToArray)
                        End If
                    Next
                End If
                Label28.Text = LabelIndication & "(" & List指示.Count & ")"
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

    ''' <summary>
    ''' Appends to StrList the table entry for every set bit in words startID through endID of
    ''' DataB. It does not clear the list, so callers must clear it first. Entries that are empty
    ''' strings are skipped.
    ''' </summary>
    Private Sub GetAlarmStr2(ByRef StrList As List(Of String), ByVal DataB() As UInt16, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Dim j, k As Byte
        Dim databyte As UInt16
        ' k counts words from the start of the range, so the table index is k * 16 + j. For
        ' example, with startID 12, a set bit 5 in word 14 gives k = 2 and index 37.
        k = 0
        ' Language 0 uses Str_C and 2 uses Str_TW; any other value falls through to Str_E. The
        ' three loops differ only in the table they read.
        If Language = 0 Then  'chinese
            For i As Byte = startID To endID
                databyte = DataB(i)
                For j = 0 To 15
                    ' And does not short-circuit, so the table entry is indexed even when the bit
                    ' is clear. Each table must therefore hold at least (endID - startID + 1) * 16
                    ' entries.
                    If BitUshortN(databyte, j) = True And Str_C(k * 16 + j) <> "" Then
                        StrList.Add(Str_C(k * 16 + j))
                    End If
                Next
                k += 1
            Next
        ElseIf Language = 2 Then 'chinese_fan
            For i As Byte = startID To endID
                databyte = DataB(i)
                For j = 0 To 15
                    If BitUshortN(databyte, j) = True And Str_TW(k * 16 + j) <> "" Then
                        StrList.Add(Str_TW(k * 16 + j))
                    End If
                Next
                k += 1
            Next
        Else
            For i As Byte = startID To endID
                databyte = DataB(i)
                For j = 0 To 15
                    If BitUshortN(databyte, j) = True And Str_E(k * 16 + j) <> "" Then
                        StrList.Add(Str_E(k * 16 + j))
                    End If
                Next
                k += 1
            Next
        End If
    End Sub

End Class
