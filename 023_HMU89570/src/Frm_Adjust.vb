' Shows a module's date and time and lets the user set the clock, or set or reset a
' battery-voltage calibration factor, through the shared ComCmd object. Opening the form sets
' ComCmd.ReadJZData to request calibration data, and closing it clears the flag. A timer redraws
' the module clock from RealTimeData slots 341 to 347. Each write handler fills JZDataBuf first
' and then sets ComCmd.WriteJZData to a target address. A handler does nothing while WriteJZData
' is still above zero.
Imports NorleNix.Common

Public Class Frm_Adjust
    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the flag stops requesting calibration data once the form is gone.
        ComCmd.ReadJZData = False
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Linguister()
        ComCmd.ReadJZData = True                    ' 读取校正数据
        ' The timer starts after the read flag is set, so the labels show polled data.
        Timer1.Enabled = True
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
    End Sub

    Public Sub Linguister()

        ' Any language other than Chinese or Taiwan falls through to the English texts.
        If Language = _Language.Chinese Then        '简体中文
            Groupbox2.Text = "日期/时间"
            _Frame2_88.Text = "设置模块日期/时间"
            _Label68_0.Text = "日期"
            _Label68_1.Text = "时间"
            TimeSet_Command.Text = "设置"
            PCTime_Command.Text = "与电脑时间同步"
            _Frame2_90.Text = "当前模块"
            _Label68_2.Text = "模块日期(yyyy-mm-dd)"
            _Label68_4.Text = "模块时间(hh:mm:ss)"

            GroupBox6.Text = "电池电压系数"
            Label30.Text = "电池电压"
            Button15.Text = "设置"
            Button32.Text = "默认值"
            GroupBox1.Text = "清除参数"
            Button1.Text = "清除PV参数"
            Button2.Text = "清除PCS参数"
            Button3.Text = "清除机组参数"
        ElseIf Language = _Language.Taiwan Then     '繁體中文
            Groupbox2.Text = "日期/時間"
            _Frame2_88.Text = "設置模塊日期/時間"
            _Label68_0.Text = "日期"
            _Label68_1.Text = "時間"
            TimeSet_Command.Text = "設置"
            PCTime_Command.Text = "與電腦時間同步"
            _Frame2_90.Text = "當前模塊"
            _Label68_2.Text = "模塊日期(yyyy-mm-dd)"
            _Label68_4.Text = "模塊時間(hh:mm:ss)"

            GroupBox6.Text = "電池電壓係數"
            Label30.Text = "電池電壓"
            Button15.Text = "設置"
            Button32.Text = "默認值"
            GroupBox1.Text = "清除參數"
            Button1.Text = "清除PV參數"
            Button2.Text = "清除PCS參數"
            Button3.Text = "清除機組參數"
        Else                                         'Language.English
            Groupbox2.Text = "Date/Time"
            _Frame2_88.Text = "Set Value"
            _Label68_0.Text = "Date"
            _Label68_1.Text = "Time"
            TimeSet_Command.Text = "Set"
            PCTime_Command.Text = "Use PC Time"
            _Frame2_90.Text = "Current Module"
            _Label68_2.Text = "Date(yyyy-mm-dd)"
            _Label68_4.Text = "Time(hh:mm:ss)"

            GroupBox6.Text = "Voltage"
            Label30.Text = "Bat volt"
            Button15.Text = "Set"
            Button32.Text = "Default"
            GroupBox1.Text = "Clear Parameters"
            Button1.Text = "Clear PV"
            Button2.Text = "Clear PCS"
            Button3.Text = "Clear Gens"
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' On a communication error, placeholders are shown instead of stale values.
        If ComData_Err Then
            Date_Label.Text = "XXXX-XX-XX"          '模块日期
            Time_Label.Text = "XX:XX:XX"            '模块时间
            Label29.Text = "---"
        Else
            ' Each slot keeps only its rightmost two characters, goes through Val and is padded to
            ' two digits. For example, "2024" becomes "24" and is shown as year "2024", while "5"
            ' becomes "05". Slot 344 (weekday) is appended raw in parentheses.
            Date_Label.Text = "20" & _
                            Format(Val(Strings.Right(RealTimeData(341), 2)), "00") & "-" & _
                            Format(Val(Strings.Right(RealTimeData(342), 2)), "00") & "-" & _
                            Format(Val(Strings.Right(RealTimeData(343), 2)), "00") & "(" & RealTimeData(344) & ")"  '模块日期
            Time_Label.Text = Format(Val(Strings.Right(RealTimeData(345), 2)), "00") & ":" & _
                              Format(Val(Strings.Right(RealTimeData(346), 2)), "00") & ":" & _
                              Format(Val(Strings.Right(RealTimeData(347), 2)), "00")                           '模块时间
        End If

    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' This refuses to overwrite JZDataBuf while an earlier write address is still set.
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        ' The seven elements 0 to 6 follow slots 341 to 347: year, month, day, weekday, hour,
        ' minute, second.
        ReDim JZDataBuf(6)
        ' Only the last two year digits are sent, so 2024 gives "24" and then 24. DayOfWeek counts
        ' Sunday as 0.
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))              '年
        JZDataBuf(1) = DateTimePicker1.Value.Month      '月
        JZDataBuf(2) = DateTimePicker1.Value.Day        '日
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek  '星期
        ' The date comes from the first picker and the time from the second.
        JZDataBuf(4) = DateTimePicker2.Value.Hour       '时
        JZDataBuf(5) = DateTimePicker2.Value.Minute     '分
        JZDataBuf(6) = DateTimePicker2.Value.Second     '秒
        ' The module address goes into the upper 16 bits and the register offset into the lower
        ' bits. For example, ModAddr 1 gives 65536 + Addr_Monitor + 341. The address is set only
        ' after the buffer is complete.
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + Addr_Monitor + 341 '数值写入地址
    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        ReDim JZDataBuf(6)
        ' This fills the same seven fields as the Set button, but from the PC clock.
        JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))             '年
        JZDataBuf(1) = Now.Month                        '月
        JZDataBuf(2) = Now.Day                          '日
        JZDataBuf(3) = Now.DayOfWeek                    '星期
        JZDataBuf(4) = Now.Hour                         '时
        JZDataBuf(5) = Now.Minute                       '分
        JZDataBuf(6) = Now.Second                       '秒
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + Addr_Monitor + 341 '数值写入地址
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Try
            ReDim JZDataBuf(0)
            ' The divisor is at least 1, so it is never zero. For example, an entry of 50 with
            ' JZSJData(1)=1000 and RealTimeData(100)=501 gives 50*10*1000/501, about 998.
            JZDataBuf(0) = NumericUpDown15.Value * 10 * JZSJData(1) / (System.Math.Abs(RealTimeData(100) - 1) + 1)
            ' Factors outside 700 to 1300 (1000 ±30%) are rejected without writing.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_U89570.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_U89570.info_Text.提示))
            Else
                ' The single value goes to offset 1 of the adjust block, with no module address in
                ' the upper bits.
                ComCmd.WriteJZData = (1 + Addr_Adjust_9000)
            End If
        Catch ex As Exception
            ' Any conversion or arithmetic failure shows the same "error too large" message.
            MsgBox(Info(ParaSet_U89570.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_U89570.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        ReDim JZDataBuf(0)
        ' 1000 is the neutral factor and goes to the same address as the Set button.
        JZDataBuf(0) = 1000
        ComCmd.WriteJZData = (1 + Addr_Adjust_9000)
    End Sub
End Class
