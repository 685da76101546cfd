' Drives a status form that shows sensor readings, battery values, input and output states and
' alarm lists, with captions set in Simplified Chinese, Traditional Chinese or English from the
' shared Common.Language setting. DisplayAlarm and DisplaySensor are per-item refresh helpers that
' take the target controls as parameters. Each DisplayAlarm call toggles a label's colours, so
' calling it repeatedly makes that label blink. The remote-control buttons share one click
' handler, which only writes a command code into the shared ComCmd.RemoteControl and sometimes
' clears RemoteContorlFlag. Resize and MouseEnter handlers keep Panel1 placed and move keyboard
' focus.
Imports NorleNix
Imports NorleNix.Common
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    Dim Sensor() As String

    ''' <summary>
    ''' These controls are declared WithEvents in this part of the partial class, so Button15,
    ''' Button16, Button19 and Button20 can appear in the Handles clause of Multicontrols_Click, and
    ''' Linguister can set the label and group captions.
    ''' </summary>
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Four named states numbered 0 to 3; the explicit values keep each name tied to a fixed
    ''' integer if members are reordered.
    ''' </summary>
    Private Enum JoinStr
        开路 = 0
        高 = 1
        低 = 2
        错误 = 3
    End Enum

    ''' <summary>
    ''' Refreshes one alarm group: hides its label and list when there are no alarms, otherwise
    ''' syncs the list and flips the label colours. ListAlarm must not be Nothing, because Count is
    ''' read first. The ByRef parameters are never reassigned, so they behave like ByVal object
    ''' references.
    ''' </summary>
    Private Sub DisplayAlarm(ByRef ListAlarm As List(Of String), ByRef lblAlarm As Label, ByRef listboxAlarm As ListBox, ByVal lblStr As String, ByVal colorAlarm As Color)
        Dim i As Integer

        ' An empty list hides both controls and returns early, so the caption count and colours
        ' keep whatever values the last non-empty call set.
        If (ListAlarm.Count = 0) Then
            lblAlarm.Visible = False
            listboxAlarm.Visible = False
            Return
        End If

        lblAlarm.Visible = True
        listboxAlarm.Visible = True
        ' The ListBox is rebuilt only when the count differs or some entry's text differs.
        ' Clearing a ListBox discards its selection and scroll position, so an unchanged list is
        ' left alone on every refresh.
        If (ListAlarm.Count <> listboxAlarm.Items.Count) Then
            listboxAlarm.Items.Clear()
            listboxAlarm.Items.AddRange(ListAlarm.ToArray)
        Else
            ' Entries are compared by position; at the first mismatch the whole list is reloaded
            ' and the loop stops. For example, with ["A","B"] shown and ["A","C"] passed in, i=1
            ' triggers a full reload.
            For i = 0 To ListAlarm.Count - 1
                If (ListAlarm.Item(i) <> listboxAlarm.Items.Item(i).ToString) Then
                    listboxAlarm.Items.Clear()
                    listboxAlarm.Items.AddRange(ListAlarm.ToArray)
                    Exit For
                End If
            Next
        End If

        ' The caption gets the alarm count appended, e.g. lblStr "Warn" with 3 alarms gives
        ' "Warn(3)".
        lblAlarm.Text = lblStr & "(" & ListAlarm.Count & ")"
        ' Each call swaps the background between colorAlarm and white, so a periodic caller makes
        ' the label blink. For example, with Red: first call (background not Red) gives a Red
        ' background and White text; the next call gives a White background and Red text.
        If (lblAlarm.BackColor = colorAlarm) Then
            lblAlarm.BackColor = Color.White
            ' Label46, which Linguister captions as the warning alarm, keeps black text in both
            ' states instead of the colour pair the other labels use.
            If (lblAlarm Is Label46) Then
                lblAlarm.ForeColor = Color.Black
            Else
                lblAlarm.ForeColor = colorAlarm
            End If
        Else
            lblAlarm.BackColor = colorAlarm
            If (lblAlarm Is Label46) Then
                lblAlarm.ForeColor = Color.Black
            Else
                lblAlarm.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' sender is converted implicitly to PictureBox, so a sender of another type throws
    ''' InvalidCastException here.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim btn As PictureBox = sender
        ' FromArgb takes alpha first, so this is alpha 100 with red 172, green 0 and blue 247, a
        ' partly transparent colour. The nested CType calls just yield those integers.
        btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(247, Byte), Integer))
    End Sub

    ''' <summary>
    ''' Sets every caption for the current Common.Language. Any value other than the two Chinese
    ''' options falls through to English. Each branch sets the same controls, so a caption missing
    ''' from one branch would keep the previous language's text after a switch.
    ''' </summary>
    Private Sub Linguister()
        If (Common.Language = Common._Language.中文) Then
            Me.GroupBox2.Text = "传感器"
            Me.Label47.Text = "可编程传感器1"
            Me.Label45.Text = "可编程传感器2"
            Me.Label25.Text = "可编程传感器3"
            Me.Label26.Text = "可编程传感器4"
            Me.Label48.Text = "可编程传感器5"

            Me.GroupBox10.Text = "电池"
            Me.Label113.Text = "电池电压"
            Me.Label110.Text = "电池电流"
            Me.Label41.Text = "电池功率"
            Me.Label4.Text = "电池状态"
            Me.Label3.Text = "电池SOC"
            Me.Label59.Text = "电池SOH"
            Me.Label57.Text = "最大放电电流"
            Me.Label52.Text = "最大充电电流"
            Me.Label86.Text = "最大放电功率"
            Me.Label80.Text = "最大充电功率"
            Me.Label76.Text = "日充电量"
            Me.Label74.Text = "日放电量"
            Me.Label82.Text = "累计充电量"
            Me.Label79.Text = "累计放电量"
            Me.Label89.Text = "PCS工作模式"
            Me.Label98.Text = "PCS运行状态"

            Me.GroupBox17.Text = "输入口"
            Me.Label56.Text = "输入口1"
            Me.Label66.Text = "输入口2"
            Me.Label55.Text = "输入口3"
            Me.Label54.Text = "输入口4"
            Me.Label53.Text = "输入口5"
            Me.Label11.Text = "输入口6"
            Me.Label37.Text = "输入口7"
            Me.Label32.Text = "输入口8"
            Me.Label63.Text = "输入口9"
            Me.Label73.Text = "输入口10"
            Me.Label19.Text = "紧急停机"
            Me.GroupBox8.Text = "机组"
            Me.Label109.Text = "模块MSC ID"
            Me.Label114.Text = "模块优先级"
            Me.Label111.Text = "模块总数"
            Me.GroupBox1.Text = "状态及延时"
            Me.Label141.Text = "开关状态"
            Me.Label140.Text = "远程开机状态"
            Me.GroupBox16.Text = "输出口"
            Me.Label42.Text = "输出口1"
            Me.Label21.Text = "输出口2"
            Me.Label22.Text = "输出口3"
            Me.Label23.Text = "输出口4"
            Me.Label38.Text = "输出口5"
            Me.Label39.Text = "输出口6"
            Me.Label67.Text = "输出口7"
            Me.Label68.Text = "输出口8"
            Me.Label69.Text = "输出口9"
            Me.Label70.Text = "输出口10"
            Me.GroupBox7.Text = "状态"
            Me.Label84.Text = "系统在停机模式"
            Me.Label85.Text = "系统在手动模式"
            Me.Label5.Text = "系统在自动模式"
            Me.Label16.Text = "PCS正常"
            Me.Label6.Text = "PCS合闸"
            Me.Label7.Text = "公共报警灯"
            Me.Label8.Text = "运行状态灯"

            Me.GroupBox9.Text = "模块信息"
            Me.Label117.Text = "模块日期"
            Me.Label119.Text = "模块时间"
            Me.Label12.Text = "软件版本"
            Me.Label13.Text = "硬件版本"
            Me.Label14.Text = "发布日期"
            Me.GroupBox3.Text = "供电电压"

            Me.GroupBox13.Text = "报警"
            Me.Label43.Text = "停机报警"
            Me.Label46.Text = "警告报警"
            Me.Label29.Text = "跳闸停机报警"
            Me.Label27.Text = "跳闸报警"
            Me.Label28.Text = "安全跳闸停机"
            Me.Label17.Text = "安全跳闸"
            Me.Label18.Text = "闭锁"

        ElseIf (Common.Language = Common._Language.繁体) Then
            Me.GroupBox2.Text = "傳感器"
            Me.Label47.Text = "可編程傳感器1"
            Me.Label45.Text = "可編程傳感器2"
            Me.Label25.Text = "可編程傳感器3"
            Me.Label26.Text = "可編程傳感器4"
            Me.Label48.Text = "可編程傳感器5"

            Me.GroupBox10.Text = "電池"
            Me.Label113.Text = "電池電壓"
            Me.Label110.Text = "電池電流"
            Me.Label41.Text = "電池功率"
            Me.Label4.Text = "電池狀態"
            Me.Label3.Text = "電池SOC"
            Me.Label59.Text = "電池SOH"
            Me.Label57.Text = "最大放電電流"
            Me.Label52.Text = "最大充電電流"
            Me.Label86.Text = "最大放電功率"
            Me.Label80.Text = "最大充電功率"
            Me.Label76.Text = "日充電量"
            Me.Label74.Text = "日放電量"
            Me.Label82.Text = "累計充電量"
            Me.Label79.Text = "累計放電量"
            Me.Label89.Text = "PCS工作模式"
            Me.Label98.Text = "PCS運行狀態"

            Me.GroupBox17.Text = "輸入口"
            Me.Label56.Text = "輸入口1"
            Me.Label66.Text = "輸入口2"
            Me.Label55.Text = "輸入口3"
            Me.Label54.Text = "輸入口4"
            Me.Label53.Text = "輸入口5"
            Me.Label11.Text = "輸入口6"
            Me.Label37.Text = "輸入口7"
            Me.Label32.Text = "輸入口8"
            Me.Label63.Text = "輸入口9"
            Me.Label73.Text = "輸入口10"
            Me.Label19.Text = "緊急停機"
            Me.GroupBox8.Text = "機組"
            Me.Label109.Text = "模塊MSC ID"
            Me.Label114.Text = "模塊優先級"
            Me.Label111.Text = "模塊總數"
            Me.GroupBox1.Text = "狀態及延時"
            Me.Label141.Text = "開關狀態"
            Me.Label140.Text = "遠程開機狀態"
            Me.GroupBox16.Text = "輸出口"
            Me.Label42.Text = "輸出口1"
            Me.Label21.Text = "輸出口2"
            Me.Label22.Text = "輸出口3"
            Me.Label23.Text = "輸出口4"
            Me.Label38.Text = "輸出口5"
            Me.Label39.Text = "輸出口6"
            Me.Label67.Text = "輸出口7"
            Me.Label68.Text = "輸出口8"
            Me.Label69.Text = "輸出口9"
            Me.Label70.Text = "輸出口10"
            Me.GroupBox7.Text = "狀態"
            Me.Label84.Text = "系統在停機模式"
            Me.Label85.Text = "系統在手動模式"
            Me.Label5.Text = "系統在自動模式"
            Me.Label16.Text = "PCS正常"
            Me.Label6.Text = "PCS合閘"
            Me.Label7.Text = "公共報警燈"
            Me.Label8.Text = "運行狀態燈"

            Me.GroupBox9.Text = "模塊信息"
            Me.Label117.Text = "模塊日期"
            Me.Label119.Text = "模塊時間"
            Me.Label12.Text = "軟件版本"
            Me.Label13.Text = "硬件版本"
            Me.Label14.Text = "發佈日期"
            Me.GroupBox3.Text = "供電電壓"

            Me.GroupBox13.Text = "報警"
            Me.Label43.Text = "停機報警"
            Me.Label46.Text = "警告報警"
            Me.Label29.Text = "跳閘停機報警"
            Me.Label27.Text = "跳閘報警"
            Me.Label28.Text = "安全跳閘停機"
            Me.Label17.Text = "安全跳閘"
            Me.Label18.Text = "閉鎖"

        Else
            Me.GroupBox2.Text = "Sensor"
            Me.Label47.Text = "Flex. Sensor 1"
            Me.Label45.Text = "Flex. Sensor 2"
            Me.Label25.Text = "Flex. Sensor 3"
            Me.Label26.Text = "Flex. Sensor 4"
            Me.Label48.Text = "Flex. Sensor 5"

            Me.GroupBox10.Text = "Battery"
            Me.Label113.Text = "Battery Volt"
            Me.Label110.Text = "Battery Current"
            Me.Label41.Text = "Battery Power"
            Me.Label4.Text = "Battery Status"
            Me.Label3.Text = "SOC"
            Me.Label59.Text = "SOH"
            Me.Label57.Text = "Max.Discharge Curr."
            Me.Label52.Text = "Max.Charge Curr."
            Me.Label86.Text = "Max.Discharge Power"
            Me.Label80.Text = "Max.Charge Power"
            Me.Label76.Text = "Daily Charge"
            Me.Label74.Text = "Daily Discharge"
            Me.Label82.Text = "Accu. Charge"
            Me.Label79.Text = "Accu. Discharge"
            Me.Label89.Text = "PCS Work Mode"
            Me.Label98.Text = "PCS Run Status"

            Me.GroupBox17.Text = "Digital Input Status"
            Me.Label56.Text = "Input 1"
            Me.Label66.Text = "Input 2"
            Me.Label55.Text = "Input 3"
            Me.Label54.Text = "Input 4"
            Me.Label53.Text = "Input 5"
            Me.Label11.Text = "Input 6"
            Me.Label37.Text = "Input 7"
            Me.Label32.Text = "Input 8"
            Me.Label63.Text = "Input 9"
            Me.Label73.Text = "Input 10"
            Me.Label19.Text = "Emergency Stop"
            Me.GroupBox8.Text = "Gens"
            Me.Label109.Text = "MSC ID"
            Me.Label114.Text = "Priority"
            Me.Label111.Text = "Module Count"
            Me.GroupBox1.Text = "Status and Delay"
            Me.Label141.Text = "Switch Status"
            Me.Label140.Text = "Remote Start"
            Me.GroupBox16.Text = "Output Status"
            Me.Label42.Text = "Output 1"
            Me.Label21.Text = "Output 2"
            Me.Label22.Text = "Output 3"
            Me.Label23.Text = "Output 4"
            Me.Label38.Text = "Output 5"
            Me.Label39.Text = "Output 6"
            Me.Label67.Text = "Output 7"
            Me.Label68.Text = "Output 8"
            Me.Label69.Text = "Output 9"
            Me.Label70.Text = "Output 10"
            Me.GroupBox7.Text = "Status"
            Me.Label84.Text = "System In Stop Mode"
            Me.Label85.Text = "System In Manual Mode"
            Me.Label5.Text = "System In Auto Mode"
            Me.Label16.Text = "PCS Normal"
            Me.Label6.Text = "PCS Close"
            Me.Label7.Text = "Common Alarm"
            Me.Label8.Text = "Run Status"

            Me.GroupBox9.Text = "Module Info"
            Me.Label117.Text = "Module Date"
            Me.Label119.Text = "Module Time"
            Me.Label12.Text = "Software Version"
            Me.Label13.Text = "Hardware Version"
            Me.Label14.Text = "Issue Date"
            Me.GroupBox3.Text = "Power Supply Volt"

            Me.GroupBox13.Text = "Alarms"
            Me.Label43.Text = "Shutdown"
            Me.Label46.Text = "Warn"
            Me.Label29.Text = "Trip and Stop"
            Me.Label27.Text = "Trip"
            Me.Label28.Text = "Safety Stop"
            Me.Label17.Text = "Safety Trip"
            Me.Label18.Text = "Block"
        End If
    End Sub

    ''' <summary>
    ''' Centres Panel1 horizontally while the form is wider than the panel; otherwise the panel is
    ''' pinned 10 pixels from the left edge.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If (Me.Width > Me.Panel1.Width) Then
            ' "/" produces a Double that is implicitly rounded into the Integer Left property with
            ' banker's rounding. For example, width 1001 with panel 800 gives 100.5, which becomes
            ' 100.
            Me.Panel1.Left = (Me.Width - Me.Panel1.Width) / 2
        Else
            Me.Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' Twenty buttons share this handler and are told apart by Name, so renaming a button in the
    ''' designer silently drops it from the Select Case. The buttons come in pairs that send the
    ''' same code from 21 to 30; one button of each pair also sets RemoteContorlFlag to 0.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button10.Click, Button8.Click, Button6.Click, Button4.Click, Button2.Click, Button11.Click, Button9.Click, Button7.Click, Button5.Click, Button3.Click, Button1.Click, Button18.Click, Button17.Click, Button14.Click, Button13.Click, Button20.Click, Button19.Click, Button16.Click, Button15.Click
        Dim btn As Button = sender
        ' The hand cursor is set on the clicked button itself, so each button gets the hand cursor
        ' after its first click.
        btn.Cursor = Cursors.Hand
        Select Case btn.Name
            Case "Button1"
                ComCmd.RemoteControl = 21
            Case "Button2"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 21
            Case "Button3"
                ComCmd.RemoteControl = 22
            Case "Button4"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 22
            Case "Button5"
                ComCmd.RemoteControl = 23
            Case "Button6"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 23
            Case "Button7"
                ComCmd.RemoteControl = 24
            Case "Button8"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 24
            Case "Button9"
                ComCmd.RemoteControl = 25
            Case "Button10"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 25
            Case "Button11"
                ComCmd.RemoteControl = 26
            Case "Button12"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 26
            Case "Button13"
                ComCmd.RemoteControl = 27
            ' Pairing here is not by consecutive numbers: Button13/Button17 share 27 and
            ' Button14/Button18 share 28, just as Button15/Button19 and Button16/Button20 share 29
            ' and 30 below.
            Case "Button17"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 27
            Case "Button14"
                ComCmd.RemoteControl = 28
            Case "Button18"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 28
            Case "Button15"
                ComCmd.RemoteControl = 29
            Case "Button19"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 29
            Case "Button16"
                ComCmd.RemoteControl = 30
            Case "Button20"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 30
        End Select
    End Sub

    ''' <summary>
    ''' Moving focus to CheckBox1 takes it away from whichever control held it whenever the pointer
    ''' enters Panel1.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Fills one sensor's name and value labels. The name comes from the sensor config at IndexStr1
    ''' and falls back to InitName when that string is empty. The ModValue of config entry IndexType
    ''' selects how SensorValue is shown. IIf evaluates both of its arguments, which is harmless
    ''' here because both are plain strings.
    ''' </summary>
    Private Sub DisplaySensor(ByVal IndexType As Integer, ByVal IndexStr1 As Integer, ByVal SensorValue As Integer, ByRef lblName As Label, ByRef lblValue As Label, ByVal InitName As String)
        Dim SensName As String
        SensName = stringFromConfig(BigConfig_Sensor, IndexStr1, 10, True)
        lblName.Text = IIf(SensName = "", InitName, SensName)

        ' Mode 0 greys out both labels and shows dashes in place of a value.
        If BigConfig_Sensor.ConfigList(IndexType).ModValue = 0 Then
            lblName.Enabled = False
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        ElseIf BigConfig_Sensor.ConfigList(IndexType).ModValue = 0 Then
            lblName.Enabled = True
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        ElseIf BigConfig_Sensor.ConfigList(IndexType).ModValue = 1 Then
            lblName.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = SharedFun.GetTempValue(SensorValue, 0)
        ElseIf BigConfig_Sensor.ConfigList(IndexType).ModValue = 2 Then
            lblName.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = SharedFun.GetPressValue(SensorValue, 0, False, -1)
        ElseIf BigConfig_Sensor.ConfigList(IndexType).ModValue = 3 Then
            lblName.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = SharedFun.GetLevelValue(SensorValue)
        End If
    End Sub

End Class
