' Edits a timed-start schedule kept in BigConfig_1900.ConfigList by copying list entries into the
' form's controls (ReadValue) and copying the controls back (WriteValue). Load fills the selector
' lists, sets captions through Linguister, builds hour and minute lists in the current language,
' and only then calls ReadValue, because SelectedIndex assignments need populated lists.
' Re-enabling the form reloads or saves depending on ReadValueFlag, and closing always saves. The
' sixteen weekly entries each take four consecutive slots starting at 18 (day, hour, minute,
' duration), so entry 5 uses slots 34, 35, 36 and 37. The ComboBox002 selection decides the
' layout, what ComboBox003 lists, and whether slot 3 or slot 4 backs ComboBox003.
Imports NorleNix.Common
Public Class Frm_Start
#Region "窗体事件"
    ''' <summary>
    ''' Runs on both Enabled transitions, but only the change back to Enabled = True does anything.
    ''' A True ReadValueFlag refreshes the controls from the shared list; otherwise the current
    ''' control values are pushed into it.
    ''' </summary>
    Private Sub Frm_Start_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
    
    Private Sub Frm_Start_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves on close so edits reach the shared list even if the form is never disabled and
        ' re-enabled afterwards.
        Call WriteValue()
    End Sub

    Private Sub Frm_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        ' Every selector that ReadValue assigns by index must be filled first; otherwise a
        ' SelectedIndex assignment there throws and ReadValue stops at its Catch. ComboBox003 is
        ' not filled here: it gets its items when ReadValue sets ComboBox002.
        Call AddComboItem(ComboBox001, DaiZai_C, DaiZai_TW, DaiZai_E)
        Call AddComboItem(ComboBox002, Cycle_C, Cycle_TW, Cycle_E)
        ' ComboBox1 to ComboBox16 are the day selectors of the sixteen weekly entries, and all of
        ' them draw on the same week lists.
        Call AddComboItem(ComboBox1, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox2, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox3, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox4, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox5, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox6, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox7, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox8, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox9, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox10, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox11, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox12, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox13, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox14, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox15, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox16, Week_C, Week_TW, Week_E)
        Call Linguister()
        ' The hour list holds 0..23 and the minute list holds 0..59, so each item's index equals
        ' its value, and ReadValue/WriteValue use SelectedIndex directly as the hour or minute. A
        ' Language value outside these three branches leaves both lists empty, and then the
        ' assignment to ComboBox004 in ReadValue fails.
        If Language = _Language._SimpChinese Then
            ComboBox004.BeginUpdate()
            For i = 0 To 23
                ComboBox004.Items.Add(CStr(i) & "时")
            Next
            Me.ComboBox004.EndUpdate()
            ComboBox005.BeginUpdate()
            For i = 0 To 59
                ComboBox005.Items.Add(CStr(i) & "分")
            Next
            Me.ComboBox005.EndUpdate()
        ElseIf Language = _Language._TraChinese Then
            ComboBox004.BeginUpdate()
            For i = 0 To 23
                ComboBox004.Items.Add(CStr(i) & "時")
            Next
            Me.ComboBox004.EndUpdate()
            ComboBox005.BeginUpdate()
            For i = 0 To 59
                ComboBox005.Items.Add(CStr(i) & "分")
            Next
            Me.ComboBox005.EndUpdate()
        ElseIf Language = _Language._English Then
            ComboBox004.BeginUpdate()
            For i = 0 To 23
                ' English items are the bare integers. The Chinese branches append an hour or
                ' minute suffix, but the index-to-value mapping is the same.
                ComboBox004.Items.Add(i)
            Next
            Me.ComboBox004.EndUpdate()
            ComboBox005.BeginUpdate()
            For i = 0 To 59
                ComboBox005.Items.Add(i)
            Next
            Me.ComboBox005.EndUpdate()
        End If

        Call ReadValue()
    End Sub

#End Region
#Region "数据读写"
    ''' <summary>
    ''' Assigns the controls in a fixed order inside one Try. The first out-of-range value (a bad
    ''' index, an hour above 23, a duration outside a NumericUpDown's range) skips every later
    ''' assignment, so later controls keep whatever they showed before, and the user sees only the
    ''' generic message.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked.
            Me.CheckBox1.Checked = IIf(BigConfig_1900.ConfigList(0).IndataValue = 1, True, False)
            Me.ComboBox001.SelectedIndex = BigConfig_1900.ConfigList(1).IndataValue
            ' Setting ComboBox002 raises ComboBox2_SelectedIndexChanged whenever the index
            ' actually changes. That handler clears and refills ComboBox003 and forces it to 0, so
            ' ComboBox003 has to be assigned after this line and not before.
            Me.ComboBox002.SelectedIndex = BigConfig_1900.ConfigList(2).IndataValue
            ' With period 1, ComboBox003 holds the week list and slot 4 stores its zero-based
            ' index. With period 0 it holds the day list and slot 3 is stored one-based, so a
            ' stored 15 selects index 14. For periods 2 and 3 neither slot is read and ComboBox003
            ' stays at the 0 the handler set.
            If Me.ComboBox002.SelectedIndex = 1 Then
                ComboBox003.SelectedIndex = BigConfig_1900.ConfigList(4).IndataValue
            ElseIf Me.ComboBox002.SelectedIndex = 0 Then
                Me.ComboBox003.SelectedIndex = BigConfig_1900.ConfigList(3).IndataValue - 1
            End If

            ComboBox004.SelectedIndex = BigConfig_1900.ConfigList(5).IndataValue
            ComboBox005.SelectedIndex = BigConfig_1900.ConfigList(6).IndataValue
            EditConfig_1.CValue = BigConfig_1900.ConfigList(7).IndataValue
            ' Day index of each weekly entry: entry k uses slot 18 + 4*(k-1), giving 18, 22 … 78
            ' for entries 1 to 16.
            Me.ComboBox1.SelectedIndex = BigConfig_1900.ConfigList(18).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_1900.ConfigList(22).IndataValue
            Me.ComboBox3.SelectedIndex = BigConfig_1900.ConfigList(26).IndataValue
            Me.ComboBox4.SelectedIndex = BigConfig_1900.ConfigList(30).IndataValue
            Me.ComboBox5.SelectedIndex = BigConfig_1900.ConfigList(34).IndataValue
            Me.ComboBox6.SelectedIndex = BigConfig_1900.ConfigList(38).IndataValue
            Me.ComboBox7.SelectedIndex = BigConfig_1900.ConfigList(42).IndataValue
            Me.ComboBox8.SelectedIndex = BigConfig_1900.ConfigList(46).IndataValue
            Me.ComboBox9.SelectedIndex = BigConfig_1900.ConfigList(50).IndataValue
            Me.ComboBox10.SelectedIndex = BigConfig_1900.ConfigList(54).IndataValue
            Me.ComboBox11.SelectedIndex = BigConfig_1900.ConfigList(58).IndataValue
            Me.ComboBox12.SelectedIndex = BigConfig_1900.ConfigList(62).IndataValue
            Me.ComboBox13.SelectedIndex = BigConfig_1900.ConfigList(66).IndataValue
            Me.ComboBox14.SelectedIndex = BigConfig_1900.ConfigList(70).IndataValue
            Me.ComboBox15.SelectedIndex = BigConfig_1900.ConfigList(74).IndataValue
            Me.ComboBox16.SelectedIndex = BigConfig_1900.ConfigList(78).IndataValue
            ' Only the hour and minute of these values carry data; WriteValue reads back just Hour
            ' and Minute. The fixed date and the seconds argument therefore never reach the list.
            Dim dtmp As Date = Nothing
            ' Hour comes from slot 19 + 4*(k-1) and minute from the next slot. A stored hour
            ' outside 0..23 or a minute outside 0..59 makes the DateTime constructor throw, which
            ' ends the load at this point.
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(19).IndataValue, BigConfig_1900.ConfigList(20).IndataValue, 0)
            DateTimePicker1.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(23).IndataValue, BigConfig_1900.ConfigList(24).IndataValue, 0)
            Me.DateTimePicker2.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(27).IndataValue, BigConfig_1900.ConfigList(28).IndataValue, 0)
            Me.DateTimePicker3.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(31).IndataValue, BigConfig_1900.ConfigList(32).IndataValue, 0)
            Me.DateTimePicker4.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(35).IndataValue, BigConfig_1900.ConfigList(36).IndataValue, 1)
            Me.DateTimePicker5.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(39).IndataValue, BigConfig_1900.ConfigList(40).IndataValue, 2)
            Me.DateTimePicker6.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(43).IndataValue, BigConfig_1900.ConfigList(44).IndataValue, 3)
            Me.DateTimePicker7.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(47).IndataValue, BigConfig_1900.ConfigList(48).IndataValue, 4)
            Me.DateTimePicker8.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(51).IndataValue, BigConfig_1900.ConfigList(52).IndataValue, 5)
            Me.DateTimePicker9.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(55).IndataValue, BigConfig_1900.ConfigList(56).IndataValue, 6)
            Me.DateTimePicker10.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(59).IndataValue, BigConfig_1900.ConfigList(60).IndataValue, 7)
            Me.DateTimePicker11.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(63).IndataValue, BigConfig_1900.ConfigList(64).IndataValue, 8)
            Me.DateTimePicker12.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(67).IndataValue, BigConfig_1900.ConfigList(68).IndataValue, 9)
            Me.DateTimePicker13.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(71).IndataValue, BigConfig_1900.ConfigList(72).IndataValue, 10)
            Me.DateTimePicker14.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(75).IndataValue, BigConfig_1900.ConfigList(76).IndataValue, 11)
            Me.DateTimePicker15.Value = dtmp
            dtmp = New DateTime(2012, 6, 6, BigConfig_1900.ConfigList(79).IndataValue, BigConfig_1900.ConfigList(80).IndataValue, 12)
            Me.DateTimePicker16.Value = dtmp
            ' Duration of entry k comes from slot 21 + 4*(k-1). Label32 tells the user that a
            ' duration of 0 switches that entry off. A value outside the control's
            ' Minimum..Maximum throws and lands in the Catch.
            Me.NumericUpDown1.Value = BigConfig_1900.ConfigList(21).IndataValue
            Me.NumericUpDown2.Value = BigConfig_1900.ConfigList(25).IndataValue
            Me.NumericUpDown3.Value = BigConfig_1900.ConfigList(29).IndataValue
            Me.NumericUpDown4.Value = BigConfig_1900.ConfigList(33).IndataValue
            Me.NumericUpDown5.Value = BigConfig_1900.ConfigList(37).IndataValue
            Me.NumericUpDown6.Value = BigConfig_1900.ConfigList(41).IndataValue
            Me.NumericUpDown7.Value = BigConfig_1900.ConfigList(45).IndataValue
            Me.NumericUpDown8.Value = BigConfig_1900.ConfigList(49).IndataValue
            Me.NumericUpDown9.Value = BigConfig_1900.ConfigList(53).IndataValue
            Me.NumericUpDown10.Value = BigConfig_1900.ConfigList(57).IndataValue
            Me.NumericUpDown11.Value = BigConfig_1900.ConfigList(61).IndataValue
            Me.NumericUpDown12.Value = BigConfig_1900.ConfigList(65).IndataValue
            Me.NumericUpDown13.Value = BigConfig_1900.ConfigList(69).IndataValue
            Me.NumericUpDown14.Value = BigConfig_1900.ConfigList(73).IndataValue
            Me.NumericUpDown15.Value = BigConfig_1900.ConfigList(77).IndataValue

            Me.NumericUpDown16.Value = BigConfig_1900.ConfigList(81).IndataValue
            ' Called directly because assigning Checked its existing value raises no
            ' CheckedChanged. Without this call, FlowLayoutPanel1's enabled state could disagree
            ' with a freshly loaded checkbox.
            Call CheckBox1_CheckedChanged(New Object, New System.EventArgs)
        Catch ex As Exception
            ' Only the form caption and the method name are shown; the exception details are
            ' dropped.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue slot for slot, so any change to the slot layout has to be made in both
    ''' methods. A selector with nothing selected has SelectedIndex -1, and that -1 is written into
    ''' its slot unchanged.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Stores the checkbox as 1 or 0, which is the only pair ReadValue treats as on or off.
            BigConfig_1900.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_1900.ConfigList(1).IndataValue = ComboBox001.SelectedIndex
            BigConfig_1900.ConfigList(2).IndataValue = ComboBox002.SelectedIndex
            ' Only one of slots 3 and 4 is written, according to the period, and the other keeps
            ' its earlier value. Example: period 0 with day index 9 selected stores 10 in slot 3,
            ' and ReadValue turns that back into index 9. Periods 2 and 3 write neither slot.
            If ComboBox002.SelectedIndex = 1 Then
                BigConfig_1900.ConfigList(4).IndataValue = ComboBox003.SelectedIndex
            ElseIf ComboBox002.SelectedIndex = 0 Then
                BigConfig_1900.ConfigList(3).IndataValue = ComboBox003.SelectedIndex + 1
            End If

            BigConfig_1900.ConfigList(5).IndataValue = ComboBox004.SelectedIndex
            BigConfig_1900.ConfigList(6).IndataValue = ComboBox005.SelectedIndex
            BigConfig_1900.ConfigList(7).IndataValue = EditConfig_1.CValue
            BigConfig_1900.ConfigList(18).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1900.ConfigList(22).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_1900.ConfigList(26).IndataValue = Me.ComboBox3.SelectedIndex
            BigConfig_1900.ConfigList(30).IndataValue = Me.ComboBox4.SelectedIndex
            BigConfig_1900.ConfigList(34).IndataValue = Me.ComboBox5.SelectedIndex
            BigConfig_1900.ConfigList(38).IndataValue = Me.ComboBox6.SelectedIndex
            BigConfig_1900.ConfigList(42).IndataValue = Me.ComboBox7.SelectedIndex
            BigConfig_1900.ConfigList(46).IndataValue = Me.ComboBox8.SelectedIndex
            BigConfig_1900.ConfigList(50).IndataValue = Me.ComboBox9.SelectedIndex
            BigConfig_1900.ConfigList(54).IndataValue = Me.ComboBox10.SelectedIndex
            BigConfig_1900.ConfigList(58).IndataValue = Me.ComboBox11.SelectedIndex
            BigConfig_1900.ConfigList(62).IndataValue = Me.ComboBox12.SelectedIndex
            BigConfig_1900.ConfigList(66).IndataValue = Me.ComboBox13.SelectedIndex
            BigConfig_1900.ConfigList(70).IndataValue = Me.ComboBox14.SelectedIndex
            BigConfig_1900.ConfigList(74).IndataValue = Me.ComboBox15.SelectedIndex
            BigConfig_1900.ConfigList(78).IndataValue = Me.ComboBox16.SelectedIndex
            ' Each picker contributes only its Hour and Minute, into the same slot pairs ReadValue
            ' reads (19/20 for entry 1, up to 79/80 for entry 16).
            BigConfig_1900.ConfigList(19).IndataValue = Me.DateTimePicker1.Value.Hour
            BigConfig_1900.ConfigList(20).IndataValue = Me.DateTimePicker1.Value.Minute
            BigConfig_1900.ConfigList(23).IndataValue = Me.DateTimePicker2.Value.Hour
            BigConfig_1900.ConfigList(24).IndataValue = Me.DateTimePicker2.Value.Minute
            BigConfig_1900.ConfigList(27).IndataValue = Me.DateTimePicker3.Value.Hour
            BigConfig_1900.ConfigList(28).IndataValue = Me.DateTimePicker3.Value.Minute
            BigConfig_1900.ConfigList(31).IndataValue = Me.DateTimePicker4.Value.Hour
            BigConfig_1900.ConfigList(32).IndataValue = Me.DateTimePicker4.Value.Minute
            BigConfig_1900.ConfigList(35).IndataValue = Me.DateTimePicker5.Value.Hour
            BigConfig_1900.ConfigList(36).IndataValue = Me.DateTimePicker5.Value.Minute
            BigConfig_1900.ConfigList(39).IndataValue = Me.DateTimePicker6.Value.Hour
            BigConfig_1900.ConfigList(40).IndataValue = Me.DateTimePicker6.Value.Minute
            BigConfig_1900.ConfigList(43).IndataValue = Me.DateTimePicker7.Value.Hour
            BigConfig_1900.ConfigList(44).IndataValue = Me.DateTimePicker7.Value.Minute
            BigConfig_1900.ConfigList(47).IndataValue = Me.DateTimePicker8.Value.Hour
            BigConfig_1900.ConfigList(48).IndataValue = Me.DateTimePicker8.Value.Minute
            BigConfig_1900.ConfigList(51).IndataValue = Me.DateTimePicker9.Value.Hour
            BigConfig_1900.ConfigList(52).IndataValue = Me.DateTimePicker9.Value.Minute
            BigConfig_1900.ConfigList(55).IndataValue = Me.DateTimePicker10.Value.Hour
            BigConfig_1900.ConfigList(56).IndataValue = Me.DateTimePicker10.Value.Minute
            BigConfig_1900.ConfigList(59).IndataValue = Me.DateTimePicker11.Value.Hour
            BigConfig_1900.ConfigList(60).IndataValue = Me.DateTimePicker11.Value.Minute
            BigConfig_1900.ConfigList(63).IndataValue = Me.DateTimePicker12.Value.Hour
            BigConfig_1900.ConfigList(64).IndataValue = Me.DateTimePicker12.Value.Minute
            BigConfig_1900.ConfigList(67).IndataValue = Me.DateTimePicker13.Value.Hour
            BigConfig_1900.ConfigList(68).IndataValue = Me.DateTimePicker13.Value.Minute
            BigConfig_1900.ConfigList(71).IndataValue = Me.DateTimePicker14.Value.Hour
            BigConfig_1900.ConfigList(72).IndataValue = Me.DateTimePicker14.Value.Minute
            BigConfig_1900.ConfigList(75).IndataValue = Me.DateTimePicker15.Value.Hour
            BigConfig_1900.ConfigList(76).IndataValue = Me.DateTimePicker15.Value.Minute
            BigConfig_1900.ConfigList(79).IndataValue = Me.DateTimePicker16.Value.Hour
            BigConfig_1900.ConfigList(80).IndataValue = Me.DateTimePicker16.Value.Minute
            ' Durations go back into slots 21 + 4*(k-1). The NumericUpDown value is Decimal and is
            ' converted implicitly on assignment.
            BigConfig_1900.ConfigList(21).IndataValue = NumericUpDown1.Value
            BigConfig_1900.ConfigList(25).IndataValue = NumericUpDown2.Value
            BigConfig_1900.ConfigList(29).IndataValue = NumericUpDown3.Value
            BigConfig_1900.ConfigList(33).IndataValue = NumericUpDown4.Value
            BigConfig_1900.ConfigList(37).IndataValue = NumericUpDown5.Value
            BigConfig_1900.ConfigList(41).IndataValue = NumericUpDown6.Value
            BigConfig_1900.ConfigList(45).IndataValue = NumericUpDown7.Value
            BigConfig_1900.ConfigList(49).IndataValue = NumericUpDown8.Value
            BigConfig_1900.ConfigList(53).IndataValue = NumericUpDown9.Value
            BigConfig_1900.ConfigList(57).IndataValue = NumericUpDown10.Value
            BigConfig_1900.ConfigList(61).IndataValue = NumericUpDown11.Value
            BigConfig_1900.ConfigList(65).IndataValue = NumericUpDown12.Value
            BigConfig_1900.ConfigList(69).IndataValue = NumericUpDown13.Value
            BigConfig_1900.ConfigList(73).IndataValue = NumericUpDown14.Value
            BigConfig_1900.ConfigList(77).IndataValue = NumericUpDown15.Value
            BigConfig_1900.ConfigList(81).IndataValue = NumericUpDown16.Value
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Handles ComboBox002, despite the name. Index 3 is the custom weekly mode: it hides panels 6
    ''' to 9, shows GroupBox2, shrinks GroupBox1 to 76 and places GroupBox2 at 100. Every other
    ''' index restores the panels, hides GroupBox2 and sets GroupBox1 back to 200. This also runs
    ''' during ReadValue, before ComboBox003 is restored.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox002.SelectedIndexChanged
        '选择自定义每周时
        If Me.ComboBox002.SelectedIndex = 3 Then
            Panel6.Visible = False
            Panel7.Visible = False
            Panel8.Visible = False
            Panel9.Visible = False
            GroupBox2.Visible = True
            GroupBox1.Height = 76
            GroupBox2.Top = 100
        Else
            Panel6.Visible = True
            Panel7.Visible = True
            Panel8.Visible = True
            Panel9.Visible = True
            GroupBox2.Visible = False
            GroupBox1.Height = 200
        End If
        ' Clearing the items drops the selection, so each branch refills ComboBox003 and selects
        ' index 0. Index 0 lists days and index 1 lists weekdays, both with Panel6 shown. Indices
        ' 2 and 3 list days but hide Panel6, overriding the Panel6 = True set above for index 2.
        ' Any other index leaves ComboBox003 as it was.
        If ComboBox002.SelectedIndex = 0 Then
            ComboBox003.Items.Clear()
            Call AddComboItem(ComboBox003, Day_C, Day_TW, Day_E)
            ComboBox003.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf ComboBox002.SelectedIndex = 1 Then
            ComboBox003.Items.Clear()
            Call AddComboItem(ComboBox003, Week_C, Week_TW, Week_E)
            ComboBox003.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf ComboBox002.SelectedIndex = 2 Or ComboBox002.SelectedIndex = 3 Then
            ComboBox003.Items.Clear()
            Call AddComboItem(ComboBox003, Day_C, Day_TW, Day_E)
            ComboBox003.SelectedIndex = 0
            Panel6.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Public and only sets captions. Load calls it before the hour and minute lists are built. Any
    ''' Language value other than the two Chinese ones gets the English text.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language._SimpChinese Then
            ' Each branch sets the same fifteen captions, so a new label has to be added to all
            ' three branches.
            CheckBox1.Text = "定时开机"
            Label1.Text = "带载设置"
            Label2.Text = "循环选择"
            Label3.Text = "开机时刻(日)"
            Label5.Text = "开机时刻(时)"
            Label6.Text = "开机时刻(分)"
            EditConfig_1.CName = "持续运行时间"
            GroupBox2.Text = "自定义每周"
            Label26.Text = "开机时刻(日)"
            Label27.Text = "开机时刻(时:分)"
            Label28.Text = "持续时间(分)"
            Label29.Text = "开机时刻(日)"
            Label30.Text = "开机时刻(时:分)"
            Label31.Text = "持续时间(分)"
            Label32.Text = "注：持续时间为0时，该项设置不使能"
        ElseIf Language = _Language._TraChinese Then
            CheckBox1.Text = "定時開機"
            Label1.Text = "帶載設置"
            Label2.Text = "循環選擇"
            Label3.Text = "開機時刻(日)"
            Label5.Text = "開機時刻(時)"
            Label6.Text = "開機時刻(分)"
            EditConfig_1.CName = "持續運行時間"
            GroupBox2.Text = "自定義每週"
            Label26.Text = "開機時刻(日)"
            Label27.Text = "開機時刻(時:分)"
            Label28.Text = "持續時間(分)"
            Label29.Text = "開機時刻(日)"
            Label30.Text = "開機時刻(時:分)"
            Label31.Text = "持續時間(分)"
            Label32.Text = "注：持續時間為0時，該項設置不使能"
        Else
            CheckBox1.Text = "Scheduled Run"
            Label1.Text = "Run Mode"
            Label2.Text = "Schedule Period"
            Label3.Text = "Time(Day)"
            Label5.Text = "Time(Hour)"
            Label6.Text = "Time(Minute)"
            EditConfig_1.CName = "Duration"
            GroupBox2.Text = "Custom Weekly"
            Label26.Text = "Start Time   (weekly)"
            Label27.Text = "Start Time   (hh:mm)"
            Label28.Text = "Duration   (m)"
            Label29.Text = "Start Time   (weekly)"
            Label30.Text = "Start Time   (hh:mm)"
            Label31.Text = "Duration   (m)"
            Label32.Text = "Remark:The item is Disable when the Duration is 0."
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the container also disables every control inside it, so unchecking the box
        ' locks those settings without changing their values. WriteValue still saves them either
        ' way.
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub
End Class
