' Shows a generator's status on a form: it converts alarm bit fields into text in the chosen
' language and maps input and output bits to indicator images. Clicks on picture boxes and buttons
' are turned into remote-control codes written to ComCmd.RemoteControl. It also prints TextBox1's
' text as a QR code and checks a second scanned entry in TextBox2 against it. The shared Language
' value decides every caption, tooltip and alarm string. The `image` field links Btn_print_Click,
' which encodes it, to the PrintPage handler, which draws it, so the encoding must come before
' Print() is called.
Imports ThoughtWorks.QRCode.Codec
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports NorleNix.Mod_QRcode

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends text to the caller's list (it is never cleared) for each index k from startID to
    ''' endID inclusive where BitUshortN reports bit k of DataB set. If the text for the active
    ''' language is empty, the English text is used, and if that is also empty, nothing is added.
    ''' VB's And does not short-circuit, so Str_C(k) and Str_TW(k) are read whatever the language,
    ''' and all three arrays need at least endID+1 elements. If startID is greater than endID,
    ''' nothing is added.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As UShort, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Dim i, j As Integer
        i = startID
        j = endID
        For k As Byte = i To j
            If BitUshortN(DataB, k) Then
                If Language = _Language.SimpChinese And Str_C(k) <> "" Then
                    StrList.Add(Str_C(k))
                ElseIf Language = _Language.TradChinese And Str_TW(k) <> "" Then
                    StrList.Add(Str_TW(k))
                ElseIf Str_E(k) <> "" Then
                    StrList.Add(Str_E(k))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets all ten enhanced-value labels to the "- - -" placeholder, so stale readings are not
    ''' shown before fresh data arrives.
    ''' </summary>
    Private Sub SetInitEngineStrongInfo()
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
    End Sub

    ''' <summary>
    ''' These four handlers give press and hover feedback to whichever PictureBox raised the event:
    ''' a purple tint at alpha 100 while pressed, alpha 50 while hovered or after release, and
    ''' transparent once the pointer leaves. They have no Handles clause, so they only act on boxes
    ''' attached to them with AddHandler.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pic As PictureBox = sender
        pic.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub

    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox = sender
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
        pic.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox = sender
        pic.BackColor = Color.Transparent
    End Sub

    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pic As PictureBox = sender
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' Shows one of two resource images depending on whether bit N of VShort is set. SetOutputPic
    ''' below does the same with a different pair of images.
    ''' </summary>
    Private Sub SetInputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Private Sub SetOutputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Each of these click handlers writes a fixed code to ComCmd.RemoteControl. Some boxes share a
    ''' code: PictureBox23 and PictureBox33 both send 25, and PictureBox24 and PictureBox29 both
    ''' send 24. None has a Handles clause, so they take effect only if wired with AddHandler.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 4
        ComCmd.RemoteControl = i
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 25
        ComCmd.RemoteControl = i
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 1
        ComCmd.RemoteControl = i
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 5
        ComCmd.RemoteControl = i
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 2
        ComCmd.RemoteControl = i
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 24
        ComCmd.RemoteControl = i
    End Sub

    Private Sub PictureBox33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 25
        ComCmd.RemoteControl = i
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 24
        ComCmd.RemoteControl = i
    End Sub

    ''' <summary>
    ''' Rewrites every caption on the form for the current Language. Any value other than
    ''' SimpChinese or TradChinese falls through to the English branch.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox2.Text = "发动机信息"
            Label41.Text = "可编程传感器1"
            Label4.Text = "可编程传感器2"
            Label3.Text = "可编程传感器3"
            Label32.Text = "发动机温度"
            Label23.Text = "机油压力"
            Label110.Text = "发动机转速"
            Label113.Text = "电池电压"
            GroupBox1.Text = "状态及延时"
            Label122.Text = "发电机状态"
            Label141.Text = "开关状态"
            Label140.Text = "远程开机状态"
            GroupBox9.Text = "模块信息"
            Label12.Text = "软件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "发布日期"
            GroupBox17.Text = "输入口"
            Label56.Text = "输入口1"
            Label66.Text = "输入口2"
            Label55.Text = "输入口3"
            Label19.Text = "紧急停机"
            GroupBox16.Text = "输出口"
            Label42.Text = "输出口1"
            Label21.Text = "输出口2"
            Label22.Text = "输出口3"
            Label25.Text = "燃油继电器输出"
            Label26.Text = "起动继电器输出"
            GroupBox10.Text = "累计电能"
            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"
            GroupBox3.Text = "维护倒计时"
            GroupBox7.Text = "状态"
            Label84.Text = "系统在停机模式"
            Label85.Text = "系统在手动模式"
            Label5.Text = "系统在自动模式"
            Label8.Text = "系统在手动试机模式"
            Label18.Text = "市电正常"
            Label17.Text = "市电合闸"
            Label16.Text = "发电正常"
            Label6.Text = "发电合闸"
            Label7.Text = "公共报警灯"
            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            Label29.Text = "跳闸停机"
            Label27.Text = "跳闸报警"
            Label46.Text = "警告报警"
            Label28.Text = "指示"
            GroupBox11.Text = "增强信息"
            Lbl_V_01.Text = "燃油温度"
            Lbl_V_02.Text = "机油温度"
            Lbl_V_03.Text = "进气口温度"
            Lbl_V_04.Text = "排气口温度"
            Lbl_V_05.Text = "冷却液压力"
            Lbl_V_06.Text = "燃油压力"
            Lbl_V_07.Text = "涡轮压力"
            Lbl_V_08.Text = "冷却液位"
            Lbl_V_09.Text = "燃油消耗"
            Lbl_V_10.Text = "累计燃油消耗"
            Btn_print.Text = "打印"
            Btn_printSet.Text = "打印设置"
            ' In both Chinese branches the print-setup button is 80 pixels wide. The English
            ' branch sets it to 100, which fits the longer "Print Setup" caption.
            Btn_printSet.Width = 80
        ElseIf Language = _Language.TradChinese Then
            GroupBox2.Text = "發動機信息"
            Label41.Text = "可編程傳感器1"
            Label4.Text = "可編程傳感器2"
            Label3.Text = "可編程傳感器3"
            Label32.Text = "發動機溫度"
            Label23.Text = "機油壓力"
            Label110.Text = "發動機轉速"
            Label113.Text = "電池電壓"
            GroupBox1.Text = "狀態及延時"
            Label122.Text = "發電機狀態"
            Label141.Text = "開關狀態"
            Label140.Text = "遠程開機狀態"
            GroupBox9.Text = "模塊信息"
            Label12.Text = "軟件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "發布日期"
            GroupBox17.Text = "輸入口"
            Label56.Text = "輸入口1"
            Label66.Text = "輸入口2"
            Label55.Text = "輸入口3"
            Label19.Text = "緊急停機"
            GroupBox16.Text = "輸出口"
            Label42.Text = "輸出口1"
            Label21.Text = "輸出口2"
            Label22.Text = "輸出口3"
            Label25.Text = "燃油繼電器輸出"
            Label26.Text = "起動繼電器輸出"
            GroupBox10.Text = "累計電能"
            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"
            GroupBox3.Text = "維護倒計時"
            GroupBox7.Text = "狀態"
            Label84.Text = "系統在停機模式"
            Label85.Text = "系統在手動模式"
            Label5.Text = "系統在自動模式"
            Label8.Text = "系統在手動試機模式"
            Label18.Text = "市電正常"
            Label17.Text = "市電合閘"
            Label16.Text = "發電正常"
            Label6.Text = "發電合閘"
            Label7.Text = "公共報警燈"
            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label29.Text = "跳閘停機"
            Label27.Text = "跳閘報警"
            Label46.Text = "警告報警"
            Label28.Text = "指示"
            GroupBox11.Text = "增強信息"
            Lbl_V_01.Text = "燃油溫度"
            Lbl_V_02.Text = "機油溫度"
            Lbl_V_03.Text = "進氣口溫度"
            Lbl_V_04.Text = "排氣口溫度"
            Lbl_V_05.Text = "冷卻液壓力"
            Lbl_V_06.Text = "燃油壓力"
            Lbl_V_07.Text = "渦輪壓力"
            Lbl_V_08.Text = "冷卻液位"
            Lbl_V_09.Text = "燃油消耗"
            Lbl_V_10.Text = "累計燃油消耗"
            Btn_print.Text = "打印"
            Btn_printSet.Text = "打印設置"
            Btn_printSet.Width = 80
        Else
            GroupBox2.Text = "Engine Info"
            Label41.Text = "Flex. Sensor 1"
            Label4.Text = "Flex. Sensor 2"
            Label3.Text = "Flex. Sensor 3"
            Label32.Text = "Engine Temp"
            Label23.Text = "Oil Pressure"
            Label110.Text = "Engine Speed"
            Label113.Text = "Battery Voltage"
            GroupBox1.Text = "Status and Delay"
            Label122.Text = "Gen Status"
            Label141.Text = "Switch Status"
            Label140.Text = "Remote Start"
            GroupBox9.Text = "Module Info"
            Label12.Text = "Software Version"
            Label13.Text = "Hardware Version"
            Label14.Text = "Issue Date"
            GroupBox17.Text = "Digital Input Status"
            Label56.Text = "Input 1"
            Label66.Text = "Input 2"
            Label55.Text = "Input 3"
            Label19.Text = "Emergency Stop"
            GroupBox16.Text = "Output Status"
            Label42.Text = "Output 1"
            Label21.Text = "Output 2"
            Label22.Text = "Output 3"
            Label25.Text = "Fuel Relay Output"
            Label26.Text = "Start Relay Output"
            GroupBox10.Text = "Accumulation"
            GroupBox8.Text = "Engine Accumulated Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"
            GroupBox3.Text = "Next Maintenance Time"
            GroupBox7.Text = "Status"
            Label84.Text = "System In Stop Mode"
            Label85.Text = "System In Manual Mode"
            Label5.Text = "System In Auto Mode"
            Label8.Text = "System In Test Mode"
            Label18.Text = "Mains Normal"
            Label17.Text = "Mains Close"
            Label16.Text = "Gens Normal"
            Label6.Text = "Gens Close"
            Label7.Text = "Common Alarm"
            GroupBox13.Text = "Alarms"
            Label43.Text = "Shutdown"
            Label29.Text = "Trip and Stop"
            Label27.Text = "Trip"
            Label46.Text = "Warn"
            Label28.Text = "Indication"
            GroupBox11.Text = "More Info"
            Lbl_V_01.Text = "Fuel Temp."
            Lbl_V_02.Text = "Oil Temp."
            Lbl_V_03.Text = "Inlet Temp."
            Lbl_V_04.Text = "Exhaust Temp."
            Lbl_V_05.Text = "Coolant Pressure"
            Lbl_V_06.Text = "Fuel Pressure"
            Lbl_V_07.Text = "Turbo Pressure"
            Lbl_V_08.Text = "Coolant Level"
            Lbl_V_09.Text = "Fuel Consume"
            Lbl_V_10.Text = "Total Fuel Consume"
            Btn_print.Text = "Print"
            Btn_printSet.Text = "Print Setup"
            ' The width is set in every branch, so switching language back and forth always resets
            ' the button to the width that matches its caption.
            Btn_printSet.Width = 100
        End If
    End Sub

    ''' <summary>
    ''' Uses the same three-way language choice as Linguister. Unlike GetAlarmStr, it does not fall
    ''' back to English, so an empty string for the active language becomes the tooltip as it is.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Language = _Language.SimpChinese Then
            ToolTip1.SetToolTip(pic, str_C)
        ElseIf Language = _Language.TradChinese Then
            ToolTip1.SetToolTip(pic, str_TW)
        Else
            ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub

    ''' <summary>
    ''' Centres Panel1 horizontally when the form is wider than the panel; otherwise it pins the
    ''' panel 10 pixels from the left edge. Example: a form 1001 wide and a panel 800 wide give 201
    ''' / 2 = 100.5. This Double is converted to an Integer with banker's rounding, giving Left =
    ''' 100.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' Buttons come in pairs that send the same code: 1 and 2 send 21, 3 and 4 send 22, 5 and 6
    ''' send 23. The even-numbered button of each pair first clears Define_7200N.RemoteContorlFlag.
    ''' The cases for Button7 through Button12 follow the same pattern. The hand cursor is applied
    ''' to the button on its first click.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click, Button4.Click, Button2.Click, Button5.Click, Button3.Click, Button1.Click
        Dim btn As Button = sender
        btn.Cursor = Cursors.Hand
        Select Case btn.Name
            Case "Button1"
                ComCmd.RemoteControl = 21
            Case "Button2"
                ' The flag is cleared before the code is written, so anything that reacts to the
                ' new code already sees the flag at 0.
                Define_7200N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 21
            Case "Button3"
                ComCmd.RemoteControl = 22
            Case "Button4"
                Define_7200N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 22
            Case "Button5"
                ComCmd.RemoteControl = 23
            Case "Button6"
                Define_7200N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 23
            Case "Button7"
                ComCmd.RemoteControl = 24
            Case "Button8"
                Define_7200N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 24
            Case "Button9"
                ComCmd.RemoteControl = 25
            Case "Button10"
                Define_7200N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 25
            Case "Button11"
                ComCmd.RemoteControl = 26
            Case "Button12"
                Define_7200N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 26
        End Select
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click
    End Sub

    ''' <summary>
    ''' Moves focus to Button13 when any control it is attached to is clicked, which takes focus
    ''' away from the text boxes.
    ''' </summary>
    Private Sub ObjClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Button13.Focus()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first from obj, including obj itself, and adds or removes
    ''' ObjClick on each control's Click event. TextBox1 is skipped so it can still take focus.
    ''' Adding twice attaches the handler twice, so calls with addHand True and False should be
    ''' balanced.
    ''' </summary>
    Private Sub RecHandles(ByVal obj As Control, ByVal addHand As Boolean)
        If obj IsNot TextBox1 Then
            If addHand Then
                AddHandler obj.Click, AddressOf ObjClick
            Else
                RemoveHandler obj.Click, AddressOf ObjClick
            End If
        End If
        Dim child As Object
        If obj.Controls.Count > 0 Then
            ' Child is typed Object and is converted to Control when passed back into RecHandles.
            ' Only entries of Controls are visited, so every child is a Control.
            For Each child In obj.Controls
                RecHandles(child, addHand)
            Next
        End If
    End Sub

    Private Sub ListBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox5.Click, ListBox1.Click, ListBox2.Click, ListBox3.Click, ListBox4.Click
        Dim lb As ListBox = sender
        ' A SelectedIndex of -1 means nothing is selected, so SelectedItem would have nothing to
        ' show. The tooltip is only displayed when an item is selected.
        If lb.SelectedIndex <> -1 Then
            ToolTip1.Show(lb.SelectedItem.ToString(), lb)
        End If
    End Sub

    Private Sub Btn_printSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_printSet.Click
        ' Copies the current text of TextBox1 into BarCode.
        BarCode = TextBox1.Text
    End Sub

    Private Sub Btn_print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_print.Click
        ' An empty printer name stops the print with an information message before any encoding or
        ' printer setup is done.
        If PrinterPara.打印机名称 = "" Then
            MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.请选择打印机), MsgBoxStyle.Information, Common_7200N.Info(ParaSet_7200N.info_Text.提示))
            Exit Sub
        End If
        Dim enocder As New QRCodeEncoder
        ' Byte mode encodes any characters in TextBox1. Each module is drawn 2 pixels wide, and
        ' version 0 lets the encoder pick the smallest QR version that fits the text.
        enocder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
        enocder.QRCodeScale = 2
        enocder.QRCodeVersion = 0
        enocder.QRCodeErrorCorrect = PrinterPara.纠错率
        enocder.QRCodeBackgroundColor = System.Drawing.Color.White
        enocder.QRCodeForegroundColor = System.Drawing.Color.Black
        ' The bitmap is stored in the `image` field rather than a local, because the PrintPage
        ' handler, raised from Print(), reads it from there.
        image = enocder.Encode(TextBox1.Text)
        Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称

        '设置纸张大小
        Dim newsize As New System.Drawing.Printing.PaperSize("p", PrinterPara.纸张宽度, PrinterPara.纸张高度)
        Print_BarCode.DefaultPageSettings.PaperSize = newsize

        Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数
        ' Print() raises the PrintPage event for each page it prints, and Print_BarCode_PrintPage
        ' draws the image stored above.
        Print_BarCode.Print()
    End Sub

    Private Sub Print_BarCode_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_BarCode.PrintPage
        ' Passes the encoded image, the text it came from, and the page event arguments to
        ' PrinterBarCode, which draws on e's graphics.
        PrinterBarCode(image, TextBox1.Text, e)
    End Sub

    Private Sub TextBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.Click
        ' Selecting all the text on click and on focus means the next scan or typed entry replaces
        ' the previous one instead of being appended to it.
        TextBox2.SelectAll()
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.GotFocus
        TextBox2.SelectAll()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.TextChanged
        ' Once 24 or more characters have arrived, the whole text is selected, so a following scan
        ' overwrites it rather than extending it.
        If TextBox2.Text.Length >= 24 Then
            TextBox2.SelectAll()
        End If
        ' The check only runs when both boxes have text. A match turns TextBox2 white and shows
        ' PictureBox6, and a mismatch turns it red. Example: TextBox1 holds "ABC" and TextBox2
        ' holds "AB", so TextBox2 turns red with no message, because the 24-character threshold
        ' for the alert is not reached.
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = System.Drawing.Color.White
                PictureBox6.Visible = True
            Else
                PictureBox6.Visible = False
                TextBox2.BackColor = System.Drawing.Color.Red
                If TextBox2.Text.Length >= 24 Then
                    ' The failure alert is only raised for a full-length entry, so partial input
                    ' while a scan is still arriving does not trigger it.
                    MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.检验失败), MsgBoxStyle.Critical, Common_7200N.Info(ParaSet_7200N.info_Text.警告))
                End If
            End If
        Else
            PictureBox6.Visible = False
            TextBox2.BackColor = System.Drawing.Color.White
        End If
    End Sub

    ''' <summary>
    ''' Repeats the TextBox2 comparison whenever the reference text changes, so the colour and the
    ''' match indicator stay correct. It never shows the failure message and never changes the
    ''' selection.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = System.Drawing.Color.White
                PictureBox6.Visible = True
            Else
                PictureBox6.Visible = False
                TextBox2.BackColor = System.Drawing.Color.Red
            End If
        Else
            PictureBox6.Visible = False
            TextBox2.BackColor = System.Drawing.Color.White
        End If
    End Sub

End Class
