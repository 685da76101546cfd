' Shows and edits the generator synchronisation settings held in BigConfig_Sync.ConfigList,
' through 23 MyConAdjust controls in frequency, voltage and phase groups. Load sets
' ComCmd.ReadSyncConfig, labels the controls, copies the stored values into the sliders with
' ReadValue and starts Timer1. Each tick then re-asserts ReadSyncConfig and refreshes the readouts
' from each entry's ModValue. A Set button sends one slider value through JZDataBuf and
' ComCmd.WriteJZData, and closing the form copies every slider back into the list. ReadValue,
' WriteValue, MulBtn_Click and Timer1_Tick must all use the same control-to-index pairing, so a
' change to one mapping has to be made in all four.
Imports NorleNix.Common
Public Class Frm_2SyncControl

    ''' <summary>
    ''' Runs on every Enabled change but only acts when the form becomes enabled again.
    ''' Define_8510.ReadValueFlag then chooses the direction: True reloads the sliders from
    ''' ConfigList, and False pushes the sliders into ConfigList.
    ''' </summary>
    Private Sub Frm_SyncControl_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_8510.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sliders are saved before the timer is stopped and the read request is cleared. Any edits
    ''' made since the last ReadValue reach ConfigList even if their Set button was never pressed.
    ''' </summary>
    Private Sub Frm_SyncControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
        Timer1.Enabled = False
        ComCmd.ReadSyncConfig = False
    End Sub

    ''' <summary>
    ''' Setup order: the read request is raised before anything is shown, the labels are set, the
    ''' stored values are loaded into the sliders, and only then does the timer start to refresh the
    ''' readouts.
    ''' </summary>
    Private Sub Frm_SyncControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadSyncConfig = True
        Linguister()
        ' Linguister runs only here, so a language change while the form is open does not relabel
        ' it.
        ReadValue()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies each ConfigList entry's IndataValue into the slider position (CTrackValue) of its
    ''' control, converting with CLng. Control numbers do not follow the list order: MyConAdjust15
    ''' sits at index 12 beside 1 to 3, and the relay groups run downward, for example MyConAdjust4
    ''' to 7 use indices 33 to 30. If any conversion or index fails, the controls already set keep
    ''' their new values, the rest keep their old ones, and a message box is shown.
    ''' </summary>
    Private Sub ReadValue()
        Try
            MyConAdjust1.CTrackValue = CLng(BigConfig_Sync.ConfigList(5).IndataValue)
            MyConAdjust2.CTrackValue = CLng(BigConfig_Sync.ConfigList(10).IndataValue)
            MyConAdjust3.CTrackValue = CLng(BigConfig_Sync.ConfigList(11).IndataValue)
            MyConAdjust15.CTrackValue = CLng(BigConfig_Sync.ConfigList(12).IndataValue)

            MyConAdjust4.CTrackValue = CLng(BigConfig_Sync.ConfigList(33).IndataValue)
            MyConAdjust5.CTrackValue = CLng(BigConfig_Sync.ConfigList(32).IndataValue)
            MyConAdjust6.CTrackValue = CLng(BigConfig_Sync.ConfigList(31).IndataValue)
            MyConAdjust7.CTrackValue = CLng(BigConfig_Sync.ConfigList(30).IndataValue)

            MyConAdjust8.CTrackValue = CLng(BigConfig_Sync.ConfigList(24).IndataValue)
            MyConAdjust9.CTrackValue = CLng(BigConfig_Sync.ConfigList(25).IndataValue)
            MyConAdjust14.CTrackValue = CLng(BigConfig_Sync.ConfigList(26).IndataValue)

            MyConAdjust10.CTrackValue = CLng(BigConfig_Sync.ConfigList(41).IndataValue)
            MyConAdjust11.CTrackValue = CLng(BigConfig_Sync.ConfigList(40).IndataValue)
            MyConAdjust12.CTrackValue = CLng(BigConfig_Sync.ConfigList(39).IndataValue)
            MyConAdjust13.CTrackValue = CLng(BigConfig_Sync.ConfigList(38).IndataValue)

            MyConAdjust23.CTrackValue = CLng(BigConfig_Sync.ConfigList(16).IndataValue)
            MyConAdjust22.CTrackValue = CLng(BigConfig_Sync.ConfigList(17).IndataValue)
            MyConAdjust21.CTrackValue = CLng(BigConfig_Sync.ConfigList(18).IndataValue)
            MyConAdjust20.CTrackValue = CLng(BigConfig_Sync.ConfigList(19).IndataValue)

            MyConAdjust17.CTrackValue = CLng(BigConfig_Sync.ConfigList(49).IndataValue)
            MyConAdjust16.CTrackValue = CLng(BigConfig_Sync.ConfigList(48).IndataValue)
            MyConAdjust18.CTrackValue = CLng(BigConfig_Sync.ConfigList(47).IndataValue)
            MyConAdjust19.CTrackValue = CLng(BigConfig_Sync.ConfigList(46).IndataValue)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Reverse of ReadValue with the same pairs: each slider position goes into its IndataValue
    ''' through CUShort. A slider value outside 0 to 65535 makes CUShort throw, so the write stops
    ''' partway. The entries written before it are kept, and the same message box as ReadValue's is
    ''' shown.
    ''' </summary>
    Private Sub WriteValue()
        Try

            BigConfig_Sync.ConfigList(5).IndataValue = CUShort(MyConAdjust1.CTrackValue)
            BigConfig_Sync.ConfigList(10).IndataValue = CUShort(MyConAdjust2.CTrackValue)
            BigConfig_Sync.ConfigList(11).IndataValue = CUShort(MyConAdjust3.CTrackValue)
            BigConfig_Sync.ConfigList(12).IndataValue = CUShort(MyConAdjust15.CTrackValue)

            BigConfig_Sync.ConfigList(33).IndataValue = CUShort(MyConAdjust4.CTrackValue)
            BigConfig_Sync.ConfigList(32).IndataValue = CUShort(MyConAdjust5.CTrackValue)
            BigConfig_Sync.ConfigList(31).IndataValue = CUShort(MyConAdjust6.CTrackValue)
            BigConfig_Sync.ConfigList(30).IndataValue = CUShort(MyConAdjust7.CTrackValue)

            BigConfig_Sync.ConfigList(24).IndataValue = CUShort(MyConAdjust8.CTrackValue)
            BigConfig_Sync.ConfigList(25).IndataValue = CUShort(MyConAdjust9.CTrackValue)
            BigConfig_Sync.ConfigList(26).IndataValue = CUShort(MyConAdjust14.CTrackValue)


            BigConfig_Sync.ConfigList(41).IndataValue = CUShort(MyConAdjust10.CTrackValue)
            BigConfig_Sync.ConfigList(40).IndataValue = CUShort(MyConAdjust11.CTrackValue)
            BigConfig_Sync.ConfigList(39).IndataValue = CUShort(MyConAdjust12.CTrackValue)
            BigConfig_Sync.ConfigList(38).IndataValue = CUShort(MyConAdjust13.CTrackValue)

            BigConfig_Sync.ConfigList(16).IndataValue = CUShort(MyConAdjust23.CTrackValue)
            BigConfig_Sync.ConfigList(17).IndataValue = CUShort(MyConAdjust22.CTrackValue)
            BigConfig_Sync.ConfigList(18).IndataValue = CUShort(MyConAdjust21.CTrackValue)
            BigConfig_Sync.ConfigList(19).IndataValue = CUShort(MyConAdjust20.CTrackValue)

            BigConfig_Sync.ConfigList(49).IndataValue = CUShort(MyConAdjust17.CTrackValue)
            BigConfig_Sync.ConfigList(48).IndataValue = CUShort(MyConAdjust16.CTrackValue)
            BigConfig_Sync.ConfigList(47).IndataValue = CUShort(MyConAdjust18.CTrackValue)
            BigConfig_Sync.ConfigList(46).IndataValue = CUShort(MyConAdjust19.CTrackValue)


        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the Set button of all 23 controls. The sender is cast back to
    ''' MyConAdjust, and its Name picks the address to write.
    ''' </summary>
    Private Sub MulBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
       MyConAdjust1.myButton1_Click, MyConAdjust2.myButton1_Click, MyConAdjust3.myButton1_Click, _
       MyConAdjust4.myButton1_Click, MyConAdjust5.myButton1_Click, MyConAdjust6.myButton1_Click, _
       MyConAdjust7.myButton1_Click, MyConAdjust8.myButton1_Click, MyConAdjust9.myButton1_Click, _
       MyConAdjust10.myButton1_Click, MyConAdjust11.myButton1_Click, MyConAdjust12.myButton1_Click, _
       MyConAdjust13.myButton1_Click, MyConAdjust14.myButton1_Click, MyConAdjust15.myButton1_Click, _
       MyConAdjust16.myButton1_Click, MyConAdjust17.myButton1_Click, MyConAdjust18.myButton1_Click, _
       MyConAdjust19.myButton1_Click, MyConAdjust20.myButton1_Click, MyConAdjust21.myButton1_Click, _
       MyConAdjust22.myButton1_Click, MyConAdjust23.myButton1_Click
        Dim adjust As UserControl.MyConAdjust
        adjust = CType(sender, UserControl.MyConAdjust)
        ' ReDim without Preserve replaces the buffer with a fresh one-element array. Each click
        ' therefore sends exactly one value, the clicked control's current slider position.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = adjust.CTrackValue
        ' JZDataBuf is filled before WriteJZData is assigned. Keep that order so the buffer
        ' already holds the value when the address changes. A sender whose name matches no case
        ' leaves WriteJZData as it was.
        Select Case adjust.Name
            Case MyConAdjust1.Name
                ' Each address is Addr_Config_Sync plus the same ConfigList index that ReadValue
                ' and WriteValue use for that control. For example, MyConAdjust4's Set writes to
                ' Addr_Config_Sync + 33, the slot shown through ConfigList(33).
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 5)
            Case MyConAdjust2.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 10)
            Case MyConAdjust3.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 11)
            Case MyConAdjust15.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 12)

            Case MyConAdjust4.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 33)
            Case MyConAdjust5.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 32)
            Case MyConAdjust6.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 31)
            Case MyConAdjust7.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 30)

            Case MyConAdjust8.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 24)
            Case MyConAdjust9.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 25)
            Case MyConAdjust14.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 26)

            Case MyConAdjust10.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 41)
            Case MyConAdjust11.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 40)
            Case MyConAdjust12.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 39)
            Case MyConAdjust13.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 38)

            Case MyConAdjust23.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 16)
            Case MyConAdjust22.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 17)
            Case MyConAdjust21.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 18)
            Case MyConAdjust20.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 19)

            Case MyConAdjust17.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 49)
            Case MyConAdjust16.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 48)
            Case MyConAdjust18.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 47)
            Case MyConAdjust19.Name
                ComCmd.WriteJZData = CUInt(0 + Addr_Config_Sync + 46)

        End Select

    End Sub

    ''' <summary>
    ''' ReadSyncConfig is set back to True on every tick, so the read request stays raised for as
    ''' long as the timer runs. Only FormClosed clears it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ComCmd.ReadSyncConfig = True
        ' While ComData_Err is set, every readout shows a bare "0" with no unit, instead of the
        ' last value received.
        If ComData_Err = True Then
            MyConAdjust1.CShow = "0"
            MyConAdjust2.CShow = "0"
            MyConAdjust3.CShow = "0"
            MyConAdjust15.CShow = "0"
            MyConAdjust4.CShow = "0"
            MyConAdjust5.CShow = "0"
            MyConAdjust6.CShow = "0"
            MyConAdjust7.CShow = "0"
            MyConAdjust8.CShow = "0"
            MyConAdjust9.CShow = "0"
            MyConAdjust14.CShow = "0"
            MyConAdjust10.CShow = "0"
            MyConAdjust11.CShow = "0"
            MyConAdjust12.CShow = "0"
            MyConAdjust13.CShow = "0"
            MyConAdjust23.CShow = "0"
            MyConAdjust22.CShow = "0"
            MyConAdjust21.CShow = "0"
            MyConAdjust20.CShow = "0"
            MyConAdjust17.CShow = "0"
            MyConAdjust16.CShow = "0"
            MyConAdjust18.CShow = "0"
            MyConAdjust19.CShow = "0"
        Else
            ' Readouts come from ModValue, not from the IndataValue that the sliders use.
            ' Frequencies, rates and times are scaled: a ModValue of 150 divided by 100 with
            ' format "0.00" shows "1.50Hz". Percentages use CUInt, which rounds any fraction to a
            ' whole number.
            MyConAdjust1.CShow = Format(BigConfig_Sync.ConfigList(5).ModValue / 100, "0.00") + "Hz"
            MyConAdjust2.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(10).ModValue)) + "%"
            MyConAdjust3.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(11).ModValue)) + "%"
            MyConAdjust15.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(12).ModValue)) + "%"

            MyConAdjust4.CShow = Format(BigConfig_Sync.ConfigList(33).ModValue / 100, "0.00") + "Hz/s"
            MyConAdjust5.CShow = Format(BigConfig_Sync.ConfigList(32).ModValue / 100, "0.00") + "s"
            MyConAdjust6.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(31).ModValue)) + "%"
            ' The dead band entries use a divisor of 10 with one decimal place. A ModValue of 25
            ' shows "2.5%".
            MyConAdjust7.CShow = Format(BigConfig_Sync.ConfigList(30).ModValue / 10, "0.0") + "%"

            MyConAdjust8.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(24).ModValue)) + "%"
            MyConAdjust9.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(25).ModValue)) + "%"
            MyConAdjust14.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(26).ModValue)) + "%"

            MyConAdjust10.CShow = Format(BigConfig_Sync.ConfigList(41).ModValue / 100, "0.00") + "Hz/s"
            MyConAdjust11.CShow = Format(BigConfig_Sync.ConfigList(40).ModValue / 100, "0.00") + "s"
            MyConAdjust12.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(39).ModValue)) + "%"
            MyConAdjust13.CShow = Format(BigConfig_Sync.ConfigList(38).ModValue / 10, "0.0") + "%"

            ' The phase stability time is the only time readout scaled by 10 instead of 100. A
            ' ModValue of 35 shows "3.5s".
            MyConAdjust23.CShow = Format(BigConfig_Sync.ConfigList(16).ModValue / 10, "0.0") + "s"
            MyConAdjust22.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(17).ModValue)) + "%"
            MyConAdjust21.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(18).ModValue)) + "%"
            MyConAdjust20.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(19).ModValue)) + "%"

            MyConAdjust17.CShow = Format(BigConfig_Sync.ConfigList(49).ModValue / 100, "0.00") + "Hz/s"
            MyConAdjust16.CShow = Format(BigConfig_Sync.ConfigList(48).ModValue / 100, "0.00") + "s"
            MyConAdjust18.CShow = CStr(CUInt(BigConfig_Sync.ConfigList(47).ModValue)) + "%"
            MyConAdjust19.CShow = Format(BigConfig_Sync.ConfigList(46).ModValue / 10, "0.0") + "%"
        End If
    End Sub
    ''' <summary>
    ''' Sets the group headings, control captions and Set button texts for the current Language.
    ''' Simplified and Traditional Chinese have their own branches, and every other Language value
    ''' falls through to English.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox1.Text = "频率同步"
            MyConAdjust1.CName = "差频"

            GroupBox2.Text = "电压控制"
            MyConAdjust2.CName = "增益"
            MyConAdjust3.CName = "稳定度"
            MyConAdjust15.CName = "变化率"

            GroupBox3.Text = "继电器控制"
            MyConAdjust4.CName = "响应"
            MyConAdjust5.CName = "稳定度"
            MyConAdjust6.CName = "增益"
            MyConAdjust7.CName = "不工作区"

            ' GroupBox4 only gets a heading here. The captions in that area come from the
            ' GroupBox6 and GroupBox5 blocks below it.
            GroupBox4.Text = "电压同步"

            GroupBox6.Text = "电压控制"
            MyConAdjust8.CName = "增益"
            MyConAdjust9.CName = "稳定度"
            MyConAdjust14.CName = "变化率"

            GroupBox5.Text = "继电器控制"
            MyConAdjust10.CName = "响应"
            MyConAdjust11.CName = "稳定度"
            MyConAdjust12.CName = "增益"
            MyConAdjust13.CName = "不工作区"

            GroupBox7.Text = "相位同步"
            MyConAdjust23.CName = "稳定时间"

            GroupBox9.Text = "电压控制"
            MyConAdjust22.CName = "增益"
            MyConAdjust21.CName = "稳定度"
            MyConAdjust20.CName = "变化率"

            GroupBox8.Text = "继电器控制"
            MyConAdjust17.CName = "响应"
            MyConAdjust16.CName = "稳定度"
            MyConAdjust18.CName = "增益"
            MyConAdjust19.CName = "不工作区"

            MyConAdjust1.CBtnText = "设置"
            MyConAdjust2.CBtnText = "设置"
            MyConAdjust3.CBtnText = "设置"
            MyConAdjust4.CBtnText = "设置"
            MyConAdjust5.CBtnText = "设置"
            MyConAdjust6.CBtnText = "设置"
            MyConAdjust7.CBtnText = "设置"
            MyConAdjust8.CBtnText = "设置"
            MyConAdjust9.CBtnText = "设置"
            MyConAdjust10.CBtnText = "设置"
            MyConAdjust11.CBtnText = "设置"
            MyConAdjust12.CBtnText = "设置"
            MyConAdjust13.CBtnText = "设置"
            MyConAdjust14.CBtnText = "设置"
            MyConAdjust15.CBtnText = "设置"
            MyConAdjust16.CBtnText = "设置"
            MyConAdjust17.CBtnText = "设置"
            MyConAdjust18.CBtnText = "设置"
            MyConAdjust19.CBtnText = "设置"
            MyConAdjust20.CBtnText = "设置"
            MyConAdjust21.CBtnText = "设置"
            MyConAdjust22.CBtnText = "设置"
            MyConAdjust23.CBtnText = "设置"


        ElseIf Language = _Language.TraditionalChinese Then
            GroupBox1.Text = "頻率同步"
            MyConAdjust1.CName = "差頻"

            GroupBox2.Text = "電壓控制"
            MyConAdjust2.CName = "增益"
            MyConAdjust3.CName = "穩定度"
            MyConAdjust15.CName = "變化率"

            GroupBox3.Text = "繼電器控制"
            MyConAdjust4.CName = "響應"
            MyConAdjust5.CName = "穩定度"
            MyConAdjust6.CName = "增益"
            MyConAdjust7.CName = "不工作區"

            GroupBox4.Text = "電壓同步"

            GroupBox6.Text = "電壓控制"
            MyConAdjust8.CName = "增益"
            MyConAdjust9.CName = "穩定度"
            MyConAdjust14.CName = "變化率"

            GroupBox5.Text = "繼電器控制"
            MyConAdjust10.CName = "響應"
            MyConAdjust11.CName = "穩定度"
            MyConAdjust12.CName = "增益"
            MyConAdjust13.CName = "不工作區"

            GroupBox7.Text = "相位同步"
            MyConAdjust23.CName = "穩定時間"

            GroupBox9.Text = "電壓控制"
            MyConAdjust22.CName = "增益"
            MyConAdjust21.CName = "穩定度"
            MyConAdjust20.CName = "變化率"

            GroupBox8.Text = "繼電器控制"
            MyConAdjust17.CName = "響應"
            MyConAdjust16.CName = "穩定度"
            MyConAdjust18.CName = "增益"
            MyConAdjust19.CName = "不工作區"

            MyConAdjust1.CBtnText = "設置"
            MyConAdjust2.CBtnText = "設置"
            MyConAdjust3.CBtnText = "設置"
            MyConAdjust4.CBtnText = "設置"
            MyConAdjust5.CBtnText = "設置"
            MyConAdjust6.CBtnText = "設置"
            MyConAdjust7.CBtnText = "設置"
            MyConAdjust8.CBtnText = "設置"
            MyConAdjust9.CBtnText = "設置"
            MyConAdjust10.CBtnText = "設置"
            MyConAdjust11.CBtnText = "設置"
            MyConAdjust12.CBtnText = "設置"
            MyConAdjust13.CBtnText = "設置"
            MyConAdjust14.CBtnText = "設置"
            MyConAdjust15.CBtnText = "設置"
            MyConAdjust16.CBtnText = "設置"
            MyConAdjust17.CBtnText = "設置"
            MyConAdjust18.CBtnText = "設置"
            MyConAdjust19.CBtnText = "設置"
            MyConAdjust20.CBtnText = "設置"
            MyConAdjust21.CBtnText = "設置"
            MyConAdjust22.CBtnText = "設置"
            MyConAdjust23.CBtnText = "設置"


        Else
            GroupBox1.Text = "Frequency Synchroniser"
            MyConAdjust1.CName = "Slip Frequency"

            GroupBox2.Text = "Voltage Control"
            MyConAdjust2.CName = "Gain(P)"
            MyConAdjust3.CName = "Stability(I)"
            MyConAdjust15.CName = "Saltation(D)"

            GroupBox3.Text = "Relays Control"
            MyConAdjust4.CName = "Response"
            MyConAdjust5.CName = "Stability"
            MyConAdjust6.CName = "Gain"
            MyConAdjust7.CName = "Dead Band"

            GroupBox4.Text = "Voltage Matching"

            GroupBox6.Text = "Voltage Control"
            MyConAdjust8.CName = "Gain(P)"
            MyConAdjust9.CName = "Stability(I)"
            MyConAdjust14.CName = "Saltation(D)"

            GroupBox5.Text = "Relays Control"
            MyConAdjust10.CName = "Response"
            MyConAdjust11.CName = "Stability"
            MyConAdjust12.CName = "Gain"
            MyConAdjust13.CName = "Dead Band"

            GroupBox7.Text = "Phase Matching"
            MyConAdjust23.CName = "Stability Time"

            GroupBox9.Text = "Voltage Control"
            MyConAdjust22.CName = "Gain(P)"
            MyConAdjust21.CName = "Stability(I)"
            MyConAdjust20.CName = "Saltation(D)"

            GroupBox8.Text = "Relays Control"
            MyConAdjust17.CName = "Response"
            MyConAdjust16.CName = "Stability"
            MyConAdjust18.CName = "Gain"
            MyConAdjust19.CName = "Dead Band"

            MyConAdjust1.CBtnText = "Set"
            MyConAdjust2.CBtnText = "Set"
            MyConAdjust3.CBtnText = "Set"
            MyConAdjust4.CBtnText = "Set"
            MyConAdjust5.CBtnText = "Set"
            MyConAdjust6.CBtnText = "Set"
            MyConAdjust7.CBtnText = "Set"
            MyConAdjust8.CBtnText = "Set"
            MyConAdjust9.CBtnText = "Set"
            MyConAdjust10.CBtnText = "Set"
            MyConAdjust11.CBtnText = "Set"
            MyConAdjust12.CBtnText = "Set"
            MyConAdjust13.CBtnText = "Set"
            MyConAdjust14.CBtnText = "Set"
            MyConAdjust15.CBtnText = "Set"
            MyConAdjust16.CBtnText = "Set"
            MyConAdjust17.CBtnText = "Set"
            MyConAdjust18.CBtnText = "Set"
            MyConAdjust19.CBtnText = "Set"
            MyConAdjust20.CBtnText = "Set"
            MyConAdjust21.CBtnText = "Set"
            MyConAdjust22.CBtnText = "Set"
            MyConAdjust23.CBtnText = "Set"

        End If
    End Sub

    ''' <summary>
    ''' Moving the pointer over the form or Panel1 gives Panel1 focus. WinForms sends mouse-wheel
    ''' input to the focused control, so the wheel scrolls the panel without a click first.
    ''' </summary>
    Private Sub Frm_2SyncControl_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter
        Panel1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current AutoScrollPosition stops the scrollable container from jumping to show
    ''' whichever control gains focus. This matters because the MouseEnter handler moves focus to
    ''' Panel1, and clicking a Set button also changes focus.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As Control) As Point
        Return AutoScrollPosition
    End Function

End Class
