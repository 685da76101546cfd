' Edits a scheduled-run configuration stored in BigConfig_1700.ConfigList, a shared list addressed
' by fixed positions whose entries hold an IndataValue. On load the form fills its combo boxes,
' sets captions through Linguister, and then ReadValue copies list entries into the controls.
' WriteValue copies the controls back into the same positions when the form closes, and also when
' it is re-enabled while ReadValueFlag is false. When the form is re-enabled with ReadValueFlag
' true, ReadValue refreshes the controls from the list instead. Changing the cycle selection in
' ComboBox002 rebuilds ComboBox003's items and switches which panels and group boxes are shown.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_Start_3020

    ''' <summary>
    ''' The handler runs on both transitions of Enabled but acts only when the form becomes enabled.
    ''' ReadValueFlag, which is set outside this form, decides which way the copy goes: list to
    ''' controls, or controls to list.
    ''' </summary>
    Private Sub Frm_Start_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then   '从仪表处回读回数据
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the controls into ConfigList so that edits are kept after the form closes. WriteValue
    ''' has no exception handling, so a failed conversion in it propagates out of this handler.
    ''' </summary>
    Private Sub Frm_Start_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    '加载窗体时，为ComboBox添加数据，并读取仪表配置
    Private Sub Frm_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every item list must be filled before ReadValue runs at the end of Load. ReadValue
        ' assigns SelectedIndex values, and those are only valid once the items exist.
        AddComboItem(ComboBox001, DaiZai_C, DaiZai_TW, DaiZai_E)
        AddComboItem(ComboBox002, Cycle_C, Cycle_TW, Cycle_E)
        ' ComboBox1 through ComboBox16 all receive the same Week item set. The values stored for
        ' them are positions in that set, not item text.
        AddComboItem(ComboBox1, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox2, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox3, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox4, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox5, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox6, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox7, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox8, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox9, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox10, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox11, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox12, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox13, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox14, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox15, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox16, Week_C, Week_TW, Week_E)


        Linguister()

        '添加时  分计算下拉选项
        If NorleNix.Common.Language = Common._Language.CHINESE Then
            ' The hour list holds the values 0 to 23 in order, so SelectedIndex equals the hour.
            ' For example, index 7 is "7时". ReadValue and WriteValue use only the index, so the
            ' text suffix added for each language does not change what is stored.
            ComboBox005.BeginUpdate()
            For index As Integer = 0 To 23
                ComboBox005.Items.Add(CStr(index) + "时")
            Next
            ComboBox005.EndUpdate()

            ComboBox006.BeginUpdate()
            ' The minute list works the same way: 0 to 59 in order, so index equals minute.
            For index As Integer = 0 To 59
                ComboBox006.Items.Add(CStr(index) + "分")
            Next
            ComboBox006.EndUpdate()
        ElseIf NorleNix.Common.Language = Common._Language.TRADITIONAL Then
            ComboBox005.BeginUpdate()
            For index As Integer = 0 To 23
                ComboBox005.Items.Add(CStr(index) + "時")
            Next
            ComboBox005.EndUpdate()

            ComboBox006.BeginUpdate()
            For index As Integer = 0 To 59
                ComboBox006.Items.Add(CStr(index) + "分")
            Next
            ComboBox006.EndUpdate()
        ElseIf NorleNix.Common.Language = Common._Language.ENGLISH Then
            ' Here the items are plain boxed integers with no suffix, but their positions still
            ' equal the values. If Language matches none of the three cases, both lists stay
            ' empty, and ReadValue fails at the hour assignment. That failure is caught there.
            ComboBox005.BeginUpdate()
            For index As Integer = 0 To 23
                ComboBox005.Items.Add(index)
            Next
            ComboBox005.EndUpdate()

            ComboBox006.BeginUpdate()
            For index As Integer = 0 To 59
                ComboBox006.Items.Add(index)
            Next
            ComboBox006.EndUpdate()
        End If

        ' Runs last in Load, because it needs the item lists above and the ComboBox002 change
        ' handler to be ready.
        ReadValue()
    End Sub

    '从仪表配置中读取数据到窗口
    Private Sub ReadValue()
        ' Any out-of-range index, invalid hour or minute, or out-of-range numeric value stops the
        ' remaining assignments and shows a message. Controls set before the failure keep their
        ' new values; those after it keep their old ones.
        Try
            ' Only a stored value of exactly 1 counts as on. Any other value reads as off, and a
            ' later WriteValue would then store 0.
            CheckBox1.Checked = IIf(BigConfig_1700.ConfigList(0).IndataValue = 1, True, False) '定时开机

            ' A SelectedIndex outside -1 to Count-1 throws ArgumentOutOfRangeException, which the
            ' Try block catches.
            ComboBox001.SelectedIndex = BigConfig_1700.ConfigList(1).IndataValue '带载设置
            ' Setting this index raises ComboBox002's SelectedIndexChanged when the value differs
            ' from the current one. That handler reloads ComboBox003's items and selects index 0,
            ' which must happen before the lines below assign ComboBox003.
            ComboBox002.SelectedIndex = BigConfig_1700.ConfigList(2).IndataValue '循环选择

            '根据 循环选择下拉列表的选择索引，显示其位置下的索引。
            If (ComboBox002.SelectedIndex = 1) Then
                ComboBox003.SelectedIndex = BigConfig_1700.ConfigList(4).IndataValue '开机时刻(日)
            ElseIf (ComboBox002.SelectedIndex = 0) Then
                ComboBox003.SelectedIndex = BigConfig_1700.ConfigList(3).IndataValue - 1  '开机时刻(日)
            End If

            ' Because each list position equals its value, the stored hour and minute are used
            ' directly as indexes. For example, 23 selects the last hour item.
            ComboBox005.SelectedIndex = BigConfig_1700.ConfigList(5).IndataValue '开机时刻(时)
            ComboBox006.SelectedIndex = BigConfig_1700.ConfigList(6).IndataValue '开机时刻(分)

            EditConfig_1.CValue = BigConfig_1700.ConfigList(7).IndataValue '持续运行时间
            FlowLayoutPanel1.Enabled = CheckBox1.Checked '定时开机

            ' The custom-weekly entries form sixteen groups of four, starting at 22: selector,
            ' hour, minute, duration. For example, ComboBox2 uses 26, its time uses 27 and 28, and
            ' its duration uses 29. The last group is 82 to 85.
            ComboBox1.SelectedIndex = BigConfig_1700.ConfigList(22).IndataValue '周日
            ComboBox2.SelectedIndex = BigConfig_1700.ConfigList(26).IndataValue '一
            ComboBox3.SelectedIndex = BigConfig_1700.ConfigList(30).IndataValue '二
            ComboBox4.SelectedIndex = BigConfig_1700.ConfigList(34).IndataValue '三
            ComboBox5.SelectedIndex = BigConfig_1700.ConfigList(38).IndataValue '四
            ComboBox6.SelectedIndex = BigConfig_1700.ConfigList(42).IndataValue '五
            ComboBox7.SelectedIndex = BigConfig_1700.ConfigList(46).IndataValue '六
            ComboBox8.SelectedIndex = BigConfig_1700.ConfigList(50).IndataValue '日
            ComboBox9.SelectedIndex = BigConfig_1700.ConfigList(54).IndataValue '1号
            ComboBox10.SelectedIndex = BigConfig_1700.ConfigList(58).IndataValue '2号
            ComboBox11.SelectedIndex = BigConfig_1700.ConfigList(62).IndataValue '3号
            ComboBox12.SelectedIndex = BigConfig_1700.ConfigList(66).IndataValue '4号
            ComboBox13.SelectedIndex = BigConfig_1700.ConfigList(70).IndataValue '5号
            ComboBox14.SelectedIndex = BigConfig_1700.ConfigList(74).IndataValue '6号
            ComboBox15.SelectedIndex = BigConfig_1700.ConfigList(78).IndataValue '7号
            ComboBox16.SelectedIndex = BigConfig_1700.ConfigList(82).IndataValue '8号


            ' The date part is fixed and not stored. WriteValue reads back only Hour and Minute,
            ' so the seconds argument in these constructors never reaches ConfigList. An hour
            ' outside 0–23 or a minute outside 0–59 makes the Date constructor throw, and the Try
            ' block catches it.
            Dim CurrentDateTime As Date = Nothing
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(23).IndataValue, BigConfig_1700.ConfigList(24).IndataValue, 0) '周日-开机时刻(HH:mm)
            DateTimePicker1.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(27).IndataValue, BigConfig_1700.ConfigList(28).IndataValue, 0) '周一-开机时刻(HH:mm)
            DateTimePicker2.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(31).IndataValue, BigConfig_1700.ConfigList(32).IndataValue, 0) '周二-开机时刻(HH:mm)
            DateTimePicker3.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(35).IndataValue, BigConfig_1700.ConfigList(36).IndataValue, 0) '周三-开机时刻(HH:mm)
            DateTimePicker4.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(39).IndataValue, BigConfig_1700.ConfigList(40).IndataValue, 1) '周四-开机时刻(HH:mm)
            DateTimePicker5.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(43).IndataValue, BigConfig_1700.ConfigList(44).IndataValue, 2) '周五-开机时刻(HH:mm)
            DateTimePicker6.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(47).IndataValue, BigConfig_1700.ConfigList(48).IndataValue, 3) '周六-开机时刻(HH:mm)
            DateTimePicker7.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(51).IndataValue, BigConfig_1700.ConfigList(52).IndataValue, 4) '1号-开机时刻(HH:mm)
            DateTimePicker8.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(55).IndataValue, BigConfig_1700.ConfigList(56).IndataValue, 5) '2号-开机时刻(HH:mm)
            DateTimePicker9.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(59).IndataValue, BigConfig_1700.ConfigList(60).IndataValue, 6) '3号-开机时刻(HH:mm)
            DateTimePicker10.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(63).IndataValue, BigConfig_1700.ConfigList(64).IndataValue, 7) '4号-开机时刻(HH:mm)
            DateTimePicker11.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(67).IndataValue, BigConfig_1700.ConfigList(68).IndataValue, 8) '5号-开机时刻(HH:mm)
            DateTimePicker12.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(71).IndataValue, BigConfig_1700.ConfigList(72).IndataValue, 9) '6号-开机时刻(HH:mm)
            DateTimePicker13.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(75).IndataValue, BigConfig_1700.ConfigList(76).IndataValue, 10) '7号-开机时刻(HH:mm)
            DateTimePicker14.Value = CurrentDateTime
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(79).IndataValue, BigConfig_1700.ConfigList(80).IndataValue, 11) '8号-开机时刻(HH:mm)
            DateTimePicker15.Value = CurrentDateTime
            ' DateTimePicker16 reads entries 83 and 84, the hour and minute slots of the same
            ' group as ComboBox16 at 82.
            CurrentDateTime = New Date(2012, 6, 6, BigConfig_1700.ConfigList(83).IndataValue, BigConfig_1700.ConfigList(84).IndataValue, 12) '9号-开机时刻(HH:mm)
            DateTimePicker16.Value = CurrentDateTime

            ' Setting a NumericUpDown value outside its Minimum and Maximum throws
            ' ArgumentOutOfRangeException. According to the Label32 caption, a duration of 0 turns
            ' that item off.
            NumericUpDown1.Value = CInt(BigConfig_1700.ConfigList(25).IndataValue) '周日-持续时间(min)
            NumericUpDown2.Value = CInt(BigConfig_1700.ConfigList(29).IndataValue)  '周一-持续时间(min)
            NumericUpDown3.Value = CInt(BigConfig_1700.ConfigList(33).IndataValue)  '周二-持续时间(min)
            NumericUpDown4.Value = CInt(BigConfig_1700.ConfigList(37).IndataValue)  '周三-持续时间(min)
            NumericUpDown5.Value = CInt(BigConfig_1700.ConfigList(41).IndataValue)  '周四-持续时间(min)
            NumericUpDown6.Value = CInt(BigConfig_1700.ConfigList(45).IndataValue)  '周五-持续时间(min)
            NumericUpDown7.Value = CInt(BigConfig_1700.ConfigList(49).IndataValue)  '周六-持续时间(min)
            NumericUpDown8.Value = CInt(BigConfig_1700.ConfigList(53).IndataValue)  '1号-持续时间(min)
            NumericUpDown9.Value = CInt(BigConfig_1700.ConfigList(57).IndataValue)  '2号-持续时间(min)
            NumericUpDown10.Value = CInt(BigConfig_1700.ConfigList(61).IndataValue)  '3号-持续时间(min)
            NumericUpDown11.Value = CInt(BigConfig_1700.ConfigList(65).IndataValue)  '4号-持续时间(min)
            NumericUpDown12.Value = CInt(BigConfig_1700.ConfigList(69).IndataValue)  '5号-持续时间(min)
            NumericUpDown13.Value = CInt(BigConfig_1700.ConfigList(73).IndataValue)  '6号-持续时间(min)
            NumericUpDown14.Value = CInt(BigConfig_1700.ConfigList(77).IndataValue)  '7号-持续时间(min)
            NumericUpDown15.Value = CInt(BigConfig_1700.ConfigList(81).IndataValue)  '8号-持续时间(min)
            NumericUpDown16.Value = CInt(BigConfig_1700.ConfigList(85).IndataValue)  '9号-持续时间(min)

            ' Calls the handler directly with placeholder arguments, which it ignores, so the
            ' panel's enabled state matches the checkbox after loading.
            CheckBox1_CheckedChanged(New System.Object, New System.EventArgs)

        Catch ex As Exception
            ' Only reports the failure. ConfigList is not changed, and the controls stay partly
            ' updated.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '定时开机
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the panel also disables every control inside it, so the schedule fields can be
        ' edited only while scheduled start is checked.
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub

    '将主屏窗口的数据写入到缓冲区中
    Private Sub WriteValue()

        ' Writes to the same positions ReadValue reads, so reading and then writing without edits
        ' leaves the values the same. The one exception is entry 0, which is normalised to 1 or 0.
        BigConfig_1700.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0) '定时开机
        ' If nothing is selected, SelectedIndex is -1, and that value is written as is.
        BigConfig_1700.ConfigList(1).IndataValue = ComboBox001.SelectedIndex '带载设置
        BigConfig_1700.ConfigList(2).IndataValue = ComboBox002.SelectedIndex '循环选择
        ' Mode 1 stores the zero-based position in entry 4. Every other mode, including 2 and 3,
        ' stores the position plus one in entry 3, so index 0 is written as 1. Only one of the two
        ' entries changes per call; the other keeps its earlier value.
        If (ComboBox002.SelectedIndex = 1) Then
            BigConfig_1700.ConfigList(4).IndataValue = ComboBox003.SelectedIndex '开机时刻(日)
        Else
            BigConfig_1700.ConfigList(3).IndataValue = ComboBox003.SelectedIndex + 1 '开机时刻(日)
        End If

        ' The index is the hour or minute itself, because the lists run from 0 in steps of one.
        BigConfig_1700.ConfigList(5).IndataValue = ComboBox005.SelectedIndex '开机时刻(时)
        BigConfig_1700.ConfigList(6).IndataValue = ComboBox006.SelectedIndex '开机时刻(分)

        BigConfig_1700.ConfigList(7).IndataValue = EditConfig_1.CValue '持续运行时间

        ' Selector slots follow the same four-entry grouping that ReadValue uses, starting at 22
        ' and stepping by 4.
        BigConfig_1700.ConfigList(22).IndataValue = ComboBox1.SelectedIndex  '周日
        BigConfig_1700.ConfigList(26).IndataValue = ComboBox2.SelectedIndex  '一
        BigConfig_1700.ConfigList(30).IndataValue = ComboBox3.SelectedIndex  '二
        BigConfig_1700.ConfigList(34).IndataValue = ComboBox4.SelectedIndex  '三
        BigConfig_1700.ConfigList(38).IndataValue = ComboBox5.SelectedIndex  '四
        BigConfig_1700.ConfigList(42).IndataValue = ComboBox6.SelectedIndex  '五
        BigConfig_1700.ConfigList(46).IndataValue = ComboBox7.SelectedIndex  '六
        BigConfig_1700.ConfigList(50).IndataValue = ComboBox8.SelectedIndex  '日
        BigConfig_1700.ConfigList(54).IndataValue = ComboBox9.SelectedIndex  '1号
        BigConfig_1700.ConfigList(58).IndataValue = ComboBox10.SelectedIndex  '2号
        BigConfig_1700.ConfigList(62).IndataValue = ComboBox11.SelectedIndex  '3号
        BigConfig_1700.ConfigList(66).IndataValue = ComboBox12.SelectedIndex  '4号
        BigConfig_1700.ConfigList(70).IndataValue = ComboBox13.SelectedIndex  '5号
        BigConfig_1700.ConfigList(74).IndataValue = ComboBox14.SelectedIndex  '6号
        BigConfig_1700.ConfigList(78).IndataValue = ComboBox15.SelectedIndex  '7号
        BigConfig_1700.ConfigList(82).IndataValue = ComboBox16.SelectedIndex  '8号

        ' Only Hour and Minute are taken from each picker, so its date and seconds are dropped.
        BigConfig_1700.ConfigList(23).IndataValue = DateTimePicker1.Value.Hour '周日-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(24).IndataValue = DateTimePicker1.Value.Minute '周日-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(27).IndataValue = DateTimePicker2.Value.Hour '周一-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(28).IndataValue = DateTimePicker2.Value.Minute '周一-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(31).IndataValue = DateTimePicker3.Value.Hour '周二-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(32).IndataValue = DateTimePicker3.Value.Minute '周二-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(35).IndataValue = DateTimePicker4.Value.Hour '周三-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(36).IndataValue = DateTimePicker4.Value.Minute '周三-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(39).IndataValue = DateTimePicker5.Value.Hour '周四-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(40).IndataValue = DateTimePicker5.Value.Minute '周四-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(43).IndataValue = DateTimePicker6.Value.Hour '周五-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(44).IndataValue = DateTimePicker6.Value.Minute '周五-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(47).IndataValue = DateTimePicker7.Value.Hour '周六-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(48).IndataValue = DateTimePicker7.Value.Minute '周六-开机时刻(HH:mm)

        BigConfig_1700.ConfigList(51).IndataValue = DateTimePicker8.Value.Hour '1号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(52).IndataValue = DateTimePicker8.Value.Minute '1号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(55).IndataValue = DateTimePicker9.Value.Hour '2号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(56).IndataValue = DateTimePicker9.Value.Minute '2号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(59).IndataValue = DateTimePicker10.Value.Hour '3号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(60).IndataValue = DateTimePicker10.Value.Minute '3号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(63).IndataValue = DateTimePicker11.Value.Hour '4号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(64).IndataValue = DateTimePicker11.Value.Minute '4号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(67).IndataValue = DateTimePicker12.Value.Hour '5号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(68).IndataValue = DateTimePicker12.Value.Minute '5号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(71).IndataValue = DateTimePicker13.Value.Hour '6号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(72).IndataValue = DateTimePicker13.Value.Minute '6号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(75).IndataValue = DateTimePicker14.Value.Hour '7号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(76).IndataValue = DateTimePicker14.Value.Minute '7号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(79).IndataValue = DateTimePicker15.Value.Hour '8号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(80).IndataValue = DateTimePicker15.Value.Minute '8号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(83).IndataValue = DateTimePicker16.Value.Hour '9号-开机时刻(HH:mm)
        BigConfig_1700.ConfigList(84).IndataValue = DateTimePicker16.Value.Minute '9号-开机时刻(HH:mm)

        ' Convert.ToUInt16 on a Decimal rounds to the nearest whole number, with halves going to
        ' the even number: 2.5 becomes 2. A value outside 0–65535 throws OverflowException. No Try
        ' block wraps this, so the exception reaches the FormClosed or EnabledChanged handler.
        BigConfig_1700.ConfigList(25).IndataValue = Convert.ToUInt16(NumericUpDown1.Value) '周日-持续时间(min)
        BigConfig_1700.ConfigList(29).IndataValue = Convert.ToUInt16(NumericUpDown2.Value) '周一-持续时间(min)
        BigConfig_1700.ConfigList(33).IndataValue = Convert.ToUInt16(NumericUpDown3.Value) '周二-持续时间(min)
        BigConfig_1700.ConfigList(37).IndataValue = Convert.ToUInt16(NumericUpDown4.Value) '周三-持续时间(min)
        BigConfig_1700.ConfigList(41).IndataValue = Convert.ToUInt16(NumericUpDown5.Value) '周四-持续时间(min)
        BigConfig_1700.ConfigList(45).IndataValue = Convert.ToUInt16(NumericUpDown6.Value) '周五-持续时间(min)
        BigConfig_1700.ConfigList(49).IndataValue = Convert.ToUInt16(NumericUpDown7.Value) '周六-持续时间(min)
        BigConfig_1700.ConfigList(53).IndataValue = Convert.ToUInt16(NumericUpDown8.Value) '1号-持续时间(min)
        BigConfig_1700.ConfigList(57).IndataValue = Convert.ToUInt16(NumericUpDown9.Value) '2号-持续时间(min)
        BigConfig_1700.ConfigList(61).IndataValue = Convert.ToUInt16(NumericUpDown10.Value) '3号-持续时间(min)
        BigConfig_1700.ConfigList(65).IndataValue = Convert.ToUInt16(NumericUpDown11.Value) '4号-持续时间(min)
        BigConfig_1700.ConfigList(69).IndataValue = Convert.ToUInt16(NumericUpDown12.Value) '5号-持续时间(min)
        BigConfig_1700.ConfigList(73).IndataValue = Convert.ToUInt16(NumericUpDown13.Value) '6号-持续时间(min)
        BigConfig_1700.ConfigList(77).IndataValue = Convert.ToUInt16(NumericUpDown14.Value) '7号-持续时间(min)
        BigConfig_1700.ConfigList(81).IndataValue = Convert.ToUInt16(NumericUpDown15.Value) '8号-持续时间(min)
        BigConfig_1700.ConfigList(85).IndataValue = Convert.ToUInt16(NumericUpDown16.Value) '9号-持续时间(min)

    End Sub

    '根据 ComboBox002 选择的索引，显示相应索引下的参数。
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox002.SelectedIndexChanged


        ' Mode 3 hides panels 6 to 9 and shows the custom-weekly GroupBox2. It shrinks GroupBox1
        ' to 76 and places GroupBox2 at Top 100, just below it. Every other mode restores
        ' GroupBox1 to height 200 and hides GroupBox2. GroupBox2's Top is left as it is.
        If ComboBox002.SelectedIndex = 3 Then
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

        '不同的时开机时刻的名称
        If ComboBox002.SelectedIndex = 0 Then                               '根据  ComboBox002  选择的索引，显示日设置参数。
            ComboBox003.Items.Clear()
            AddComboItem(ComboBox003, Day_C, Day_TW, Day_E)
            ComboBox003.SelectedIndex = 0
            Panel6.Visible = True

        ElseIf ComboBox002.SelectedIndex = 1 Then                           '根据  ComboBox002  选择的索引，显示周设置参数。  
            ComboBox003.Items.Clear()
            ' Mode 1 lists the Week items, so the stored entry 4 is a position in the week list.
            AddComboItem(ComboBox003, Week_C, Week_TW, Week_E)
            ComboBox003.SelectedIndex = 0
            Panel6.Visible = True

        ElseIf ComboBox002.SelectedIndex = 2 Then                           '根据  ComboBox002  选择的索引，显示月设置参数。  
            ComboBox003.Items.Clear()
            ' Mode 2 loads the same Day items as mode 0 but hides Panel6, undoing the Visible =
            ' True set earlier in this handler.
            AddComboItem(ComboBox003, Day_C, Day_TW, Day_E)
            ComboBox003.SelectedIndex = 0
            Panel6.Visible = False
        End If

    End Sub

    '用于多语言显示
    Public Sub Linguister()
        'Language = 0     Language = 1     Language = 2
        'CN              EN              TW
        If NorleNix.Common.Language = Common._Language.CHINESE Then
            ' The branches compare enum members, so the numeric mapping written above does not
            ' affect which branch runs. Label26 to Label28 and Label29 to Label31 get the same
            ' three captions, one set for each column of the custom-weekly grid.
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
            ' The caption states the rule that a duration of 0 turns that schedule item off.
            Label32.Text = "注：持续时间为0时，该项设置不使能"
        ElseIf NorleNix.Common.Language = Common._Language.TRADITIONAL Then
            ' Traditional Chinese captions mirror the simplified set one for one, so the same
            ' controls are relabelled.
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
            ' This Else covers English and any other Language value. Load, by contrast, tests
            ' ENGLISH explicitly before filling the hour and minute lists.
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

End Class
