' Gives the generator status form its per-language captions, keeps its main panel centred, turns
' clicks on forty paired output buttons into remote-control codes, and fills a sensor's title and
' value labels from configuration and live data. Linguister picks one of three caption sets from
' the shared Language value. Multicontrols_Click writes a code into Common.ComCmd.RemoteControl
' and, for the second button of each pair, also clears RemoteContorlFlag. SetSensor reads
' BigConfig_Sensor and RealTimeData and formats the reading through the temperature, pressure or
' level helper. The caption code and the click code rely on the same button pairing, so an output
' row's two buttons must agree in both places.
Imports NorleNix

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members take the default values 0 to 3 in declared order, so reordering them changes any
    ''' number they are compared with or stored as.
    ''' </summary>
    Private Enum JoinStr
        开路
        高
        低
        错误
    End Enum

    ''' <summary>
    ''' Sets every caption from the current Language in one of three branches: simplified Chinese,
    ''' Hong Kong traditional characters, or English for any other value. Keep the three branches
    ''' writing the same controls; a control set in only one branch keeps whatever text it had
    ''' before the call, such as its designer text or the previous language's caption.
    ''' </summary>
    Private Sub Linguister()
        If (Language = _Language.Simple_Chinese) Then
            GroupBox2.Text = "发动机信息"
            ' These fixed sensor titles can be overwritten by SetSensor when it is given the same
            ' label, since it writes either the configured name or the Sensor fallback into the
            ' title.
            Label41.Text = "可编程传感器1"
            Label4.Text = "可编程传感器2"
            Label3.Text = "可编程传感器3"
            Label47.Text = "可编程传感器4"
            Label45.Text = "可编程传感器5"
            Label121.Text = "可编程传感器6"
            Label110.Text = "发动机转速"
            Label113.Text = "电池电压"
            Label31.Text = "充电机电压" '充电机电压
            GroupBox11.Text = "增强信息"
            Label104.Text = "冷却液压力"
            Label105.Text = "燃油压力"
            Label107.Text = "涡轮压力"
            Label106.Text = "燃油温度"
            Label109.Text = "进气口温度"
            Label108.Text = "排气口温度"
            Label60.Text = "机油温度"
            Label112.Text = "燃油消耗"
            Label111.Text = "累计燃油消耗"
            Label61.Text = "冷却液位"
            Label25.Text = "发动机负载百分比"
            Label124.Text = "发动机温度" '发动机温度
            Label126.Text = "机油压力"
            GroupBox1.Text = "状态及延时"
            Label122.Text = "发电机状态"
            Label141.Text = "开关状态"
            Label140.Text = "远程开机状态"
            GroupBox9.Text = "模块信息"
            Label117.Text = "模块日期"
            Label119.Text = "模块时间"
            Label12.Text = "软件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "发布日期"
            GroupBox17.Text = "输入口" '输入口
            ' Input captions run 1 to 20, but the label numbers follow no order (Label56 is input
            ' 1, Label11 is input 6, Label79 is input 20), so find a row by its caption, not by
            ' its control name.
            Label56.Text = "输入口1"
            Label66.Text = "输入口2"
            Label55.Text = "输入口3" '输入口3
            Label54.Text = "输入口4" '输入口4
            Label53.Text = "输入口5"
            Label11.Text = "输入口6"
            Label37.Text = "输入口7"
            Label32.Text = "输入口8"
            Label63.Text = "输入口9"
            Label73.Text = "输入口10"
            Label71.Text = "输入口11"
            Label65.Text = "输入口12"
            Label64.Text = "输入口13"
            Label62.Text = "输入口14"
            Label33.Text = "输入口15"
            Label75.Text = "输入口16"
            Label76.Text = "输入口17"
            Label77.Text = "输入口18"
            Label78.Text = "输入口19"
            Label79.Text = "输入口20"
            Label19.Text = "紧急停机"
            GroupBox16.Text = "输出口"
            ' Output labels are scattered the same way: Label42 is output 1, Label100 is output 16
            ' and Label98 is output 20.
            Label42.Text = "输出口1" '输出口1

            Label21.Text = "输出口2"
            Label22.Text = "输出口3"
            Label23.Text = "输出口4" '输出口4
            Label38.Text = "输出口5"
            Label39.Text = "输出口6"
            Label67.Text = "输出口7"
            Label68.Text = "输出口8"
            Label72.Text = "输出口9"
            Label74.Text = "输出口10"
            Label81.Text = "输出口11"
            Label80.Text = "输出口12"
            Label82.Text = "输出口13"
            Label88.Text = "输出口14"
            Label86.Text = "输出口15"
            Label100.Text = "输出口16"
            Label83.Text = "输出口17"
            Label87.Text = "输出口18"
            Label89.Text = "输出口19"
            Label98.Text = "输出口20"

            ' Each output row has a pair of buttons: the first gets 输出 and the second 不输. This
            ' matches Multicontrols_Click, where both buttons of a pair write the same code and
            ' only the second also clears RemoteContorlFlag.
            Button1.Text = "输出"
            Button2.Text = "不输"
            Button3.Text = "输出"
            Button4.Text = "不输"
            Button5.Text = "输出"
            Button6.Text = "不输"
            Button7.Text = "输出"
            Button8.Text = "不输"
            Button9.Text = "输出"
            Button10.Text = "不输"
            Button11.Text = "输出"
            Button12.Text = "不输"
            ' From output 7 on, the two buttons of a pair are not adjacent numbers: Button13 and
            ' Button17 belong to output 7, Button14 and Button18 to output 8. Button21 and
            ' Button31 belong to output 11, and later pairs keep that plus-ten gap.
            Button13.Text = "输出"
            Button14.Text = "输出"
            Button17.Text = "不输"
            Button18.Text = "不输"
            Button15.Text = "输出"
            Button16.Text = "输出"
            Button19.Text = "不输"
            Button20.Text = "不输"
            Button21.Text = "输出"
            Button31.Text = "不输"
            Button22.Text = "输出"
            Button32.Text = "不输"
            Button23.Text = "输出"
            Button33.Text = "不输"
            Button25.Text = "输出"
            Button35.Text = "不输"
            Button29.Text = "输出"
            Button39.Text = "不输"
            Button30.Text = "输出"
            Button40.Text = "不输"
            Button24.Text = "输出"
            Button34.Text = "不输"
            Button26.Text = "输出"
            Button36.Text = "不输"
            Button27.Text = "输出"
            Button37.Text = "不输"
            Button28.Text = "输出"
            Button38.Text = "不输"
            GroupBox10.Text = "累计电能"

            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"

            GroupBox7.Text = "状态"
            Label84.Text = "系统在停机模式"
            Label85.Text = "系统在手动模式"
            Label5.Text = "系统在自动模式"
            Label90.Text = "系统在测试模式"
            Label16.Text = "发电正常"
            Label6.Text = "发电合闸"
            Label7.Text = "公共报警灯"
            Label8.Text = "机组运行灯"
            Label128.Text = "市电并联模式"
            Label129.Text = "功率管理模式"
            Label130.Text = "静态并联模式" '静态并联模式
            Label131.Text = "面板按键禁止"
            Label138.Text = "仪表模式"
            ' The Modbus term stays in Latin letters in every branch.
            Label139.Text = "Modbus通信控制禁止"

            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            Label46.Text = "警告报警"
            Label29.Text = "跳闸停机报警"
            Label27.Text = "跳闸报警"
            Label28.Text = "安全跳闸停机"
            Label17.Text = "安全跳闸"
            Label18.Text = "闭锁"
        ElseIf Language = _Language.Hongkong Then
            GroupBox2.Text = "發動機信息"
            Label41.Text = "可編程傳感器1"
            Label4.Text = "可編程傳感器2"
            Label3.Text = "可編程傳感器3"
            Label47.Text = "可編程傳感器4"
            Label45.Text = "可編程傳感器5"
            Label121.Text = "可編程傳感器6"
            Label110.Text = "發動機轉速"
            Label113.Text = "電池電壓"
            Label31.Text = "充電機電壓" '充电机电压
            GroupBox11.Text = "增強信息"
            Label104.Text = "冷卻液壓力"
            Label105.Text = "燃油壓力"
            Label107.Text = "渦輪壓力"
            Label106.Text = "燃油溫度"
            Label109.Text = "進氣口溫度"
            Label108.Text = "排氣口溫度"
            Label60.Text = "機油溫度"
            Label112.Text = "燃油消耗"
            Label111.Text = "累計燃油消耗"
            Label61.Text = "冷卻液位"
            Label25.Text = "發動機負載百分比"
            Label124.Text = "發動機溫度" '发动机温度
            Label126.Text = "機油壓力"
            GroupBox1.Text = "狀態及延時"
            Label122.Text = "發電機狀態"
            Label141.Text = "開關狀態"
            Label140.Text = "遠程開機狀態"
            GroupBox9.Text = "模塊信息"
            Label117.Text = "模塊日期"
            Label119.Text = "模塊時間"
            Label12.Text = "軟件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "發佈日期"
            GroupBox17.Text = "輸入口"

            Label56.Text = "輸入口1"
            Label66.Text = "輸入口2"
            Label55.Text = "輸入口3" '输入口3
            Label54.Text = "輸入口4" '输入口4
            Label53.Text = "輸入口5"
            Label11.Text = "輸入口6"
            Label37.Text = "輸入口7"
            Label32.Text = "輸入口8"
            Label63.Text = "輸入口9"
            Label73.Text = "輸入口10"
            Label71.Text = "輸入口11"
            Label65.Text = "輸入口12"
            Label64.Text = "輸入口13"
            Label62.Text = "輸入口14"
            Label33.Text = "輸入口15"
            Label75.Text = "輸入口16"
            Label76.Text = "輸入口17"
            Label77.Text = "輸入口18"
            Label78.Text = "輸入口19"
            Label79.Text = "輸入口20"
            Label19.Text = "緊急停機"
            GroupBox16.Text = "輸出口"

            Label42.Text = "輸出口1"
            Label21.Text = "輸出口2"
            Label22.Text = "輸出口3"
            Label23.Text = "輸出口4" '输出口4
            Label38.Text = "輸出口5"
            Label39.Text = "輸出口6"
            Label67.Text = "輸出口7"
            Label68.Text = "輸出口8"
            Label72.Text = "輸出口9"
            Label74.Text = "輸出口10"
            Label81.Text = "輸出口11"
            Label80.Text = "輸出口12"
            Label82.Text = "輸出口13"
            Label88.Text = "輸出口14"
            Label86.Text = "輸出口15"
            Label100.Text = "輸出口16"
            Label83.Text = "輸出口17"
            Label87.Text = "輸出口18"
            Label89.Text = "輸出口19"
            Label98.Text = "輸出口20"

            ' Same pairing as the simplified branch: 輸出 on the first button of an output row, 不輸
            ' on the second.
            Button1.Text = "輸出"
            Button2.Text = "不輸"
            Button3.Text = "輸出"
            Button4.Text = "不輸"
            Button5.Text = "輸出"
            Button6.Text = "不輸"
            Button7.Text = "輸出"
            Button8.Text = "不輸"
            Button9.Text = "輸出"
            Button10.Text = "不輸"
            Button11.Text = "輸出"
            Button12.Text = "不輸"
            Button13.Text = "輸出"
            Button14.Text = "輸出"
            Button17.Text = "不輸"
            Button18.Text = "不輸"
            Button15.Text = "輸出"
            Button16.Text = "輸出"
            Button19.Text = "不輸"
            Button20.Text = "不輸"
            Button21.Text = "輸出"
            Button31.Text = "不輸"
            Button22.Text = "輸出"
            Button32.Text = "不輸"
            Button23.Text = "輸出"
            Button33.Text = "不輸"
            Button25.Text = "輸出"
            Button35.Text = "不輸"
            Button29.Text = "輸出"
            Button39.Text = "不輸"
            Button30.Text = "輸出"
            Button40.Text = "不輸"
            Button24.Text = "輸出"
            Button34.Text = "不輸"
            Button26.Text = "輸出"
            Button36.Text = "不輸"
            Button27.Text = "輸出"
            Button37.Text = "不輸"
            Button28.Text = "輸出"
            Button38.Text = "不輸"
            GroupBox10.Text = "累計電能"

            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"

            GroupBox7.Text = "狀態"
            Label84.Text = "系統在停機模式"
            Label85.Text = "系統在手動模式"
            Label5.Text = "系統在自動模式"
            Label90.Text = "系統在測試模式"
            Label16.Text = "發電正常"
            Label6.Text = "發電合閘"
            Label7.Text = "公共報警燈"
            Label8.Text = "機組運行燈"
            Label128.Text = "市電並聯模式"
            Label129.Text = "功率管理模式"
            Label130.Text = "靜態並聯模式" '静态并联模式
            Label131.Text = "面板按鍵禁止"
            Label138.Text = "儀錶模式"
            Label139.Text = "Modbus通信控制禁止"

            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label46.Text = "警告報警"
            Label29.Text = "跳閘停機報警"
            Label27.Text = "跳閘報警"
            Label28.Text = "安全跳閘停機"
            Label17.Text = "安全跳閘"
            Label18.Text = "閉鎖"

        Else
            ' English is the fallback for every Language value other than the two Chinese ones,
            ' including any value added to _Language later.
            GroupBox2.Text = "Engine Info"
            Label41.Text = "Flex. Sensor 1"
            Label4.Text = "Flex. Sensor 2"
            Label3.Text = "Flex. Sensor 3"
            Label47.Text = "Flex. Sensor 4"
            Label45.Text = "Flex. Sensor 5"
            Label121.Text = "Flex. Sensor 6"
            Label110.Text = "Engine Speed"
            Label113.Text = "Battery Volt"
            Label31.Text = "Charger Volt"
            GroupBox11.Text = "More Info"
            Label104.Text = "Coolant Pressure"
            Label105.Text = "Fuel Pressure"
            Label107.Text = "Turbo Pressure"
            Label106.Text = "Fuel Temperature"
            Label109.Text = "Inlet Temperature"
            Label108.Text = "Exhaust Temperature"
            Label60.Text = "Oil Temperature"
            Label112.Text = "Fuel Consumption"
            Label111.Text = "Total Fuel Consumption"
            Label61.Text = "Coolant Level"
            Label25.Text = "Precent Load"
            Label124.Text = "Engine Temperature"
            Label126.Text = "Oil Pressure"
            GroupBox1.Text = "Status and Delay"
            Label122.Text = "Gen Status"
            Label141.Text = "Switch Status"
            Label140.Text = "Remote Start"
            GroupBox9.Text = "Module Info"
            Label117.Text = "Module Date"
            Label119.Text = "Module Time"
            Label12.Text = "Software Version"
            Label13.Text = "Hardware Version"
            Label14.Text = "Issue Date"
            GroupBox17.Text = "Digital Input Status"

            Label56.Text = "Input 1"
            Label66.Text = "Input 2"
            Label55.Text = "Input 3"
            Label54.Text = "Input 4"
            Label53.Text = "Input 5"
            Label11.Text = "Input 6"
            Label37.Text = "Input 7"
            Label32.Text = "Input 8"
            Label63.Text = "Input 9"
            Label73.Text = "Input 10"
            Label71.Text = "Input 11"
            Label65.Text = "Input 12"
            Label64.Text = "Input 13"
            Label62.Text = "Input 14"
            Label33.Text = "Input 15"
            Label75.Text = "Input 16"
            Label76.Text = "Input 17"
            Label77.Text = "Input 18"
            Label78.Text = "Input 19"
            Label79.Text = "Input 20"
            Label19.Text = "Emergency Stop"
            GroupBox16.Text = "Output Status"

            Label42.Text = "Output 1"
            Label21.Text = "Output 2"
            Label22.Text = "Output 3"

            Label23.Text = "Output 4"
            Label38.Text = "Output 5"
            Label39.Text = "Output 6"
            Label67.Text = "Output 7"
            Label68.Text = "Output 8"
            Label72.Text = "Output 9"
            Label74.Text = "Output 10"
            Label81.Text = "Output 11"
            Label80.Text = "Output 12"
            Label82.Text = "Output 13"
            Label88.Text = "Output 14"
            Label86.Text = "Output 15"
            Label100.Text = "Output 16"
            Label83.Text = "Output 17"
            Label87.Text = "Output 18"
            Label89.Text = "Output 19"
            Label98.Text = "Output 20"

            ' Y and N take the place of 输出 and 不输, keeping the same first and second button in
            ' each output pair.
            Button1.Text = "Y"
            Button2.Text = "N"
            Button3.Text = "Y"
            Button4.Text = "N"
            Button5.Text = "Y"
            Button6.Text = "N"
            Button7.Text = "Y"
            Button8.Text = "N"
            Button9.Text = "Y"
            Button10.Text = "N"
            Button11.Text = "Y"
            Button12.Text = "N"
            Button13.Text = "Y"
            Button14.Text = "Y"
            Button17.Text = "N"
            Button18.Text = "N"
            Button15.Text = "Y"
            Button16.Text = "Y"
            Button19.Text = "N"
            Button20.Text = "N"
            Button21.Text = "Y"
            Button31.Text = "N"
            Button22.Text = "Y"
            Button32.Text = "N"
            Button23.Text = "Y"
            Button33.Text = "N"
            Button25.Text = "Y"
            Button35.Text = "N"
            Button29.Text = "Y"
            Button39.Text = "N"
            Button30.Text = "Y"
            Button40.Text = "N"
            Button24.Text = "Y"
            Button34.Text = "N"
            Button26.Text = "Y"
            Button36.Text = "N"
            Button27.Text = "Y"
            Button37.Text = "N"
            Button28.Text = "Y"
            Button38.Text = "N"

            GroupBox10.Text = "Accumulation"
            GroupBox8.Text = "Accumulated Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"

            GroupBox7.Text = "Status"
            Label84.Text = "System In Stop Mode"
            Label85.Text = "System In Manual Mode"
            Label5.Text = "System In Auto Mode"
            Label90.Text = "System In Test Mode"
            Label16.Text = "Gens Normal"
            Label6.Text = "Gens Close"
            Label7.Text = "Common Alarm"
            Label8.Text = "Sensing Run"
            Label128.Text = "Mains Parallel Mode"
            Label129.Text = "Power Manager Mode"
            Label130.Text = "Static Parallel"
            Label131.Text = "Panel Lock"
            Label138.Text = "Instrument Mode"
            Label139.Text = "Prohibit Modbus Com Control"

            GroupBox13.Text = "Alarms"
            Label43.Text = "Shutdown"
            Label46.Text = "Warn"
            Label29.Text = "Trip and Stop"
            Label27.Text = "Trip"
            Label28.Text = "Safety Stop"
            Label17.Text = "Safety Trip"
            Label18.Text = "Block"
        End If
    End Sub


    ''' <summary>
    ''' Centres Panel1 horizontally while the form is wider than the panel; when the form is
    ''' narrower or exactly as wide, it pins the panel 10 pixels from the left, so the panel's left
    ''' edge stays in view. The division is floating-point and is converted to an integer on
    ''' assignment, rounding half to even. For example, a form 1001 wide with a panel 800 wide gives
    ''' 100.5, stored as 100; a form 1003 wide gives 101.5, stored as 102.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If

    End Sub

    ''' <summary>
    ''' Handles all forty output buttons. The button's Name picks the code: output n gets 20 + n, so
    ''' output 1 is 21 and output 20 is 40, and both buttons of a pair write the same code. The
    ''' match is on the Name string, so renaming a button in the designer makes its click fall
    ''' through the Select with no effect.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button10.Click, Button8.Click, Button6.Click, Button4.Click, Button2.Click, Button11.Click, Button9.Click, Button7.Click, Button5.Click, Button3.Click, Button1.Click, Button18.Click, Button17.Click, Button14.Click, Button13.Click, Button20.Click, Button19.Click, Button16.Click, Button15.Click, Button40.Click, Button39.Click, Button38.Click, Button37.Click, Button36.Click, Button35.Click, Button34.Click, Button33.Click, Button32.Click, Button31.Click, Button30.Click, Button29.Click, Button28.Click, Button27.Click, Button26.Click, Button25.Click, Button24.Click, Button23.Click, Button22.Click, Button21.Click
        ' The implicit conversion from Object throws if sender is not a Button. Every event listed
        ' in Handles comes from a Button.
        Dim btn As Button = sender
        ' The hand cursor is set on a button only when it is clicked, so each button shows the
        ' default cursor until its first click.
        btn.Cursor = Cursors.Hand
        Select Case btn.Name
            Case "Button1"
                Common.ComCmd.RemoteControl = 21 ' 第1路输出
            Case "Button2"
                ' Second half of the output 1 pair: it writes the same code 21 as Button1 but
                ' first sets RemoteContorlFlag to 0. First-half buttons leave the flag unchanged.
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 21 '第1路输出
            Case "Button3"
                Common.ComCmd.RemoteControl = 22  '第2路输出
            Case "Button4"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 22 ' 第2路输出
            Case "Button5"
                Common.ComCmd.RemoteControl = 23  '第3路输出
            Case "Button6"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 23 ' 第3路输出
            Case "Button7"
                Common.ComCmd.RemoteControl = 24 '第4路输出
            Case "Button8"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 24 ' 第4路输出
            Case "Button9"
                Common.ComCmd.RemoteControl = 25 '第5路输出
            Case "Button10"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 25 ' 第5路输出
            Case "Button11"
                Common.ComCmd.RemoteControl = 26 '第6路输出
            Case "Button12"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 26 ' 第6路输出
            ' From here the pairs are not adjacent button numbers: Button13 and Button17 both
            ' write 27, and Button14 and Button18 both write 28.
            Case "Button13"
                Common.ComCmd.RemoteControl = 27 '第7路输出
            Case "Button17"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 27 '第7路输出
            Case "Button14"
                Common.ComCmd.RemoteControl = 28 '第8路输出
            Case "Button18"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 28 '第8路输出
            Case "Button15"
                Common.ComCmd.RemoteControl = 29 '第9路输出
            Case "Button19"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 29 '第9路输出
            Case "Button16"
                Common.ComCmd.RemoteControl = 30 '第10路输出
            Case "Button20"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 30 '第10路输出
            ' For outputs 11 to 20, the second button's number is the first button's plus ten, but
            ' the first buttons are not in output order. Button25 is output 14 (code 34) with
            ' Button35, and Button24 is output 17 (code 37) with Button34.
            Case "Button21"
                Common.ComCmd.RemoteControl = 31 '第11路输出
            Case "Button31"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 31 '第11路输出
            Case "Button22"
                Common.ComCmd.RemoteControl = 32 '第12路输出
            Case "Button32"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 32 '第12路输出
            Case "Button23"
                Common.ComCmd.RemoteControl = 33 '第13路输出
            Case "Button33"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 33 '第13路输出
            Case "Button25"
                Common.ComCmd.RemoteControl = 34 '第14路输出
            Case "Button35"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 34 '第14路输出
            Case "Button29"
                Common.ComCmd.RemoteControl = 35 '第15路输出
            Case "Button39"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 35 '第15路输出
            Case "Button30"
                Common.ComCmd.RemoteControl = 36 '第16路输出
            Case "Button40"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 36 '第16路输出
            Case "Button24"
                Common.ComCmd.RemoteControl = 37 '第17路输出 
            Case "Button34"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 37 '第17路输出  
            Case "Button26"
                Common.ComCmd.RemoteControl = 38 '第18路输出
            Case "Button36"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 38 '第18路输出
            Case "Button27"
                Common.ComCmd.RemoteControl = 39 '第19路输出
            Case "Button37"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 39 '第19路输出
            Case "Button28"
                ' Button28 and Button38 close the range at 40, the highest code this handler
                ' writes.
                Common.ComCmd.RemoteControl = 40 '第20路输出
            Case "Button38"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 40 '第20路输出
        End Select
    End Sub

    ''' <summary>
    ''' Entering either the form or Panel1 with the mouse moves focus to CheckBox1. Focus left on a
    ''' clicked button or any other control is taken there each time the pointer comes in.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter
        CheckBox1.Focus()
    End Sub

    '设置传感器
    Private Sub SetSensor(ByVal Index As Integer, ByVal strIndex As Integer, ByVal sensorTypeIndex As Integer, ByVal cuveTypeIndex As Integer, ByVal valueIndex As Integer, ByRef lblTitle As Label, ByRef lblValue As Label)
        ' An empty string back means no custom name is configured for this sensor.
        Dim str As String = stringFromConfig(BigConfig_Sensor, strIndex, 10, True)
        ' IIf evaluates both arguments, so Sensor(Index) is read even when a configured name
        ' exists, and Index must be in range on every call. For example, str "Oil" shows "Oil",
        ' while an empty str shows Sensor(Index).
        lblTitle.Text = IIf(str = "", Sensor(Index), str)

        ' Checks run in this order and the first match wins. Type 0 or 4 greys both labels; then
        ' curve 0 keeps the title active but shows dashes; then type 1, 2 or 3 formats the
        ' reading. A type-1 sensor whose curve entry is 0 therefore shows dashes, not a
        ' temperature.
        If BigConfig_Sensor.ConfigList(sensorTypeIndex).ModValue = 0 Then '未使用
            lblTitle.Enabled = False
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        ElseIf BigConfig_Sensor.ConfigList(sensorTypeIndex).ModValue = 4 Then
            lblTitle.Enabled = False
            lblValue.Enabled = False
            lblValue.Text = "- - -"
        ElseIf BigConfig_Sensor.ConfigList(cuveTypeIndex).ModValue = 0 Then  '空白
            lblTitle.Enabled = True
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        ElseIf BigConfig_Sensor.ConfigList(sensorTypeIndex).ModValue = 1 Then  '温度 
            lblTitle.Enabled = True
            lblValue.Enabled = True
            ' Temperature, pressure and level each go through their own helper, and the unit and
            ' format come from that helper, not from this method.
            lblValue.Text = GetTempValue(RealTimeData(valueIndex), 0)
        ElseIf BigConfig_Sensor.ConfigList(sensorTypeIndex).ModValue = 2 Then  '压力
            lblTitle.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = GetPressValue(RealTimeData(valueIndex), 0, False, -1)
        ElseIf BigConfig_Sensor.ConfigList(sensorTypeIndex).ModValue = 3 Then  ' 液位
            lblTitle.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = GetLevelValue(RealTimeData(valueIndex))
        End If
    End Sub

End Class
