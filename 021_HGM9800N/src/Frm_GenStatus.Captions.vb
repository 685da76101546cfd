' Turns packed 16-bit status words into localized alarm text, shows input and output states as
' pictures, applies the form's captions and tooltips in Simplified Chinese, Traditional Chinese or
' English, and converts clicks into numeric remote-control codes. Each localized helper reads the
' shared Language value when it runs and picks one of three parallel string sources. English is
' used for any Language value that is neither Chinese variant. The alarm helpers append to a list
' the caller passes in, so the caller must clear it between refreshes. The click handlers only
' store a code in ComCmd.RemoteControl, sometimes after zeroing Define_9800N.RemoteContorlFlag;
' nothing in this file sends or clears that code.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Collects alarm texts from the consecutive status words DataB(startID) through DataB(endID)
    ''' into StrList, checking 16 positions per word. A non-empty Str_User entry overrides the
    ''' language table for the same position. The string index is j*16+k, where j counts words from
    ''' startID rather than using i, so the tables are numbered relative to the first word. For
    ''' example, with startID=3 and endID=4, position 2 of DataB(4) reads entry 1*16+2 = 18. Each
    ''' table therefore needs at least (endID-startID+1)*16 entries; if startID &gt; endID, nothing
    ''' is added.
    ''' </summary>
    Private Sub GetAlarmStr2(ByRef StrList As List(Of String), ByVal DataB() As UInt16, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String,
                              ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Str_User() As String)
        Dim i, j, k As Byte
        Dim VShort As UInt16

        j = 0

        ' The language is tested once, and the three branches repeat the same loops, differing
        ' only in which table follows Str_User. Any change to the indexing must be made in all
        ' three branches.
        If Language = _Language.Simpli_Chinese Then
            For i = startID To endID Step 1
                VShort = DataB(i)
                For k = 0 To 15 Step 1
                    ' VB's And does not short-circuit, so Str_User is indexed for every position
                    ' even when the bit test is false. In VB, a Nothing entry compares equal to
                    ' "", so a missing user text behaves like an empty one and lets the language
                    ' table supply the text.
                    If (BitUshortN(VShort, k) And Str_User(j * 16 + k) <> "") Then
                        StrList.Add(Str_User(j * 16 + k))
                    ElseIf (BitUshortN(VShort, k) And Str_C(j * 16 + k) <> "") Then
                        StrList.Add(Str_C(j * 16 + k))
                    End If
                Next
                ' j advances once per word, so the next word's 16 positions map to the next block
                ' of 16 table entries.
                j = j + 1
            Next
        ElseIf Language = _Language.Complex_Chinese Then
            For i = startID To endID Step 1
                VShort = DataB(i)
                For k = 0 To 15 Step 1
                    If (BitUshortN(VShort, k) And Str_User(j * 16 + k) <> "") Then
                        StrList.Add(Str_User(j * 16 + k))
                    ElseIf (BitUshortN(VShort, k) And Str_TW(j * 16 + k) <> "") Then
                        StrList.Add(Str_TW(j * 16 + k))
                    End If
                Next
                j = j + 1
            Next
        Else
            ' This English branch also serves any Language value that is not one of the two
            ' Chinese variants.
            For i = startID To endID Step 1
                VShort = DataB(i)
                For k = 0 To 15 Step 1
                    If (BitUshortN(VShort, k) And Str_User(j * 16 + k) <> "") Then
                        StrList.Add(Str_User(j * 16 + k))
                    ElseIf (BitUshortN(VShort, k) And Str_E(j * 16 + k) <> "") Then
                        StrList.Add(Str_E(j * 16 + k))
                    End If
                Next
                j = j + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs the same word-range scan as the overload above but without user overrides, consulting
    ''' only the table for the current language. A position whose entry is empty or Nothing is
    ''' skipped even if its bit is set, so blank entries act as positions that never produce a
    ''' message.
    ''' </summary>
    Private Sub GetAlarmStr2(ByRef StrList As List(Of String), ByVal DataB() As UInt16, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String,
                              ByVal Str_TW() As String, ByVal Str_E() As String)
        Dim i, j, k As Byte
        Dim VShort As UInt16

        j = 0

        If Language = _Language.Simpli_Chinese Then
            For i = startID To endID Step 1
                VShort = DataB(i)
                For k = 0 To 15 Step 1
                    ' And evaluates both operands, so the table is read for all 16 positions of
                    ' every word in range, whatever the word's value.
                    If (BitUshortN(VShort, k) And Str_C(j * 16 + k) <> "") Then
                        StrList.Add(Str_C(j * 16 + k))
                    End If
                Next
                j = j + 1
            Next
        ElseIf Language = _Language.Complex_Chinese Then
            For i = startID To endID Step 1
                VShort = DataB(i)
                For k = 0 To 15 Step 1
                    If (BitUshortN(VShort, k) And Str_TW(j * 16 + k) <> "") Then
                        StrList.Add(Str_TW(j * 16 + k))
                    End If
                Next
                j = j + 1
            Next
        Else
            For i = startID To endID Step 1
                VShort = DataB(i)
                For k = 0 To 15 Step 1
                    If (BitUshortN(VShort, k) And Str_E(j * 16 + k) <> "") Then
                        StrList.Add(Str_E(j * 16 + k))
                    End If
                Next
                j = j + 1
            Next
        End If
    End Sub

    '重新显示数据
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As UInt16, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String,
                            ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Scans positions startID through endID of a single word. Unlike GetAlarmStr2, it uses the
        ' position itself as the table index, so the tables are indexed 0 to 15 absolutely. For
        ' example, position 5 reads Str_C(5), Str_TW(5) or Str_E(5) whatever startID is.
        Dim j As Byte
        For j = startID To endID Step 1
            If (BitUshortN(DataB, j)) Then
                ' When the language is Chinese but its entry is empty, the first two tests fail
                ' and the English entry is added instead. With Language Simpli_Chinese,
                ' Str_C(3)="" and a non-empty Str_E(3), a true bit 3 yields the English text.
                ' Because And does not short-circuit, Str_C(j) is read in every language and
                ' Str_TW(j) whenever the first test fails, so all three tables must reach index
                ' endID.
                If ((_Language.Simpli_Chinese = Language) And Str_C(j) <> "") Then
                    StrList.Add(Str_C(j))
                ElseIf ((_Language.Complex_Chinese = Language) And Str_TW(j) <> "") Then
                    StrList.Add(Str_TW(j))
                ElseIf (Str_E(j) <> "") Then
                    StrList.Add(Str_E(j))
                End If
            End If
        Next
    End Sub

    ' 初始化读取发动机的信息
    Private Sub SetInitEngineStrongInfo()
        ' Replaces whatever the ten electrical reading labels held with the placeholder "- - -".
        ' The labels keep it until other code writes a value.
        Label58.Text = "- - -" ' 平均相电压
        Label57.Text = "- - -" 'A相相电压
        Label30.Text = "- - -" 'B相相电压
        Label49.Text = "- - -" 'C相相电压
        Label48.Text = "- - -" '平均电流
        Label34.Text = "- - -" '有功总功率
        Label51.Text = "- - -" '无功总功率
        Label50.Text = "- - -" '视在总功率
        Label59.Text = "- - -" '功率因数
        Label52.Text = "- - -" '频率
    End Sub

    '创建交流鼠标事件
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseDown, PictureBox24.MouseDown, PictureBox25.MouseDown, PictureBox26.MouseDown, PictureBox27.MouseDown, PictureBox28.MouseDown, PictureBox29.MouseDown, PictureBox33.MouseDown
        ' One handler serves all eight control picture boxes, with sender identifying which one.
        ' The cast throws if this method is ever attached to a control that is not a PictureBox.
        Dim tmppcb As PictureBox = CType(sender, PictureBox)
        ' Pressing uses alpha 100 of the same purple used for hover (alpha 50), so the box darkens
        ' while held. MouseUp returns it to the hover shade, and MouseLeave clears it.
        tmppcb.BackColor = Color.FromArgb(100, 172, 0, 247)

    End Sub

    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox23.MouseEnter, PictureBox24.MouseEnter, PictureBox25.MouseEnter, PictureBox26.MouseEnter, PictureBox27.MouseEnter, PictureBox28.MouseEnter, PictureBox29.MouseEnter, PictureBox33.MouseEnter
        Dim tmppcb As PictureBox = CType(sender, PictureBox)
        tmppcb.BackColor = Color.FromArgb(50, 172, 0, 247)
        ' Setting Cursor on the box only affects the pointer while it is over that box, so
        ' MouseLeave does not need to restore it.
        tmppcb.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox23.MouseLeave, PictureBox24.MouseLeave, PictureBox25.MouseLeave, PictureBox26.MouseLeave, PictureBox27.MouseLeave, PictureBox28.MouseLeave, PictureBox29.MouseLeave, PictureBox33.MouseLeave
        Dim tmppcb As PictureBox = CType(sender, PictureBox)
        tmppcb.BackColor = Color.Transparent
    End Sub

    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseUp, PictureBox24.MouseUp, PictureBox25.MouseUp, PictureBox26.MouseUp, PictureBox27.MouseUp, PictureBox28.MouseUp, PictureBox29.MouseUp, PictureBox33.MouseUp
        Dim tmppcb As PictureBox = CType(sender, PictureBox)
        ' Returns to the hover shade rather than to transparent, since the pointer is still over
        ' the box when the button is released; MouseLeave makes it transparent afterwards.
        tmppcb.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub

    ' 4.11   输入端口图片
    '设置输入口图片
    Private Sub SetInputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' Shows the closed-switch image when BitUshortN is true for position N of the input word,
        ' otherwise the open-switch image. The image is assigned on every call, so callers can
        ' refresh without first checking the previous state.
        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If


    End Sub
    '设置输出口图片
    Private Sub SetOutputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' Follows the same pattern for outputs: the lit LED image for a true bit, and Green_Ulight
        ' otherwise.
        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    Private Sub PictureBox25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        ' Each picture-box click stores one code in ComCmd.RemoteControl. PictureBox23 and
        ' PictureBox33 both store 7, and PictureBox24 and PictureBox29 both store 6, so each of
        ' those pairs makes the same request.
        ComCmd.RemoteControl = 4
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox23.Click
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        ComCmd.RemoteControl = 1
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        ComCmd.RemoteControl = 5
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        ComCmd.RemoteControl = 2
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        ComCmd.RemoteControl = 6
    End Sub

    Private Sub PictureBox33_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox33.Click
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        ComCmd.RemoteControl = 6
    End Sub

    ''' <summary>
    ''' Rewrites the form's captions in the current Language, and each branch assigns the same set
    ''' of controls. A new caption must be added to all three branches, or it keeps its previous
    ''' text when the language changes. Any Language value other than the two Chinese ones falls to
    ''' the English branch.
    ''' </summary>
    Private Sub Linguister()
        If (Language = _Language.Simpli_Chinese) Then
            Me.GroupBox2.Text = "发动机信息"
            Me.Label41.Text = "发动机温度"
            Me.Label4.Text = "机油压力"
            Me.Label3.Text = "燃油位"
            Me.Label47.Text = "可编程传感器1"
            Me.Label45.Text = "可编程传感器2"
            Me.Label110.Text = "发动机转速"
            Me.Label113.Text = "电池电压"
            Me.Label64.Text = "电池组电压"
            Me.Label31.Text = "充电机电压"
            Me.Label71.Text = "母排电压"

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

            Me.GroupBox1.Text = "状态及延时"
            Me.Label122.Text = "发电机状态"
            Me.Label141.Text = "开关状态"
            Me.Label140.Text = "远程开机状态"
            Me.Label123.Text = "市电状态"
            Me.Label62.Text = "市电开关转换"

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
            Me.Label69.Text = "输出口9"
            Me.Label70.Text = "输出口10"

            Me.GroupBox10.Text = "累计电能"
            Me.GroupBox8.Text = "累计开机"
            Me.Label93.Text = "时间"
            Me.Label94.Text = "次数"
            Me.GroupBox3.Text = "维护倒计时"
            Me.GroupBox7.Text = "状态"
            Me.Label84.Text = "系统在停机模式"
            Me.Label85.Text = "系统在手动模式"
            Me.Label33.Text = "系统在手动试机模式"
            Me.Label5.Text = "系统在自动模式"
            Me.Label18.Text = "市电正常"
            Me.Label17.Text = "市电合闸"
            Me.Label16.Text = "发电正常"
            Me.Label6.Text = "发电合闸"
            Me.Label7.Text = "公共报警灯"
            Me.Label8.Text = "机组运行灯"

            Me.GroupBox13.Text = "报警"
            Me.Label43.Text = "停机报警"
            Me.Label29.Text = "跳闸停机"
            Me.Label27.Text = "分闸报警"
            Me.Label46.Text = "警告"
            Me.Label28.Text = "指示"
            Me.Label126.Text = "延时"
            Me.Label103.Text = "延时"
            Me.Label142.Text = "延时"
            Me.Label131.Text = "延时"
            Me.Label63.Text = "延时"

        ElseIf (Language = _Language.Complex_Chinese) Then
            Me.GroupBox2.Text = "發動機信息"
            Me.Label41.Text = "發動機溫度"
            Me.Label4.Text = "機油壓力"
            Me.Label3.Text = "燃油位"
            Me.Label47.Text = "可編程傳感器1"
            Me.Label45.Text = "可編程傳感器2"
            Me.Label110.Text = "發動機轉速"
            Me.Label113.Text = "電池電壓"
            Me.Label64.Text = "電池组電壓"
            Me.Label31.Text = "充電機電壓"
            Me.Label71.Text = "母排電壓"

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

            Me.GroupBox1.Text = "狀態及延時"
            Me.Label122.Text = "發電機狀態"
            Me.Label141.Text = "開關狀態"
            Me.Label140.Text = "遠程開機狀態"
            Me.Label123.Text = "市電狀態"
            Me.Label62.Text = "市電开关轉換"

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
            Me.Label69.Text = "輸出口9"
            Me.Label70.Text = "輸出口10"

            Me.GroupBox10.Text = "累計電能"
            Me.GroupBox8.Text = "累計開機"
            Me.Label93.Text = "時間"
            Me.Label94.Text = "次數"
            Me.GroupBox3.Text = "維護倒計時"
            Me.GroupBox7.Text = "狀態"
            Me.Label84.Text = "系統在停機模式"
            Me.Label85.Text = "系統在手動模式"
            Me.Label33.Text = "系統在手動試機模式"
            Me.Label5.Text = "系統在自動模式"
            Me.Label18.Text = "市電正常"
            Me.Label17.Text = "市電合閘"
            Me.Label16.Text = "發電正常"
            Me.Label6.Text = "發電合閘"
            Me.Label7.Text = "公共報警燈"
            Me.Label8.Text = "機組運行燈"

            Me.GroupBox13.Text = "報警"
            Me.Label43.Text = "停機報警"
            Me.Label29.Text = "跳閘停機"
            Me.Label27.Text = "分閘報警"
            Me.Label46.Text = "警告"
            Me.Label28.Text = "指示"
            Me.Label126.Text = "延時"
            Me.Label103.Text = "延時"
            Me.Label142.Text = "延時"
            Me.Label131.Text = "延時"
            Me.Label63.Text = "延時"


        Else
            Me.GroupBox2.Text = "Engine Info"
            Me.Label41.Text = "Engine Temp"
            Me.Label4.Text = "Oil Pressure"
            Me.Label3.Text = "Fuel Level"
            Me.Label47.Text = "Configure Sensor 1"
            Me.Label45.Text = "Configure Sensor 2"
            Me.Label110.Text = "Engine Speed"
            Me.Label113.Text = "Battery Volt"
            Me.Label64.Text = "Batteries Volt"
            Me.Label31.Text = "Charger Volt"
            Me.Label71.Text = "Bus Voltage"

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

            Me.GroupBox1.Text = "Status And Delay"
            Me.Label122.Text = "Engine Status"
            Me.Label141.Text = "Switch Status"
            Me.Label140.Text = "Remote Start"
            Me.Label123.Text = "Mains Status"
            Me.Label62.Text = "Mains Switch Status"

            Me.GroupBox9.Text = "Module Infe"
            Me.Label117.Text = "Module Date"
            Me.Label119.Text = "Module Time"
            Me.Label12.Text = "Software Version"
            Me.Label13.Text = "HardWare Version"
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
            Me.Label69.Text = "Output 9"
            Me.Label70.Text = "Output 10"

            Me.GroupBox10.Text = "Accumulation"
            Me.GroupBox8.Text = "Engine Accumulated Run"
            Me.Label93.Text = "Time"
            Me.Label94.Text = "Starts"
            Me.GroupBox3.Text = "Next Maintenance Time"
            Me.GroupBox7.Text = "Status"
            Me.Label84.Text = "System In Stop Mode"
            Me.Label85.Text = "System In Manual Mode"
            Me.Label33.Text = "System In Test Mode"
            Me.Label5.Text = "System In Auto Mode"
            Me.Label18.Text = "Mains Normal"
            Me.Label17.Text = "Mains Close"
            Me.Label16.Text = "Gens Normal"
            Me.Label6.Text = "Gens Close"
            Me.Label7.Text = "Common Alarm"
            Me.Label8.Text = "Sensing Run"

            Me.GroupBox13.Text = "Alarms"
            Me.Label43.Text = "ShutDown"
            Me.Label29.Text = "Trip And Stop"
            Me.Label27.Text = "Trip"
            Me.Label46.Text = "Warn"
            Me.Label28.Text = "Indication"
            Me.Label126.Text = "Delay"
            Me.Label103.Text = "Delay"
            Me.Label142.Text = "Delay"
            Me.Label131.Text = "Delay"
            Me.Label63.Text = "Delay"

        End If
    End Sub

    '提示信息
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        ' Chooses the tooltip for pic by the same three-way language rule as the captions.
        ' SetToolTip replaces any earlier tooltip for that box, so this can be rerun after a
        ' language switch without stacking texts.
        If (Language = _Language.Simpli_Chinese) Then
            ToolTip1.SetToolTip(pic, str_C)
        ElseIf (Language = _Language.Complex_Chinese) Then
            ToolTip1.SetToolTip(pic, str_TW)
        Else
            ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub


    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox18.MouseEnter
        Dim tmppcb As PictureBox = CType(sender, PictureBox)
    End Sub

    Private Sub PictureBox34_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox34.MouseEnter
    End Sub

    Private Sub PictureBox40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox40.MouseEnter
    End Sub
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Centres Panel1 horizontally when the form is wider than the panel. For example, a
        ' 1001-pixel form and an 800-pixel panel give (1001-800)/2 = 100.5, which CInt rounds to
        ' the even value 100. When the form is not wider, the panel is pinned 10 pixels from the
        ' left so its left edge never goes negative.
        If (Me.Width > Panel1.Width) Then
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Panel1.Left = 10
        End If
    End Sub

    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, _
        Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, _
        Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, _
        Button19.Click, Button20.Click

        ' The cast assumes sender is one of the twenty buttons listed in Handles. The hand cursor
        ' set here only takes effect after the first click on each button.
        Dim btn As Button = CType(sender, Button)
        btn.Cursor = Cursors.Hand

        ' Dispatches on the Name string, so renaming a button in the designer silently drops its
        ' action without a compile error. Buttons come in pairs that store the same code: 1/2 give
        ' 21, 3/4 give 22, 5/6 give 23, 7/8 give 24, 9/10 give 25 and 11/12 give 26. After that,
        ' 13/17 give 27, 14/18 give 28, 15/19 give 29 and 16/20 give 30. The second button of each
        ' pair also sets Define_9800N.RemoteContorlFlag to 0 before storing the code.
        Select Case btn.Name
            Case "Button1"
                ComCmd.RemoteControl = 21
            Case "Button2"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 21
            Case "Button3"
                ComCmd.RemoteControl = 22
            Case "Button4"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 22
            Case "Button5"
                ComCmd.RemoteControl = 23
            Case "Button6"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 23
            Case "Button7"
                ComCmd.RemoteControl = 24
            Case "Button8"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 24
            Case "Button9"
                ComCmd.RemoteControl = 25
            Case "Button10"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 25
            Case "Button11"
                ComCmd.RemoteControl = 26
            Case "Button12"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 26
            Case "Button13"
                ComCmd.RemoteControl = 27
            ' Button13 pairs with Button17 rather than Button14, so the paired numbering shifts
            ' from here on. Check the pairs listed above before adding or renumbering buttons.
            Case "Button17"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 27
            Case "Button14"
                ComCmd.RemoteControl = 28
            Case "Button18"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 28
            Case "Button15"
                ComCmd.RemoteControl = 29
            Case "Button19"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 29
            Case "Button16"
                ComCmd.RemoteControl = 30
            Case "Button20"
                Define_9800N.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 30
        End Select
    End Sub
End Class
