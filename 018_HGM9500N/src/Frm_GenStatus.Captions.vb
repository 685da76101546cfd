' Holds the captions, alarm display and operator actions of the generator status form. Linguister
' sets every caption from Common.Language. DisplayAlarm turns an alarm list into a counted,
' colour-flipping label and a listbox. The output buttons write a remote-control code into
' Common.ComCmd.RemoteControl. TextBox2 is checked against TextBox1 to show or hide PictureBox23.
' The print buttons encode TextBox1 as a QR image and send it through Print_BarCode with the
' PrinterPara settings, or open Frm_Printer with the same text.
Imports NorleNix

Partial Public Class Frm_GenStatus
    Inherits Form

    ''' <summary>
    ''' Members take implicit values 0 through 6 in declaration order, so reordering or inserting
    ''' members changes the number behind any value stored or compared as this type.
    ''' </summary>
    Private Enum JoinStr
        开路
        高
        低
        错误
        超速
        欠速
        丢失
    End Enum

#Region "函数方法和事件"
    ''' <summary>
    ''' Shows one alarm category: an empty list hides both controls, otherwise the listbox is synced
    ''' to the list and the label shows the category name with a count. The ByRef parameters are
    ''' never reassigned here, so passing them by value would behave the same.
    ''' </summary>
    Private Sub DisplayAlarm(ByRef ListAlarm As List(Of String), ByRef lblAlarm As Label, ByRef listboxAlarm As ListBox, ByVal lblStr As String, ByVal colorAlarm As Color)
        ' Returning early on an empty list leaves the old listbox items and label colours in place
        ' while hidden. When alarms reappear, the count differs from the stale items, so the
        ' listbox is rebuilt.
        If ListAlarm.Count = 0 Then
            lblAlarm.Visible = False
            listboxAlarm.Visible = False
            Return
        Else
            lblAlarm.Visible = True
            listboxAlarm.Visible = True
        End If

        ' The listbox is rebuilt only when the count or any item's text differs. An unchanged list
        ' leaves the items untouched, so repeated calls do not clear the user's selection.
        If ListAlarm.Count <> listboxAlarm.Items.Count Then
            listboxAlarm.Items.Clear()
            listboxAlarm.Items.AddRange(ListAlarm.ToArray)
        Else
            For i As Integer = 0 To ListAlarm.Count - 1
                ' Items are compared position by position, so the same alarms in a new order also
                ' count as a change and trigger a full rebuild.
                If ListAlarm.Item(i) <> listboxAlarm.Items(i).ToString Then
                    listboxAlarm.Items.Clear()
                    listboxAlarm.Items.AddRange(ListAlarm.ToArray)
                    Exit For
                End If
            Next
        End If

        ' For example, three alarms with lblStr "Shutdown" give the text "Shutdown(3)".
        lblAlarm.Text = lblStr & "(" & ListAlarm.Count & ")"
        ' Each call swaps the label between a colorAlarm background and a white background.
        ' Calling this repeatedly with the same colour makes the label blink. Calling it once
        ' leaves whichever state the previous call did not set.
        If lblAlarm.BackColor = colorAlarm Then
            lblAlarm.BackColor = Color.White
            ' Label46 is the control Linguister captions "Warn"/"警告报警". Its text stays black in
            ' both phases, while other labels alternate between colorAlarm text on white and white
            ' text on colorAlarm.
            If lblAlarm Is Label46 Then
                lblAlarm.ForeColor = Color.Black
            Else
                lblAlarm.ForeColor = colorAlarm
            End If
        Else
            lblAlarm.BackColor = colorAlarm
            If lblAlarm Is Label46 Then
                lblAlarm.ForeColor = Color.Black
            Else
                lblAlarm.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets eleven value labels to the placeholder "- - -", so they show no stale reading until
    ''' new text is written into them.
    ''' </summary>
    Private Sub SetInitEngineStrongInfo()
        Me.Label58.Text = "- - -"
        Me.Label57.Text = "- - -"
        Me.Label30.Text = "- - -"
        Me.Label49.Text = "- - -"
        Me.Label48.Text = "- - -"
        Me.Label34.Text = "- - -"
        Me.Label51.Text = "- - -"
        Me.Label50.Text = "- - -"
        Me.Label59.Text = "- - -"
        Me.Label52.Text = "- - -"
        Me.Label26.Text = "- - -"

    End Sub

#End Region

#Region "UI界面鼠标双击，单击事件"

    ''' <summary>
    ''' Gives the clicked picture a translucent tint (alpha 100 of the colour 172, 0, 247). Nothing
    ''' in this handler restores the previous colour, so the tint remains after the button is
    ''' released.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseDown
        Dim pic As PictureBox = CType(sender, PictureBox)
        pic.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub


#End Region

    '标题
    Private Sub Linguister()
        ' Each branch assigns the same set of controls. A control added to the form needs its
        ' caption in all three branches, or it keeps its previous text in the languages that omit
        ' it. Any language value other than Chinese or Taiwan falls through to English.
        Select Case Common.Language
            Case Common._Language.Chinese
                Me.GroupBox2.Text = "发动机信息"
                Me.Label41.Text = "发动机温度"
                Me.Label4.Text = "机油压力"
                Me.Label3.Text = "燃油位"
                Me.Label47.Text = "可编程传感器1"
                Me.Label45.Text = "可编程传感器2"
                Me.Label110.Text = "发动机转速"
                Me.Label113.Text = "电池电压"
                Me.Label31.Text = "充电机电压"

                Me.GroupBox11.Text = "增强信息"
                Me.Label104.Text = "冷却液压力"
                Me.Label105.Text = "燃油压力"
                Me.Label107.Text = "涡轮压力"
                Me.Label106.Text = "燃油温度"
                Me.Label109.Text = "进气口温度"
                Me.Label108.Text = "排气口温度"
                Me.Label60.Text = "机油温度"
                Me.Label112.Text = "燃油消耗"
                Me.Label111.Text = "累计燃油消耗"
                Me.Label61.Text = "冷却液位"
                Me.Label25.Text = "发动机负载百分比"

                Me.GroupBox1.Text = "状态及延时"
                Me.Label122.Text = "发电机状态"
                Me.Label141.Text = "开关状态"
                Me.Label140.Text = "远程开机状态"

                Me.GroupBox9.Text = "模块信息"
                Me.Label117.Text = "模块日期"
                Me.Label119.Text = "模块时间"
                Me.Label12.Text = "软件版本"
                Me.Label13.Text = "硬件版本"
                Me.Label14.Text = "发布日期"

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
                Me.Label71.Text = "输入口11"
                Me.Label65.Text = "输入口12"
                Me.Label64.Text = "输入口13"
                Me.Label62.Text = "输入口14"
                Me.Label33.Text = "输入口15"
                Me.Label19.Text = "紧急停机"

                Me.GroupBox16.Text = "输出口"
                Me.Label42.Text = "输出口1"
                Me.Label21.Text = "输出口2"
                Me.Label22.Text = "输出口3"
                Me.Label23.Text = "输出口4"
                Me.Label38.Text = "输出口5"
                Me.Label39.Text = "输出口6"
                Me.Label67.Text = "输出口7"
                Me.Label68.Text = "输出口8"
                Me.Label69.Text = "燃油继电器输出"
                Me.Label70.Text = "起动继电器输出"

                Me.GroupBox10.Text = "累计电能"

                Me.GroupBox8.Text = "累计开机"
                Me.Label93.Text = "时间"
                Me.Label94.Text = "次数"

                Me.GroupBox3.Text = "维护倒计时"

                Me.GroupBox7.Text = "状态"
                Me.Label84.Text = "系统在停机模式"
                Me.Label85.Text = "系统在手动模式"
                Me.Label5.Text = "系统在自动模式"
                Me.Label16.Text = "发电正常"
                Me.Label6.Text = "发电合闸"
                Me.Label7.Text = "公共报警灯"
                Me.Label8.Text = "机组运行灯"

                Me.GroupBox13.Text = "报警"
                Me.Label43.Text = "停机报警"
                Me.Label46.Text = "警告报警"
                Me.Label29.Text = "跳闸停机报警"
                Me.Label27.Text = "跳闸报警"
                Me.Label28.Text = "安全跳闸停机"
                Me.Label17.Text = "安全跳闸"
                Me.Label18.Text = "闭锁"
                Me.Label76.Text = "指示"

                Me.Btn_print.Text = "打印"
                Me.Btn_printSet.Text = "打印设置"
                Me.Label75.Text = "对应上位机"
                Me.Label72.Text = "建议软件升级至最新版本"

                ' Odd-numbered buttons plus Button13/Button14 are the "output" choice of each
                ' pair. Multicontrols_Click maps them to the remote-control codes.
                Me.Button1.Text = "输出"
                Me.Button3.Text = "输出"
                Me.Button5.Text = "输出"
                Me.Button7.Text = "输出"
                Me.Button9.Text = "输出"
                Me.Button11.Text = "输出"
                Me.Button13.Text = "输出"
                Me.Button14.Text = "输出"

                Me.Button2.Text = "不输出"
                Me.Button4.Text = "不输出"
                Me.Button6.Text = "不输出"
                Me.Button8.Text = "不输出"
                Me.Button10.Text = "不输出"
                Me.Button12.Text = "不输出"
                Me.Button17.Text = "不输出"
                Me.Button18.Text = "不输出"

                Me.Label79.Text = "可编程温度传感器"
                Me.Label80.Text = "可编程油压传感器"
                Me.Label78.Text = "可编程液位传感器"
                Me.Label89.Text = "充电电压"
                Me.Label86.Text = "充电电流"

            ' Traditional-character captions, mirroring the simplified Chinese branch control for
            ' control.
            Case Common._Language.Taiwan
                Me.GroupBox2.Text = "發動機信息"
                Me.Label41.Text = "發動機溫度"
                Me.Label4.Text = "機油壓力"
                Me.Label3.Text = "燃油位"
                Me.Label47.Text = "可編程傳感器1"
                Me.Label45.Text = "可編程傳感器2"
                Me.Label110.Text = "發動機轉速"
                Me.Label113.Text = "電池電壓"
                Me.Label31.Text = "充電機電壓"

                Me.GroupBox11.Text = "增強信息"
                Me.Label104.Text = "冷卻液壓力"
                Me.Label105.Text = "燃油壓力"
                Me.Label107.Text = "渦輪壓力"
                Me.Label106.Text = "燃油溫度"
                Me.Label109.Text = "進氣口溫度"
                Me.Label108.Text = "排氣口溫度"
                Me.Label60.Text = "機油溫度"
                Me.Label112.Text = "燃油消耗"
                Me.Label111.Text = "累計燃油消耗"
                Me.Label61.Text = "冷卻液位"
                Me.Label25.Text = "發動機負載百分比"

                Me.GroupBox1.Text = "狀態及延時"
                Me.Label122.Text = "發電機狀態"
                Me.Label141.Text = "開關狀態"
                Me.Label140.Text = "遠程開機狀態"

                Me.GroupBox9.Text = "模塊信息"
                Me.Label117.Text = "模塊日期"
                Me.Label119.Text = "模塊時間"
                Me.Label12.Text = "軟件版本"
                Me.Label13.Text = "硬件版本"
                Me.Label14.Text = "發布日期"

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
                Me.Label71.Text = "輸入口11"
                Me.Label65.Text = "輸入口12"
                Me.Label64.Text = "輸入口13"
                Me.Label62.Text = "輸入口14"
                Me.Label33.Text = "輸入口15"
                Me.Label19.Text = "緊急停機"

                Me.GroupBox16.Text = "輸出口"
                Me.Label42.Text = "輸出口1"
                Me.Label21.Text = "輸出口2"
                Me.Label22.Text = "輸出口3"
                Me.Label23.Text = "輸出口4"
                Me.Label38.Text = "輸出口5"
                Me.Label39.Text = "輸出口6"
                Me.Label67.Text = "輸出口7"
                Me.Label68.Text = "輸出口8"
                Me.Label69.Text = "燃油繼電器輸出"
                Me.Label70.Text = "起動繼電器輸出"

                Me.GroupBox10.Text = "累計電能"

                Me.GroupBox8.Text = "累計開機"
                Me.Label93.Text = "時間"
                Me.Label94.Text = "次數"

                Me.GroupBox3.Text = "維護倒計時"

                Me.GroupBox7.Text = "狀態"
                Me.Label84.Text = "系統在停機模式"
                Me.Label85.Text = "系統在手動模式"
                Me.Label5.Text = "系統在自動模式"
                Me.Label16.Text = "發電正常"
                Me.Label6.Text = "發電合閘"
                Me.Label7.Text = "公共報警燈"
                Me.Label8.Text = "機組運行燈"

                Me.GroupBox13.Text = "報警"
                Me.Label43.Text = "停機報警"
                Me.Label46.Text = "警告報警"
                Me.Label29.Text = "跳閘停機報警"
                Me.Label27.Text = "跳閘報警"
                Me.Label28.Text = "安全跳閘停機"
                Me.Label17.Text = "安全跳閘"
                Me.Label18.Text = "閉鎖"
                Me.Label76.Text = "指示"

                Me.Btn_print.Text = "打印"
                Me.Btn_printSet.Text = "打印設置"
                Me.Label75.Text = "對應上位機"
                Me.Label72.Text = "建議軟件升級至最新版本"

                Me.Button1.Text = "輸出"
                Me.Button3.Text = "輸出"
                Me.Button5.Text = "輸出"
                Me.Button7.Text = "輸出"
                Me.Button9.Text = "輸出"
                Me.Button11.Text = "輸出"
                Me.Button13.Text = "輸出"
                Me.Button14.Text = "輸出"

                Me.Button2.Text = "不輸出"
                Me.Button4.Text = "不輸出"
                Me.Button6.Text = "不輸出"
                Me.Button8.Text = "不輸出"
                Me.Button10.Text = "不輸出"
                Me.Button12.Text = "不輸出"
                Me.Button17.Text = "不輸出"
                Me.Button18.Text = "不輸出"

                Me.Label79.Text = "可編程溫度傳感器"
                Me.Label80.Text = "可編程油壓傳感器"
                Me.Label78.Text = "可編程液位傳感器"
                Me.Label89.Text = "充電電壓"
                Me.Label86.Text = "充電電流"

            ' English captions. The output button pairs get short "Y"/"N" labels instead of the
            ' full words used in the Chinese branches.
            Case Else

                Me.GroupBox2.Text = "Engine Info"
                Me.Label41.Text = "Engine Temp"
                Me.Label4.Text = "Oil Pressure"
                Me.Label3.Text = "Fuel Level"
                Me.Label47.Text = "Flex. Sensor 1"
                Me.Label45.Text = "Flex. Sensor 2"
                Me.Label110.Text = "Engine Speed"
                Me.Label113.Text = "Battery Volt"
                Me.Label31.Text = "Charger Volt"

                Me.GroupBox11.Text = "More Info"
                Me.Label104.Text = "Coolant Pressure"
                Me.Label105.Text = "Fuel Pressure"
                Me.Label107.Text = "Turbo Pressure"
                Me.Label106.Text = "Fuel Temperature"
                Me.Label109.Text = "Inlet Temperature"
                Me.Label108.Text = "Exhaust Temperature"
                Me.Label60.Text = "Oil Temperature"
                Me.Label112.Text = "Fuel Consumption"
                Me.Label111.Text = "Total Fuel Consumption"
                Me.Label61.Text = "Coolant Level"
                Me.Label25.Text = "Precent Load"

                Me.GroupBox1.Text = "Status and Delay"
                Me.Label122.Text = "Gen Status"
                Me.Label141.Text = "Switch Status"
                Me.Label140.Text = "Remote Start"

                Me.GroupBox9.Text = "Module Info"
                Me.Label117.Text = "Module Date"
                Me.Label119.Text = "Module Time"
                Me.Label12.Text = "Software Ver."
                Me.Label13.Text = "Hardware Ver."
                Me.Label14.Text = "Issue Date"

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
                Me.Label71.Text = "Input 11"
                Me.Label65.Text = "Input 12"
                Me.Label64.Text = "Input 13"
                Me.Label62.Text = "Input 14"
                Me.Label33.Text = "Input 15"
                Me.Label19.Text = "Emergency Stop"

                Me.GroupBox16.Text = "Output Status"
                Me.Label42.Text = "Output 1"
                Me.Label21.Text = "Output 2"
                Me.Label22.Text = "Output 3"
                Me.Label23.Text = "Output 4"
                Me.Label38.Text = "Output 5"
                Me.Label39.Text = "Output 6"
                Me.Label67.Text = "Output 7"
                Me.Label68.Text = "Output 8"
                Me.Label69.Text = "Fuel Relay"
                Me.Label70.Text = "Start Relay"

                Me.GroupBox10.Text = "Accumulation"

                Me.GroupBox8.Text = "Accumulated Run"
                Me.Label93.Text = "Time"
                Me.Label94.Text = "Starts"

                Me.GroupBox3.Text = "Next Maintenance Time"

                Me.GroupBox7.Text = "Status"
                Me.Label84.Text = "System In Stop Mode"
                Me.Label85.Text = "System In Manual Mode"
                Me.Label5.Text = "System In Auto Mode"
                Me.Label16.Text = "Gens Normal"
                Me.Label6.Text = "Gens Close"
                Me.Label7.Text = "Common Alarm"
                Me.Label8.Text = "Sensing Run"

                Me.GroupBox13.Text = "Alarms"
                Me.Label43.Text = "Shutdown"
                Me.Label46.Text = "Warn"
                Me.Label29.Text = "Trip and Stop"
                Me.Label27.Text = "Trip"
                Me.Label28.Text = "Safety Stop"
                Me.Label17.Text = "Safety Trip"
                Me.Label18.Text = "Block"
                Me.Label76.Text = "Indication"

                Me.Btn_print.Text = "Print"
                Me.Btn_printSet.Text = "Set"
                Me.Label75.Text = "Corr. PC"
                Me.Label72.Text = "Suggest Upgrade to Recent Version"

                Me.Button1.Text = "Y"
                Me.Button3.Text = "Y"
                Me.Button5.Text = "Y"
                Me.Button7.Text = "Y"
                Me.Button9.Text = "Y"
                Me.Button11.Text = "Y"
                Me.Button13.Text = "Y"
                Me.Button14.Text = "Y"

                Me.Button2.Text = "N"
                Me.Button4.Text = "N"
                Me.Button6.Text = "N"
                Me.Button8.Text = "N"
                Me.Button10.Text = "N"
                Me.Button12.Text = "N"
                Me.Button17.Text = "N"
                Me.Button18.Text = "N"

                Me.Label79.Text = "Flex. Temp Sensor"
                Me.Label80.Text = "Flex. OP Sensor"
                Me.Label78.Text = "Flex. FL Sensor"
                Me.Label89.Text = "CHG Volt."
                Me.Label86.Text = "CHG Curr."

        End Select


    End Sub

    ''' <summary>
    ''' Centres Panel1 horizontally when the form is wider than it. Otherwise the panel is pinned 10
    ''' pixels from the left so its start stays visible. For example, a 1000-wide form and an
    ''' 800-wide panel give Left = 100. The quotient is a Double converted to Integer, so 1001 - 800
    ''' = 201, and 201/2 = 100.5, which rounds to the even value 100.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all sixteen output buttons and dispatches on the control's Name string.
    ''' Renaming a button in the designer therefore stops it from matching any case without a
    ''' compile error. The hand cursor is set on the clicked button only after its first click.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button17.Click, Button18.Click
        Dim mbut As Button = CType(sender, Button)
        mbut.Cursor = Cursors.Hand
        ' The buttons work in pairs that send the same code, 21 to 28. The "Y" button of a pair
        ' only sets the code. The "N" button first clears RemoteContorlFlag to 0 and then sets the
        ' same code. For example, Button5 sets 23, and Button6 sets the flag to 0 and then 23.
        ' Button13/Button17 use 27 and Button14/Button18 use 28.
        Select Case mbut.Name
            Case "Button1"
                Common.ComCmd.RemoteControl = 21
            Case "Button2"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 21
            Case "Button3"
                Common.ComCmd.RemoteControl = 22
            Case "Button4"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 22
            Case "Button5"
                Common.ComCmd.RemoteControl = 23
            Case "Button6"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 23
            Case "Button7"
                Common.ComCmd.RemoteControl = 24
            Case "Button8"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 24
            Case "Button9"
                Common.ComCmd.RemoteControl = 25
            Case "Button10"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 25
            Case "Button11"
                Common.ComCmd.RemoteControl = 26
            Case "Button12"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 26

            Case "Button13"
                Common.ComCmd.RemoteControl = 27
            Case "Button17"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 27
            Case "Button14"
                Common.ComCmd.RemoteControl = 28
            Case "Button18"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 28

            ' Button15, Button16, Button19 and Button20 are not in the Handles list, so these
            ' cases run only if those buttons are added to it.
            Case "Button15"
                Common.ComCmd.RemoteControl = 29
            Case "Button19"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 29
            Case "Button16"
                Common.ComCmd.RemoteControl = 30
            Case "Button20"
                RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 30

        End Select

    End Sub

    ''' <summary>
    ''' Despite its name, this runs when the pointer enters the form itself, and it moves keyboard
    ''' focus to CheckBox1.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CheckBox1.Focus()
    End Sub

    Private Sub Btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_print.Click
        ' An empty printer name stops here with an informational message, before any QR encoding
        ' or printer setup is done.
        If PrinterPara.打印机名称 = "" Then
            MsgBox(Info(ParaSet_9500N.info_Text.请选择打印机), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
            Return
        End If
        Dim pageset As Printing.PaperSize
        ' The QR code is built from TextBox1.Text in byte mode with a scale of 2 pixels per
        ' module. It uses black on white with the error-correction level taken from PrinterPara.
        Dim ecc As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
        ecc.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
        ecc.QRCodeScale = 2
        ecc.QRCodeVersion = 0
        ecc.QRCodeErrorCorrect = PrinterPara.纠错率
        ecc.QRCodeBackgroundColor = Color.White
        ecc.QRCodeForegroundColor = Color.Black
        ' The encoded bitmap goes into the form-level image field and is assigned before Print()
        ' is called.
        image = ecc.Encode(TextBox1.Text)


        Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称
        ' System.Drawing.Printing.PaperSize takes width and height in hundredths of an inch, so a
        ' width of 200 gives a 2-inch label. The name "p" is only a label for this custom size.
        pageset = New Printing.PaperSize("p", PrinterPara.纸张宽度, PrinterPara.纸张高度)
        Print_BarCode.DefaultPageSettings.PaperSize = pageset
        ' Copies is taken from PrinterPara, so one Print() call asks the printer for that many
        ' labels.
        Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数
        Print_BarCode.Print()
    End Sub

    ''' <summary>
    ''' The current TextBox1 code is copied into BarCode before the dialog opens, so Frm_Printer is
    ''' shown after BarCode holds it. ShowDialog blocks until the dialog closes, and then the form
    ''' is disposed.
    ''' </summary>
    Private Sub Btn_printSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_printSet.Click
        BarCode = TextBox1.Text
        Dim f As New Frm_Printer
        f.ShowDialog()
        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Matching rule shared with TextBox2_TextChanged. Both boxes must be non-empty and equal to
    ''' show PictureBox23 with a white TextBox2. A mismatch hides it and turns TextBox2 red. If
    ''' either box is empty, it is hidden with a white background. Changes to this rule must be made
    ''' in both handlers.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox23.Visible = True
            Else
                PictureBox23.Visible = False
                TextBox2.BackColor = Color.Red
            End If
        Else
            PictureBox23.Visible = False
            TextBox2.BackColor = Color.White
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Once 24 or more characters are present, the whole text is selected, so the next typed or
        ' scanned input replaces it instead of appending to it.
        If TextBox2.Text.Length >= 24 Then
            TextBox2.SelectAll()
        End If

        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox23.Visible = True
            Else
                PictureBox23.Visible = False
                TextBox2.BackColor = Color.Red
                ' The failure message appears only for mismatches of full length. For example, a
                ' 24-character code that differs from TextBox1 turns red and shows the message. A
                ' 10-character partial entry that differs only turns red, so typing in progress is
                ' not interrupted.
                If TextBox2.Text.Length >= 24 Then
                    MsgBox(Info(ParaSet_9500N.info_Text.检验失败), MsgBoxStyle.Critical, Info(ParaSet_9500N.info_Text.警告))
                End If

            End If
        Else
            PictureBox23.Visible = False
            TextBox2.BackColor = Color.White
        End If
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint


    End Sub

End Class
