' Edits fourteen tuning values kept in BigConfig_Sync.ConfigList, each bound to one MyConAdjust
' control by a fixed list index. On load it turns on ComCmd.ReadSyncConfig, sets captions for the
' current language, copies each entry's IndataValue into its control and starts Timer1. Each tick
' then shows every entry's ModValue as formatted text. A control's button sets up a one-value
' write by putting the value in JZDataBuf and an address offset from Addr_Config_Sync in
' ComCmd.WriteJZData. Re-enabling the form reloads or saves according to ReadValueFlag, and
' closing it stops sync reads, copies the controls back into the list and stops the timer.
Imports System.Windows.Forms
Imports NorleNix.Common
Imports UserControl

Public Class Frm_3LoadControl

    ''' <summary>
    ''' EnabledChanged fires both when the form is disabled and when it is enabled again; only the
    ''' enable case acts, using the shared ReadValueFlag to choose between pulling list values into
    ''' the controls and pushing control values into the list.
    ''' </summary>
    Private Sub Frm_LoadControl_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' ReadSyncConfig is cleared before the controls are written back. Timer1 is disabled here so
    ''' that no later tick sets ReadSyncConfig back to True.
    ''' </summary>
    Private Sub Frm_LoadControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadSyncConfig = False
        WriteValue()
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Sync reads start before the controls are filled. The timer is enabled last, so the first
    ''' tick runs after ReadValue has loaded every control.
    ''' </summary>
    Private Sub Frm_LoadControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadSyncConfig = True
        Linguister()
        ReadValue()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies list entries into the controls by a fixed index map: 1→13, 2→14, 14→15, 3→37, 4→36,
    ''' 5→35, 6→34, 7→27, 8→28, 13→29, 9→45, 10→44, 11→43, 12→42. An exception stops the remaining
    ''' assignments and is shown in full in a message box.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The same index pairs recur in WriteValue, MulBtn_Click and Timer1_Tick. Changing one
            ' control's index means changing it in all four places. For example, MyConAdjust1
            ' reads entry 13, writes back to entry 13, sends to Addr_Config_Sync + 13 and displays
            ' entry 13.
            MyConAdjust1.CTrackValue = BigConfig_Sync.ConfigList(13).IndataValue
            MyConAdjust2.CTrackValue = BigConfig_Sync.ConfigList(14).IndataValue
            MyConAdjust14.CTrackValue = BigConfig_Sync.ConfigList(15).IndataValue
            MyConAdjust3.CTrackValue = BigConfig_Sync.ConfigList(37).IndataValue
            MyConAdjust4.CTrackValue = BigConfig_Sync.ConfigList(36).IndataValue
            MyConAdjust5.CTrackValue = BigConfig_Sync.ConfigList(35).IndataValue
            MyConAdjust6.CTrackValue = BigConfig_Sync.ConfigList(34).IndataValue
            MyConAdjust7.CTrackValue = BigConfig_Sync.ConfigList(27).IndataValue
            MyConAdjust8.CTrackValue = BigConfig_Sync.ConfigList(28).IndataValue
            MyConAdjust13.CTrackValue = BigConfig_Sync.ConfigList(29).IndataValue
            MyConAdjust9.CTrackValue = BigConfig_Sync.ConfigList(45).IndataValue
            MyConAdjust10.CTrackValue = BigConfig_Sync.ConfigList(44).IndataValue
            MyConAdjust11.CTrackValue = BigConfig_Sync.ConfigList(43).IndataValue
            MyConAdjust12.CTrackValue = BigConfig_Sync.ConfigList(42).IndataValue

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Exact inverse of ReadValue: each control's CTrackValue goes back into IndataValue of the
    ''' same entry. Nothing here assigns ComCmd, so the values only reach the list.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Sync.ConfigList(13).IndataValue = MyConAdjust1.CTrackValue
            BigConfig_Sync.ConfigList(14).IndataValue = MyConAdjust2.CTrackValue
            BigConfig_Sync.ConfigList(15).IndataValue = MyConAdjust14.CTrackValue

            BigConfig_Sync.ConfigList(37).IndataValue = MyConAdjust3.CTrackValue
            BigConfig_Sync.ConfigList(36).IndataValue = MyConAdjust4.CTrackValue
            BigConfig_Sync.ConfigList(35).IndataValue = MyConAdjust5.CTrackValue
            BigConfig_Sync.ConfigList(34).IndataValue = MyConAdjust6.CTrackValue

            BigConfig_Sync.ConfigList(27).IndataValue = MyConAdjust7.CTrackValue
            BigConfig_Sync.ConfigList(28).IndataValue = MyConAdjust8.CTrackValue
            BigConfig_Sync.ConfigList(29).IndataValue = MyConAdjust13.CTrackValue

            BigConfig_Sync.ConfigList(45).IndataValue = MyConAdjust9.CTrackValue
            BigConfig_Sync.ConfigList(44).IndataValue = MyConAdjust10.CTrackValue
            BigConfig_Sync.ConfigList(43).IndataValue = MyConAdjust11.CTrackValue
            BigConfig_Sync.ConfigList(42).IndataValue = MyConAdjust12.CTrackValue

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

    End Sub

    Private Sub MulBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyConAdjust1.myButton1_Click, MyConAdjust2.myButton1_Click, MyConAdjust14.myButton1_Click, MyConAdjust6.myButton1_Click, MyConAdjust5.myButton1_Click, MyConAdjust3.myButton1_Click, MyConAdjust4.myButton1_Click, MyConAdjust9.myButton1_Click, MyConAdjust8.myButton1_Click, MyConAdjust7.myButton1_Click, MyConAdjust10.myButton1_Click, MyConAdjust11.myButton1_Click, MyConAdjust12.myButton1_Click, MyConAdjust13.myButton1_Click
        ' Only MyConAdjust controls are wired to this handler, so the cast of sender holds for
        ' every event it receives.
        Dim objButton As MyConAdjust = sender

        ' ReDim without Preserve leaves a single zeroed element and discards any earlier contents,
        ' so each click carries exactly one value.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = objButton.CTrackValue
        ' The clicked control is identified by its Name. The address written is Addr_Config_Sync
        ' plus that control's list index, so clicking MyConAdjust3 sends its CTrackValue toward
        ' Addr_Config_Sync + 37. JZDataBuf is filled before WriteJZData is assigned.
        Select Case objButton.Name
            Case Me.MyConAdjust1.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 13

            Case Me.MyConAdjust2.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 14

            Case Me.MyConAdjust3.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 37

            Case Me.MyConAdjust4.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 36

            Case Me.MyConAdjust5.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 35

            Case Me.MyConAdjust6.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 34

            Case Me.MyConAdjust7.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 27

            Case Me.MyConAdjust8.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 28

            Case Me.MyConAdjust9.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 45

            Case Me.MyConAdjust10.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 44

            Case Me.MyConAdjust11.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 43

            Case Me.MyConAdjust12.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 42

            Case Me.MyConAdjust13.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 29

            Case Me.MyConAdjust14.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 15

        End Select
    End Sub

    ''' <summary>
    ''' Runs for as long as the form is open and reasserts ReadSyncConfig on every tick. It also
    ''' refreshes the text each control shows from ModValue, which is separate from the CTrackValue
    ''' that ReadValue loads.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        '继续同步数据
        ComCmd.ReadSyncConfig = True

        ' While ComData_Err is set, every control shows a bare "0" with no unit instead of stale
        ' list values.
        If ComData_Err Then
            MyConAdjust1.CShow = "0"
            MyConAdjust2.CShow = "0"
            MyConAdjust3.CShow = "0"
            MyConAdjust4.CShow = "0"
            MyConAdjust5.CShow = "0"
            MyConAdjust6.CShow = "0"
            MyConAdjust7.CShow = "0"
            MyConAdjust8.CShow = "0"
            MyConAdjust9.CShow = "0"
            MyConAdjust10.CShow = "0"
            MyConAdjust11.CShow = "0"
            MyConAdjust12.CShow = "0"
            MyConAdjust13.CShow = "0"
            MyConAdjust14.CShow = "0"
        Else
            ' Whole-percent entries (13, 14, 15, 27, 28, 29, 35 and 43) are converted to UInteger
            ' before "%" is appended; a ModValue of 75 shows as "75%". Unlike ReadValue, this
            ' block has no Try, so a failed conversion is not caught here.
            MyConAdjust1.CShow = CType(BigConfig_Sync.ConfigList(13).ModValue, UInteger) & "%"
            MyConAdjust2.CShow = CType(BigConfig_Sync.ConfigList(14).ModValue, UInteger) & "%"
            ' Entries 37 and 45 are stored in hundredths and shown with two decimals plus "Hz/s":
            ' a ModValue of 150 shows as "1.50Hz/s".
            MyConAdjust3.CShow = Format(BigConfig_Sync.ConfigList(37).ModValue / 100, "0.00") & "Hz/s"
            ' Entries 36 and 44 also use hundredths but take the unit "s", so 250 shows as
            ' "2.50s".
            MyConAdjust4.CShow = Format(BigConfig_Sync.ConfigList(36).ModValue / 100, "0.00") & "s"
            MyConAdjust5.CShow = CType(BigConfig_Sync.ConfigList(35).ModValue, UInteger) & "%"
            ' Entries 34 and 42 are stored in tenths and shown with one decimal: a ModValue of 25
            ' shows as "2.5%".
            MyConAdjust6.CShow = Format(BigConfig_Sync.ConfigList(34).ModValue / 10, "0.0") & "%"
            MyConAdjust7.CShow = CType(BigConfig_Sync.ConfigList(27).ModValue, UInteger) & "%"
            MyConAdjust8.CShow = CType(BigConfig_Sync.ConfigList(28).ModValue, UInteger) & "%"
            MyConAdjust9.CShow = Format(BigConfig_Sync.ConfigList(45).ModValue / 100, "0.00") & "Hz/s"
            MyConAdjust10.CShow = Format(BigConfig_Sync.ConfigList(44).ModValue / 100, "0.00") & "s"
            MyConAdjust11.CShow = CType(BigConfig_Sync.ConfigList(43).ModValue, UInteger) & "%"
            MyConAdjust12.CShow = Format(BigConfig_Sync.ConfigList(42).ModValue / 10, "0.0") & "%"
            MyConAdjust13.CShow = CType(BigConfig_Sync.ConfigList(29).ModValue, UInteger) & "%"
            MyConAdjust14.CShow = CType(BigConfig_Sync.ConfigList(15).ModValue, UInteger) & "%"
        End If
    End Sub

    ''' <summary>
    ''' Sets group box titles, control captions and button text. The two Chinese branches cover the
    ''' same controls with the same layout as the English branch: groups 1–3 for the kW side and
    ''' groups 4–6 for the kvar side.
    ''' </summary>
    Private Sub Linguister()
        ' Controls 1, 2 and 14 go under GroupBox2, and 3–6 go under GroupBox3. On the kvar side,
        ' 7, 8 and 13 go under GroupBox6, and 9–12 go under GroupBox5.
        If Language = _Language.CHN Then
            GroupBox1.Text = "有功功率控制"
            GroupBox2.Text = "电压控制"
            MyConAdjust1.CName = "增益"
            MyConAdjust2.CName = "稳定度"
            MyConAdjust14.CName = "变化率"
            GroupBox3.Text = "继电器控制"
            MyConAdjust3.CName = "响应"
            MyConAdjust4.CName = "稳定度"
            MyConAdjust5.CName = "增益"
            MyConAdjust6.CName = "不工作区"

            GroupBox4.Text = "无功功率控制"
            GroupBox6.Text = "电压控制"
            MyConAdjust7.CName = "增益"
            MyConAdjust8.CName = "稳定度"
            MyConAdjust13.CName = "变化率"

            GroupBox5.Text = "继电器控制"
            MyConAdjust9.CName = "响应"
            MyConAdjust10.CName = "稳定度"
            MyConAdjust11.CName = "增益"
            MyConAdjust12.CName = "不工作区"

            MyConAdjust1.CBtnText = "设置"
            MyConAdjust2.CBtnText = "设置"
            MyConAdjust6.CBtnText = "设置"
            MyConAdjust5.CBtnText = "设置"
            MyConAdjust3.CBtnText = "设置"
            MyConAdjust4.CBtnText = "设置"
            MyConAdjust7.CBtnText = "设置"
            MyConAdjust8.CBtnText = "设置"
            MyConAdjust9.CBtnText = "设置"
            MyConAdjust10.CBtnText = "设置"
            MyConAdjust11.CBtnText = "设置"
            MyConAdjust12.CBtnText = "设置"
            MyConAdjust13.CBtnText = "设置"
            MyConAdjust14.CBtnText = "设置"


        ElseIf Language = _Language.CHT Then
            GroupBox1.Text = "有功功率控制"
            GroupBox2.Text = "電壓控制"
            MyConAdjust1.CName = "增益"
            MyConAdjust2.CName = "穩定度"
            MyConAdjust14.CName = "變化率"
            GroupBox3.Text = "繼電器控制"
            MyConAdjust3.CName = "響應"
            MyConAdjust4.CName = "穩定度"
            MyConAdjust5.CName = "增益"
            MyConAdjust6.CName = "不工作區"

            GroupBox4.Text = "無功功率控制"
            GroupBox6.Text = "電壓控制"
            MyConAdjust7.CName = "增益"
            MyConAdjust8.CName = "穩定度"
            MyConAdjust13.CName = "變化率"
            GroupBox5.Text = "繼電器控制"
            MyConAdjust9.CName = "響應"
            MyConAdjust10.CName = "穩定度"
            MyConAdjust11.CName = "增益"
            MyConAdjust12.CName = "不工作區"

            MyConAdjust1.CBtnText = "設置"
            MyConAdjust2.CBtnText = "設置"
            MyConAdjust6.CBtnText = "設置"
            MyConAdjust5.CBtnText = "設置"
            MyConAdjust3.CBtnText = "設置"
            MyConAdjust4.CBtnText = "設置"
            MyConAdjust7.CBtnText = "設置"
            MyConAdjust8.CBtnText = "設置"
            MyConAdjust9.CBtnText = "設置"
            MyConAdjust10.CBtnText = "設置"
            MyConAdjust11.CBtnText = "設置"
            MyConAdjust12.CBtnText = "設置"
            MyConAdjust13.CBtnText = "設置"
            MyConAdjust14.CBtnText = "設置"
        Else
            GroupBox1.Text = "kW Control"
            GroupBox2.Text = "Voltage Control"
            MyConAdjust1.CName = "Gain(P)"
            MyConAdjust2.CName = "Stability(I)"
            ' Control 14 and control 13 hold the third term of each P/I/D triple, which matches
            ' their list indices 15 and 29 following the gain and stability entries.
            MyConAdjust14.CName = "Saltation(D)"
            GroupBox3.Text = "Relay  Control"
            MyConAdjust3.CName = "Response"
            MyConAdjust4.CName = "Stability"
            MyConAdjust5.CName = "Gain"
            MyConAdjust6.CName = "Dead Band"

            GroupBox4.Text = "kvar Control"
            GroupBox6.Text = "Voltage Control"
            MyConAdjust7.CName = "Gain(P)"
            MyConAdjust8.CName = "Stability(I)"
            MyConAdjust13.CName = "Saltation(D)"
            GroupBox5.Text = "Relay Control"
            MyConAdjust9.CName = "Response"
            MyConAdjust10.CName = "Stability"
            MyConAdjust11.CName = "Gain"
            MyConAdjust12.CName = "Dead Band"

            MyConAdjust1.CBtnText = "Set"
            MyConAdjust2.CBtnText = "Set"
            MyConAdjust6.CBtnText = "Set"
            MyConAdjust5.CBtnText = "Set"
            MyConAdjust3.CBtnText = "Set"
            MyConAdjust4.CBtnText = "Set"
            MyConAdjust7.CBtnText = "Set"
            MyConAdjust8.CBtnText = "Set"
            MyConAdjust9.CBtnText = "Set"
            MyConAdjust10.CBtnText = "Set"
            MyConAdjust11.CBtnText = "Set"
            MyConAdjust12.CBtnText = "Set"
            MyConAdjust13.CBtnText = "Set"
            MyConAdjust14.CBtnText = "Set"

        End If
    End Sub

End Class
