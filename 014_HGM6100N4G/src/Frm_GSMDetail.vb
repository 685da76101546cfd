' Lets the user pick which alarm and state events trigger an SMS notice, stored as single bits in
' four 16-bit words of BigConfig_GSM_2600.ConfigList (entries 77, 78, 80 and 82). On load, the 28
' item checkboxes are gathered into chks, labelled in the current language, and ticked from those
' bits. Button1 writes every box back to the same bit positions and closes, while Button2 closes
' without writing. CheckBox0 acts as select-all, and CheckBoxs_CheckedChanged keeps it and the box
' colours in step with the items. The bit each box maps to must match between the load code and
' Button1_Click.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Public Class Frm_GSMDetail

    ''' <summary>
    ''' Indices are the item numbers used by both load and save: 0–7 are the first alarm table, 8–15
    ''' the second, and 16–27 the individually mapped mains, generator and mode items.
    ''' </summary>
    Dim chks() As CheckBox
    Private Sub Frm_GSMDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ReDim chks(27) gives 28 slots, 0 to 27, so chks.Length is 28 in the loop below.
        ReDim chks(27)
        chks(0) = CheckBox1
        chks(1) = CheckBox2
        chks(2) = CheckBox3
        chks(3) = CheckBox4
        chks(4) = CheckBox5
        chks(5) = CheckBox6
        chks(6) = CheckBox7
        chks(7) = CheckBox8
        chks(8) = CheckBox9
        chks(9) = CheckBox10
        chks(10) = CheckBox11
        chks(11) = CheckBox12
        chks(12) = CheckBox13
        chks(13) = CheckBox14
        chks(14) = CheckBox15
        chks(15) = CheckBox16
        chks(16) = CheckBox17 '发电过流警告
        chks(17) = CheckBox18 'ECU警告
        chks(18) = CheckBox19 '市电过压
        chks(19) = CheckBox20 '市电欠压
        chks(20) = CheckBox21 '市电缺相
        chks(21) = CheckBox22 '市电正常
        chks(22) = CheckBox23 '系统在自动模式
        chks(23) = CheckBox24 '发电机开机
        chks(24) = CheckBox25 '发电机停机
        chks(25) = CheckBox26 '市电带载
        chks(26) = CheckBox27 '发电带载
        chks(27) = CheckBox28 '系统不在自动模式
        Try
            ' For this controller configuration the four mains boxes (chks 18–21) are greyed out,
            ' but they are still ticked on load, still changed by select-all and still written
            ' back by Button1, since none of those paths checks Enabled.
            If (NorleNix.Common.ContrConfigName = "HGM6110N/CAN-4G") Then

                CheckBox19.Enabled = False
                CheckBox20.Enabled = False
                CheckBox21.Enabled = False
                CheckBox22.Enabled = False
            End If

            If (NorleNix.Common.Language = _Language.LAN_CN) Then
                Me.Text = ("短信通知内容设置")
                Button1.Text = ("确定")
                Button2.Text = ("取消")
                CheckBox0.Text = ("全选")
            ElseIf NorleNix.Common.Language = _Language.LAN_TW Then
                Me.Text = ("短信通知內容設置")
                Button1.Text = ("確定")
                Button2.Text = ("取消")
                CheckBox0.Text = ("全選")
            Else
                Me.Text = ("Notice Content Settings")
                Button1.Text = ("Ok")
                Button2.Text = ("Exit")
                CheckBox0.Text = ("Select All")
            End If

            ' Each word is split into bytes: >> 8 gives the high byte and And &HFF the low byte.
            ' For example, if entry 78 holds &H0205, alarm2Low is &H05 (boxes 8 and 10 ticked) and
            ' alarm2High is &H02, whose bit 1 ticks box 22. The low byte of entry 77 is not read.
            Dim alarm1High As Byte = BigConfig_GSM_2600.ConfigList(77).IndataValue >> 8
            Dim alarm2Low As Byte = BigConfig_GSM_2600.ConfigList(78).IndataValue And &HFF
            Dim alarm2High As Byte = BigConfig_GSM_2600.ConfigList(78).IndataValue >> 8
            Dim mainsLow As Byte = BigConfig_GSM_2600.ConfigList(80).IndataValue And &HFF
            Dim mainsHigh As Byte = BigConfig_GSM_2600.ConfigList(80).IndataValue >> 8
            Dim stateLow As Byte = BigConfig_GSM_2600.ConfigList(82).IndataValue And &HFF
            Dim stateHigh As Byte = BigConfig_GSM_2600.ConfigList(82).IndataValue >> 8
            Dim ch As CheckBox, i As Integer
            For i = 0 To chks.Length - 1
                ch = chks(i)
                ' The handler is attached before Checked is assigned, so every box loaded as
                ' ticked raises it and turns red; boxes left unticked raise no event.
                AddHandler ch.CheckedChanged, AddressOf CheckBoxs_CheckedChanged
                ' Indices 0–7 read bits 0–7 of entry 77's high byte (word bits 8–15), and indices
                ' 8–15 read bits 0–7 of entry 78's low byte. The 0 or 1 result converts to
                ' Boolean, nonzero meaning True. Indices 16–27 match neither branch and are
                ' labelled and ticked after the loop.
                If i < 8 Then
                    ch.Text = GetLanString(i, ParaSet_6100N_4G.Alarm1_C, ParaSet_6100N_4G.Alarm1_TW, ParaSet_6100N_4G.Alarm1_E)
                    ch.Checked = ((alarm1High >> (i And 7)) And 1)
                ElseIf i < 16 Then
                    ch.Text = GetLanString(i - 8, ParaSet_6100N_4G.Alarm2_C, ParaSet_6100N_4G.Alarm2_TW, ParaSet_6100N_4G.Alarm2_E)
                    ch.Checked = ((alarm2Low >> ((i - 8) And 7)) And 1)
                End If
                ch.Visible = True

            Next

            ' Items 16–27 have no language table, so their labels are written directly for each
            ' language.
            If (NorleNix.Common.Language = _Language.LAN_CN) Then
                chks(16).Text = "发电过流警告"
                chks(17).Text = "ECU警告"
                chks(18).Text = "市电过压"
                chks(19).Text = "市电欠压"
                chks(20).Text = "市电缺相"
                chks(21).Text = "市电正常"
                chks(22).Text = "系统在自动模式"
                chks(23).Text = "发电机开机"
                chks(24).Text = "发电机停机"
                chks(25).Text = "市电带载"
                chks(26).Text = "发电带载"
                chks(27).Text = "系统不在自动模式"

            ElseIf NorleNix.Common.Language = _Language.LAN_TW Then
                chks(16).Text = "發電過流警告"
                chks(17).Text = "ECU警告"
                chks(18).Text = "市電過壓"
                chks(19).Text = "市電欠壓"
                chks(20).Text = "市電缺相"
                chks(21).Text = "市電正常"
                chks(22).Text = "系統在自動模式"
                chks(23).Text = "發電機開機"
                chks(24).Text = "發電機停機"
                chks(25).Text = "市電帶載"
                chks(26).Text = "發電帶載"
                chks(27).Text = "系統不在自動模式"
            Else
                chks(16).Text = "OverCurrent Warn"  '发电过流警告
                chks(17).Text = "ECU Warn" 'ECU警告
                chks(18).Text = "Mains Over" '市电过压
                chks(19).Text = "Over Volt" '市电欠压
                chks(20).Text = "Under Volt" '市电缺相
                chks(19).Text = "Mains Under Volt" '市电欠压
                chks(20).Text = "Mains Phase Loss" '市电缺相
                chks(21).Text = "Mains Normal" '市电正常
                chks(22).Text = "In Auto" '系统在自动模式
                chks(23).Text = "Gen Start" '发电机开机
                chks(24).Text = "Gen Stop" '发电机停机
                chks(25).Text = "Mains on Load" '市电带载
                chks(26).Text = "Gens on Load" '发电带载
                chks(27).Text = "Not in Auto" '系统不在自动模式

            End If
            ' Shifts on a High byte are word bit minus 8: box 16 is bit 13 of entry 80, box 17 bit
            ' 15, box 22 bit 9 of entry 78, and boxes 23–27 bits 10–14 of entry 82. These are the
            ' positions Button1_Click writes.
            chks(16).Checked = (mainsHigh >> 5) And 1 '发电过流警告
            chks(17).Checked = (mainsHigh >> 7) And 1 'ECU警告
            chks(18).Checked = (mainsLow >> 2) And 1 '市电过压
            chks(19).Checked = (mainsLow >> 3) And 1 '市电欠压
            chks(20).Checked = (mainsLow >> 4) And 1 '市电缺相
            chks(21).Checked = (mainsLow >> 1) And 1 '市电正常
            chks(22).Checked = (alarm2High >> 1) And 1 '系统在自动模式
            chks(23).Checked = (stateHigh >> 2) And 1 '发电机开机
            chks(24).Checked = (stateHigh >> 3) And 1 '发电机停机
            chks(25).Checked = (stateHigh >> 4) And 1 '市电带载
            chks(26).Checked = (stateHigh >> 5) And 1 '发电带载
            chks(27).Checked = (stateHigh >> 6) And 1 '系统不在自动模式
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shared CheckedChanged handler for all 28 item boxes: ticked boxes turn red and unticked ones
    ''' black, and unticking any item clears the select-all box so it is not left ticked while some
    ''' item is off.
    ''' </summary>
    Public Sub CheckBoxs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If CType(sender, CheckBox).Checked Then
            CType(sender, CheckBox).ForeColor = Color.Red
        Else
            CheckBox0.Checked = False
            CType(sender, CheckBox).ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Both buttons show a hand cursor and a tooltip repeating their current, language-dependent
    ''' caption.
    ''' </summary>
    Private Sub MultiControls_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter
        Dim btn As Button = sender
        btn.Cursor = Cursors.Hand
        ToolTip1.SetToolTip(btn, btn.Text)
    End Sub

    ''' <summary>
    ''' Reverses the load mapping. BitSet receives the box state, the current word and a bit number,
    ''' and its result replaces the word, so successive calls on the same entry build on one
    ''' another. One loop pass covers both alarm tables: box i goes to bit i+8 of entry 77 and box
    ''' i+8 to bit i of entry 78. Only ConfigList entries change here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim ch As CheckBox, i As Integer
        For i = 0 To 7

            ch = chks(i)
            BigConfig_GSM_2600.ConfigList(77).IndataValue = BitSet(ch.Checked, BigConfig_GSM_2600.ConfigList(77).IndataValue, i + 8)
            ch = chks(i + 8)
            BigConfig_GSM_2600.ConfigList(78).IndataValue = BitSet(ch.Checked, BigConfig_GSM_2600.ConfigList(78).IndataValue, i)

        Next
        ' Bit numbers here are the word-level forms of the byte shifts used on load, for example
        ' bit 9 of entry 78 is bit 1 of alarm2High.
        BigConfig_GSM_2600.ConfigList(78).IndataValue = BitSet(chks(22).Checked, BigConfig_GSM_2600.ConfigList(78).IndataValue, 9) '系统在自动模式
        BigConfig_GSM_2600.ConfigList(80).IndataValue = BitSet(chks(20).Checked, BigConfig_GSM_2600.ConfigList(80).IndataValue, 4) '市电缺相
        BigConfig_GSM_2600.ConfigList(80).IndataValue = BitSet(chks(21).Checked, BigConfig_GSM_2600.ConfigList(80).IndataValue, 1) '市电正常
        BigConfig_GSM_2600.ConfigList(80).IndataValue = BitSet(chks(16).Checked, BigConfig_GSM_2600.ConfigList(80).IndataValue, 13) '发电过流告警
        BigConfig_GSM_2600.ConfigList(80).IndataValue = BitSet(chks(17).Checked, BigConfig_GSM_2600.ConfigList(80).IndataValue, 15) 'ECU Warn
        BigConfig_GSM_2600.ConfigList(80).IndataValue = BitSet(chks(18).Checked, BigConfig_GSM_2600.ConfigList(80).IndataValue, 2) '市电过压
        BigConfig_GSM_2600.ConfigList(80).IndataValue = BitSet(chks(19).Checked, BigConfig_GSM_2600.ConfigList(80).IndataValue, 3) '市电欠压

        BigConfig_GSM_2600.ConfigList(82).IndataValue = BitSet(chks(23).Checked, BigConfig_GSM_2600.ConfigList(82).IndataValue, 10) '发电机开机
        BigConfig_GSM_2600.ConfigList(82).IndataValue = BitSet(chks(24).Checked, BigConfig_GSM_2600.ConfigList(82).IndataValue, 11) '发电机停机
        BigConfig_GSM_2600.ConfigList(82).IndataValue = BitSet(chks(25).Checked, BigConfig_GSM_2600.ConfigList(82).IndataValue, 12) '市电带载
        BigConfig_GSM_2600.ConfigList(82).IndataValue = BitSet(chks(26).Checked, BigConfig_GSM_2600.ConfigList(82).IndataValue, 13) '发电带载
        BigConfig_GSM_2600.ConfigList(82).IndataValue = BitSet(chks(27).Checked, BigConfig_GSM_2600.ConfigList(82).IndataValue, 14) '系统不在自动模式

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching ConfigList, so any changes to the boxes are discarded.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each obj As Object In GroupBox1.Controls
            obj.checked = False
        Next
    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so when CheckBoxs_CheckedChanged clears CheckBox0
    ''' in code the items are not all unticked; only a user click spreads to every box. Each item
    ''' change here raises its own handler, which updates its colour.
    ''' </summary>
    Private Sub CheckBox0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0.Click
        Dim ch As CheckBox
        For Each ch In chks
            If CheckBox0.Checked Then
                ch.Checked = True

            Else
                ch.Checked = False

            End If

        Next
    End Sub

End Class
