' Fills the generator status form's captions, tooltips and placeholder values in Chinese,
' Traditional Chinese or English, and makes eight picture boxes act as hover-highlighted
' remote-control buttons. Linguister, SetTip and GetAlarmStr each read Common.Language when they
' are called, and any value other than the two Chinese settings gets English. A click on a control
' box only stores a code in Common.ComCmd.RemoteControl. The enter, down, up and leave handlers
' shared by those same boxes change only tint, cursor and tooltip. SetInputPic and SetOutputPic
' turn one bit of a byte into a switch or LED image, and the size-change handler keeps Panel1
' centred or pinned near the left edge.
Imports NorleNix
Imports NorleNix.Sharedfun

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Frm_GenStatus_SizeChanged moves this panel horizontally, comparing its Width with the form's
    ''' Width to choose between centring it and a fixed left offset.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The one tooltip provider for every picture box here. SetTip replaces the text it shows for a
    ''' control, so each control has only its most recent tip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    ''' <summary>
    ''' A label ending in "v" holds a reading, which SetInitEngineStrongInfo resets to "- - -". The
    ''' label with the same number and no "v" holds the caption that Linguister translates; for
    ''' example, Label130 reads "Gas Pressure" next to the value in Label130v.
    ''' </summary>
    Friend WithEvents Label132v As System.Windows.Forms.Label
    Friend WithEvents Label134v As System.Windows.Forms.Label
    Friend WithEvents Label135v As System.Windows.Forms.Label
    Friend WithEvents Label130v As System.Windows.Forms.Label

    ''' <summary>
    ''' Walks i from startID to endID inclusive, in ascending order, and for each i where
    ''' BitByteN(DataB, i) is True adds the string at index i of the array for the current language.
    ''' Each array therefore needs at least endID + 1 entries. StrList is only appended to, never
    ''' cleared, so old entries stay. If startID is greater than endID, nothing is added. Example:
    ''' startID 0, endID 7, bits reported at 1 and 3, English mode: Str_E(1) and then Str_E(3) are
    ''' added.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As Byte, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        For i As Byte = startID To endID
            If BitByteN(DataB, i) = True Then
                ' The language is checked again for every set bit. Any language other than Chinese
                ' or Taiwan takes the English array.
                If Common.Language = Common._Language.Language_CHINESE Then '中文
                    StrList.Add(Str_C(i))
                ElseIf Common.Language = Common._Language.Language_TAIWAN Then '繁体
                    StrList.Add(Str_TW(i))
                Else '英文
                    StrList.Add(Str_E(i))
                End If
            End If
        Next
    End Sub


    '初始化面板中的数据为- - -
    Private Sub SetInitEngineStrongInfo()
        ' Puts the "- - -" placeholder in every reading label, so a reading shows it until a real
        ' value is written. The trailing comments give the bit width of each field. Caption labels
        ' are not touched here; Linguister sets those.
        Label1.Text = "- - -" '发动机转速  16位
        Label2.Text = "- - -" '电池电压  16位
        Label6.Text = "- - -" 'D+ (向下取整)  8位
        Label4.Text = "- - -" '发动机温度  8位
        Label5.Text = "- - -" '机油压力  8位
        Label38.Text = "- - -" '燃油位  8位
        Label3.Text = "- - -" '指示  8位
        Label40.Text = "- - -" '冷却液压力  8位
        Label7.Text = "- - -" '节气门后 (向上取整)  8位
        Label8.Text = "- - -" '累计燃油消耗  32位
        ' Label130v to Label149v use the same numbers as the caption labels Label130 to Label149
        ' that Linguister sets.
        Label130v.Text = "- - -" '燃气压力  16位
        Label131v.Text = "- - -" '尾气氧含量  16位
        Label132v.Text = "- - -" '涡前温度  16位
        Label133v.Text = "- - -" '燃料阀位置  16位
        Label134v.Text = "- - -" '尿素温度  16位
        Label135v.Text = "- - -" '尿素温度2  16位
        Label136v.Text = "- - -" '尿素浓度  16位
        Label137v.Text = "- - -" '尿素消耗  16位
        Label138v.Text = "- - -" '燃气温度  16位
        Label139v.Text = "- - -" 'SCR温度  16位
        Label140v.Text = "- - -" '节气门位置2  16位
        Label141v.Text = "- - -" 'DPF烟尘量  16位
        Label142v.Text = "- - -" 'DPF灰烬量  16位
        Label143v.Text = "- - -" 'SCR出口温度  16位
        Label144v.Text = "- - -" '扭矩  16位
        Label145v.Text = "- - -" '燃料阀位置2  16位
        Label146v.Text = "- - -" '曲轴箱压力  16位
        Label147v.Text = "- - -" '中冷器温度  16位
        Label148v.Text = "- - -" '燃气压力2 16位
        Label149v.Text = "- - -" 'SCR指示  16位
        ' From here on, a value label and its caption label have different numbers. Label35 holds
        ' the regeneration percentage captioned by Label36, and Label45 holds the T4 temperature
        ' captioned by Label47.
        Label35.Text = "- - -" '再生进度百分比  8位
        Label45.Text = "- - -" 'T4温度  16位
        Label48.Text = "- - -" 'T5温度  16位
        Label50.Text = "- - -" 'DPF压差  16位
        Label64.Text = "- - -" '尿素实际喷射量  16位
        Label62.Text = "- - -" '累计尿素消耗  16位
        Label41.Text = "- - -" '再生后运行时间 16位
        Label52.Text = "- - -" '节气门前压力 16位
        Label58.Text = "- - -" '节气门位置 16位
        Label60.Text = "- - -" '排气背压 16位
    End Sub


    ''' <summary>
    ''' Shared by all eight control boxes. Pressing sets the same violet as the hover tint but at
    ''' alpha 100 instead of 50, so the pressed state looks stronger. sender is converted to
    ''' PictureBox implicitly, so these handlers work only with PictureBox senders.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox25.MouseDown, PictureBox26.MouseDown, PictureBox28.MouseDown, PictureBox27.MouseDown, PictureBox24.MouseDown, PictureBox23.MouseDown, PictureBox29.MouseDown, PictureBox33.MouseDown
        Dim box As PictureBox = sender
        box.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' On entry the box gets the lighter alpha-50 tint and a hand cursor. Its tooltip is set from
    ''' Common.Language at that moment, so a language change shows up the next time the pointer
    ''' enters.
    ''' </summary>
    Private Sub PictureBox23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.MouseEnter, PictureBox26.MouseEnter, PictureBox28.MouseEnter, PictureBox27.MouseEnter, PictureBox24.MouseEnter, PictureBox23.MouseEnter, PictureBox29.MouseEnter, PictureBox33.MouseEnter
        Dim box As PictureBox = sender

        box.BackColor = Color.FromArgb(50, 172, 0, 247)
        box.Cursor = Cursors.Hand

        ' Boxes are matched by their Name strings, so the eight boxes need distinct names for each
        ' to get its own tip.
        Select Case box.Name
            Case PictureBox27.Name
                SetTip(box, "开机", "開機", "Start")
            Case PictureBox28.Name
                SetTip(box, "停机", "停機", "Stop")
            Case PictureBox25.Name
                SetTip(box, "自动", "自動", "Auto")
            Case PictureBox26.Name
                SetTip(box, "手动", "手動", "Manual")
            Case PictureBox23.Name
                SetTip(box, "市电合/分闸", "市電合/分閘", "Mains Open/Close")
            Case PictureBox24.Name
                SetTip(box, "发电合/分闸", "發電合/分閘", "Gen Open/Close")
            Case PictureBox33.Name
                SetTip(box, "合闸", "合閘", "Close")
            Case PictureBox29.Name
                SetTip(box, "分闸", "分閘", "Open")

        End Select

    End Sub
    ''' <summary>
    ''' Leaving sets the background back to transparent, which clears both the hover tint and the
    ''' pressed tint.
    ''' </summary>
    Private Sub PictureBox23_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.MouseLeave, PictureBox26.MouseLeave, PictureBox28.MouseLeave, PictureBox27.MouseLeave, PictureBox24.MouseLeave, PictureBox23.MouseLeave, PictureBox29.MouseLeave, PictureBox33.MouseLeave
        Dim box As PictureBox = sender
        box.BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Releasing goes back to the alpha-50 hover tint, not to transparent. Only MouseLeave removes
    ''' the tint.
    ''' </summary>
    Private Sub PictureBox23_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox25.MouseUp, PictureBox26.MouseUp, PictureBox28.MouseUp, PictureBox27.MouseUp, PictureBox24.MouseUp, PictureBox23.MouseUp, PictureBox29.MouseUp, PictureBox33.MouseUp
        Dim box As PictureBox = sender
        box.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub
    ''' <summary>
    ''' Shows the 开关_合 image when BitByteN(Bit, N) is True and the 开关_断 image otherwise. N chooses
    ''' which bit of the byte Bit controls this box.
    ''' </summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If NorleNix.Sharedfun.BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Uses the same bit test as SetInputPic, but for outputs: True shows the LED亮 image and False
    ''' shows Green_Ulight.
    ''' </summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Each click handler only stores a code in Common.ComCmd.RemoteControl and sends nothing
    ''' itself. The codes follow the tooltips: Auto writes 4, Manual 5, Start 1 and Stop 2.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        Common.ComCmd.RemoteControl = 4
    End Sub

    ''' <summary>
    ''' The mains open/close box writes 7, the same code as the Close box PictureBox33.
    ''' </summary>
    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.Click
        Common.ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        Common.ComCmd.RemoteControl = 1
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        Common.ComCmd.RemoteControl = 5
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        Common.ComCmd.RemoteControl = 2
    End Sub

    ''' <summary>
    ''' The generator open/close box writes 6, the same code as the Open box PictureBox29.
    ''' </summary>
    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        Common.ComCmd.RemoteControl = 6
    End Sub

    ''' <summary>
    ''' The Close box; it writes the same 7 as PictureBox23.
    ''' </summary>
    Private Sub PictureBox33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox33.Click
        Common.ComCmd.RemoteControl = 7
    End Sub

    ''' <summary>
    ''' The Open box; it writes the same 6 as PictureBox24.
    ''' </summary>
    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        Common.ComCmd.RemoteControl = 6
    End Sub

    ''' <summary>
    ''' Sets group box and caption label text for the current Common.Language, with English for any
    ''' language other than Chinese or Taiwan. Reading labels and controls not named here keep their
    ''' text, so running it again after a language switch replaces only these captions.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.Language_CHINESE Then '中文
            '-------------------------------------------------------------------------------------------------------
            GroupBox2.Text = "发动机信息"
            ' Engine speed, battery voltage and D+ captions, which sit beside the values reset in
            ' Label1, Label2 and Label6.
            Label110.Text = "发动机转速"
            Label113.Text = "电池电压"
            Label114.Text = "D+电压"
            GroupBox1.Text = "传感器信息"
            Label27.Text = "发动机温度"
            Label28.Text = "机油压力"
            Label29.Text = "燃油位"
            Label31.Text = "指示"

            ' GroupBox11 holds the extended engine readings, from coolant pressure down to intake
            ' pressure.
            GroupBox11.Text = "发动机增强信息"
            Label104.Text = "冷却液压力"
            Label105.Text = "燃油压力"
            Label107.Text = "节气门后压力"
            Label109.Text = "进气口温度"
            Label108.Text = "排气口温度"
            Label37.Text = "冷却液位"
            Label106.Text = "燃油温度"
            Label39.Text = "机油温度"
            Label112.Text = "燃油消耗"
            Label111.Text = "累计燃油消耗"
            Label130.Text = "燃气压力"
            Label131.Text = "尾气氧含量"
            Label132.Text = "涡前温度"
            Label133.Text = "燃料阀位置"
            Label134.Text = "尿素温度"
            Label135.Text = "尿素温度2"
            Label136.Text = "尿素浓度"
            Label137.Text = "尿素消耗"
            Label138.Text = "燃气温度"
            Label139.Text = "SCR温度"
            Label140.Text = "节气门位置2"
            Label141.Text = "DPF烟尘量"
            Label142.Text = "DPF灰烬量"
            Label143.Text = "SCR出口温度"
            Label144.Text = "扭矩"
            Label145.Text = "燃料阀位置2"
            Label146.Text = "曲轴箱压力"
            Label147.Text = "中冷器温度"
            Label148.Text = "燃气压力2"
            Label149.Text = "SCR指示"
            Label36.Text = "再生进度百分比"
            Label47.Text = "T4温度"
            Label49.Text = "T5温度"
            Label51.Text = "DPF压差"
            Label65.Text = "尿素实际喷射量"
            Label63.Text = "累计尿素消耗"
            Label44.Text = "再生后运行时间"
            Label57.Text = "节气门前压力"
            Label59.Text = "节气门位置"
            Label61.Text = "排气背压"
            Label68.Text = "空燃比"
            Label70.Text = "燃气阀开度"
            Label72.Text = "点火提前角"
            Label74.Text = "进气压力"

            ' Alarm group: Label43 and Label46 caption the shutdown and warning rows.
            GroupBox13.Text = " 报警"

            Label43.Text = "停机报警"
            Label46.Text = "警告"
            Label56.Text = "闭锁"

            ' Digital input captions are numbered 1 to 5 on Label56, Label66, Label55, Label54 and
            ' Label53, in that order, followed by the emergency-stop input on Label19.
            GroupBox17.Text = "输入口"
            Label56.Text = "输入口 1"
            Label66.Text = "输入口 2"
            Label55.Text = "输入口 3"
            Label54.Text = "输入口 4"
            Label53.Text = "输入口 5"
            Label19.Text = "紧急停机"

            GroupBox3.Text = "维护倒计时"

            ' Module date, time, software and hardware version, and issue date captions.
            GroupBox9.Text = "模块信息"
            Label117.Text = "模块日期"
            Label119.Text = "模块时间"
            Label12.Text = "软件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "发布日期"


            ' Output captions: four numbered outputs, then the fuel relay and start relay outputs.
            GroupBox16.Text = "输出口"
            Label42.Text = "输出口 1"
            Label21.Text = "输出口 2"
            Label22.Text = "输出口 3"
            Label23.Text = "输出口 4"
            Label25.Text = "燃油继电器输出"
            Label26.Text = "起动继电器输出"

            ' Run-time and start-count captions for the accumulated running totals.
            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"
            GroupBox4.Text = "发电机状态"
            ' Mains fault captions: over-voltage, under-voltage and loss of phase.
            GroupBox7.Text = "市电状态"
            Label18.Text = "过压"
            Label17.Text = "欠压"
            Label16.Text = "缺相"

            '------------------------------------------------------------------------------------

        ElseIf Common.Language = Common._Language.Language_TAIWAN Then '繁体
            '-------------------------------------------------------------------------------------------------------
            GroupBox2.Text = "發動機信息"
            ' The Traditional Chinese branch sets the same groups of controls with Traditional
            ' characters.
            Label110.Text = "發動機轉速"
            Label113.Text = "電池電壓"
            Label114.Text = "D+電壓"

            GroupBox1.Text = "傳感器信息"
            Label27.Text = "發動機溫度"
            Label28.Text = "機油壓力"
            Label29.Text = "燃油位"

            GroupBox11.Text = "發動機增强信息"
            Label104.Text = "冷却液壓力"
            Label105.Text = "燃油壓力"
            Label107.Text = "節氣門后壓力"
            Label109.Text = "進氣口溫度"
            Label108.Text = "排氣口溫度"
            Label37.Text = "冷却液位"
            Label106.Text = "燃油溫度"
            Label39.Text = "機油溫度"
            Label112.Text = "燃油消耗"
            Label111.Text = "累計燃油消耗"
            Label130.Text = "燃氣壓力"
            Label131.Text = "尾氣氧含量"
            Label132.Text = "渦前溫度"
            Label133.Text = "燃料閥位置"
            Label134.Text = "尿素溫度"
            Label135.Text = "尿素溫度2"
            Label136.Text = "尿素濃度"
            Label137.Text = "尿素消耗"
            Label138.Text = "燃氣溫度"
            Label139.Text = "SCR溫度"
            Label140.Text = "節氣門位置2"
            Label141.Text = "DPF煙塵量"
            Label142.Text = "DPF灰燼量"
            Label143.Text = "SCR出口溫度"
            Label144.Text = "扭矩"
            Label145.Text = "燃料閥位置2"
            Label146.Text = "曲軸箱壓力"
            Label147.Text = "中冷器溫度"
            Label148.Text = "燃氣壓力2"
            Label149.Text = "SCR指示"
            Label36.Text = "再生進度百分比"
            Label47.Text = "T4溫度"
            Label49.Text = "T5溫度"
            Label51.Text = "DPF壓差"
            Label65.Text = "尿素實際噴射量"
            Label63.Text = "累計尿素消耗"
            Label44.Text = "再生后運行時間"
            Label57.Text = "節氣門前壓力"
            Label59.Text = "節氣門位置"
            Label61.Text = "排氣背壓"
            Label68.Text = "空燃比"
            Label70.Text = "燃氣閥開度"
            Label72.Text = "點火提前角"
            Label74.Text = "進氣壓力"

            GroupBox13.Text = " 報警"

            Label43.Text = "停機報警"
            Label46.Text = "警告"
            Label31.Text = "指示"

            GroupBox17.Text = "輸入口"
            Label56.Text = "輸入口 1"
            Label66.Text = "輸入口 2"
            Label55.Text = "輸入口 3"
            Label54.Text = "輸入口 4"
            Label53.Text = "輸入口 5"
            Label19.Text = "緊急停機"

            GroupBox3.Text = "維護倒計時"


            GroupBox9.Text = "模塊信息"
            Label117.Text = "模塊日期"

            Label119.Text = "模塊時間"

            Label12.Text = "軟件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "發布日期"

            GroupBox16.Text = "輸出口"

            Label42.Text = "輸出口 1"
            Label21.Text = "輸出口 2"
            Label22.Text = "輸出口 3"
            Label23.Text = "輸出口 4"
            Label25.Text = "燃油繼電器輸出"
            Label26.Text = "起動繼電器輸出"

            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"

            GroupBox4.Text = "發電機狀態"
            GroupBox7.Text = "市電狀態"
            Label18.Text = "過壓"

            Label17.Text = "欠壓"
            Label16.Text = "缺相"

            '------------------------------------------------------------------------------------

        Else '英文
            '-------------------------------------------------------------------------------------------------------
            GroupBox2.Text = "Engine Info"
            ' The English branch uses short forms so the captions fit the same label sizes.
            Label110.Text = "Engine Speed"
            Label113.Text = "Battery Voltage"
            Label114.Text = "D+ Voltage"

            GroupBox1.Text = "Sensor Info"
            Label27.Text = "Engine Temp"
            Label28.Text = "Oil Pressure"
            Label29.Text = "Fuel Level"

            GroupBox11.Text = "More Info"
            Label104.Text = "Coolant Press."
            Label105.Text = "Fuel Press."
            Label107.Text = "After Throt P"
            Label109.Text = "Inlet Temp"
            Label108.Text = "Exhaust Temp"
            Label37.Text = "Coolant Level"
            Label106.Text = "Fuel Temp"
            Label39.Text = "Oil Temp"
            Label112.Text = "Fuel Consume"
            Label111.Text = "Total Consume"
            Label130.Text = "Gas Pressure"
            Label131.Text = "Exhaust Oxygen"
            Label132.Text = "Turb Int Temp"
            Label133.Text = "Fuel Position"
            Label134.Text = "Urea Temp."
            Label135.Text = "Urea Temp2."
            Label136.Text = "Urea Con."
            Label137.Text = "Urea Consum."
            Label138.Text = "Gas Temp."
            Label139.Text = "SCR Temp"
            Label140.Text = "Throttle 2"
            Label141.Text = "DPF Soot Load"
            Label142.Text = "DPF Ash Load"
            Label143.Text = "SCR Out Temp."
            Label144.Text = "Torque"
            Label145.Text = "Fuel Position 2 "
            Label146.Text = "Crank. Press."
            Label147.Text = "Intercooler"
            Label148.Text = "Gas Pressure2"
            Label149.Text = "SCR Instructions"
            Label36.Text = "Regeneration Progress"
            Label47.Text = "T4 Temp."
            Label49.Text = "T5 Temp."
            Label51.Text = "DPF D-Press"
            Label65.Text = "Total Tank"
            Label63.Text = "AUI"
            Label44.Text = "Regen Run"
            Label57.Text = "Boost Press"
            Label59.Text = "Throttle"
            Label61.Text = "Backpressure"
            Label68.Text = "Air Fuel Ratio"
            Label70.Text = "Gas Value"
            Label72.Text = "Ign. Adv. Angle"
            Label74.Text = "Int Pressure"

            GroupBox13.Text = "Alarms"

            Label43.Text = "Shutdown"
            Label46.Text = "Warn"    '警报
            Label31.Text = "Indication"


            ' English input captions keep the numbering 1 to 5 on the same labels as the Chinese
            ' branches.
            GroupBox17.Text = "Digital Inputs"
            Label56.Text = "Input 1"
            Label66.Text = "Input 2"
            Label55.Text = "Input 3"
            Label54.Text = "Input 4"
            Label53.Text = "Input 5"
            Label19.Text = "Emergency Stop"

            GroupBox3.Text = "Next Maintenance Time"

            GroupBox9.Text = "Module Info"
            Label117.Text = "Date"
            Label119.Text = "Time"
            Label12.Text = "Software"
            Label13.Text = "Hardware"
            Label14.Text = "Issue Date"


            GroupBox16.Text = "Output"
            Label42.Text = "Output 1"
            Label21.Text = "Output 2"
            Label22.Text = "Output 3"
            Label23.Text = "Output 4"
            Label25.Text = "Fuel Relay"
            Label26.Text = "Start Relay"

            ' English captions for the accumulated run time and number of starts.
            GroupBox8.Text = "Accumulation Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"

            GroupBox4.Text = "Generator Status"
            GroupBox7.Text = "Mains Status"
            Label18.Text = "Over Volt"
            Label17.Text = "Under Volt"
            Label16.Text = "Loss of Phase"

            '------------------------------------------------------------------------------------
        End If

    End Sub

    ''' <summary>
    ''' Chooses one of three strings from Common.Language, with the same English fallback as
    ''' Linguister and GetAlarmStr, and makes it ToolTip1's text for pic. pic is passed ByRef but
    ''' never reassigned, so the caller's variable stays the same.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Common.Language = Common._Language.Language_CHINESE Then '中文
            ToolTip1.SetToolTip(pic, str_C)

        ElseIf Common.Language = Common._Language.Language_TAIWAN Then '繁体
            ToolTip1.SetToolTip(pic, str_TW)

        Else '英文
            ToolTip1.SetToolTip(pic, str_E)

        End If
    End Sub
    ''' <summary>
    ''' Sets the tooltips for the mains, generator and load pictures each time the pointer enters,
    ''' matching them by Name.
    ''' </summary>
    Private Sub PictureBox18_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox19.MouseEnter, PictureBox18.MouseEnter, PictureBox10.MouseEnter
        Dim Pic As PictureBox = sender
        Select Case Pic.Name

            Case PictureBox18.Name
                SetTip(Pic, "市电", "市電", "Mains")
            Case PictureBox19.Name
                SetTip(Pic, "发电", "發電", "Gen")
            Case PictureBox10.Name
                SetTip(Pic, "负载", "負載", "Load")
        End Select
    End Sub
    ''' <summary>
    ''' This handler serves only PictureBox34, so it names that box directly instead of casting
    ''' sender; its tip text is the same as PictureBox19's.
    ''' </summary>
    Private Sub PictureBox34_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox34.MouseEnter
        SetTip(PictureBox34, "发电", "發電", "Gen")
    End Sub

    ''' <summary>
    ''' Gives PictureBox40 the same Load tip text as PictureBox10.
    ''' </summary>
    Private Sub PictureBox40_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox40.MouseEnter
        SetTip(PictureBox40, "负载", "負載", "Load")
    End Sub

    ''' <summary>
    ''' Puts the horizontal scroll position back at zero each time the form resizes.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.HorizontalScroll.Value = 0
    End Sub

    ''' <summary>
    ''' Centres Panel1 when the form is wider than the panel, otherwise sets its Left to 10 pixels.
    ''' Example: form 1000 and panel 800 give Left = 100. The / operator gives a Double, which VB
    ''' converts to Integer with banker's rounding, so 201 / 2 = 100.5 becomes 100.
    ''' </summary>
    Private Sub Frm_GenStatus_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Width > Panel1.Width Then
            ' The scroll is reset before Left is set, so the new Left is applied while the client
            ' area is unscrolled.
            Me.HorizontalScroll.Value = 0
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            ' In the narrow case the scroll is also reset first, so the 10-pixel offset is counted
            ' from the unscrolled origin.
            Me.HorizontalScroll.Value = 0
            Panel1.Left = 10
        End If
    End Sub
End Class
