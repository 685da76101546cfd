' Edits the PCS section of a shared configuration table, BigConfig_PCS.ConfigList, through the
' controls on this form. On load it fills the combo boxes, sets captions for the current language
' and copies list entries into the controls with ReadValue. WriteValue copies control values back
' to the same entries when the form closes, or when the form is re-enabled while ReadValueFlag is
' False. If the form is re-enabled while the flag is True, it reloads the controls instead.
' ReadValue and WriteValue use the same index for each control, so a new setting must be added to
' both at the same index.
Imports System.Windows.Forms
Imports NorleNix.Common
Public Class Frm_PCS
    ''' <summary>
    ''' Fires on every Enabled change but acts only when the form becomes enabled. ReadValueFlag is
    ''' not declared in this form; it decides whether the list is pulled into the controls or the
    ''' controls are pushed into the list.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled = True) Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves edits into ConfigList on every close, whatever ReadValueFlag holds.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must exist before ReadValue runs. Setting SelectedIndex beyond the item
    ''' count throws, and the Catch in ReadValue then skips every later control.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AddComboItem receives the Simplified Chinese, Traditional Chinese and English variant of
        ' each item list.
        AddComboItem(ComboBox0, PCS_Type_C, PCS_Type_TW, PCS_Type_E)
        AddComboItem(ComboBox2, Com_Type_C, Com_Type_TW, Com_Type_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        ' The baud rate list has no language variants, so it is added directly.
        ComboBox1.Items.AddRange(MSCBaudRate)
        AddComboItem(ComboBox4, MainsType_C, MainsType_TW, MainsType_E)
        AddComboItem(ComboBox5, PCS_AC_Para_C, PCS_AC_Para_TW, PCS_AC_Para_E)
        ' ComboBox6 reuses the same Action lists as ComboBox3, so both offer identical choices.
        AddComboItem(ComboBox6, Action_C, Action_TW, Action_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Any exception stops the copy at the failing line and shows a message. Controls after that
    ''' line keep their previous values. For example, if entry 2 holds 5 but ComboBox3 has three
    ''' items, ComboBox3 and every control below it stay unchanged.
    ''' </summary>
    Private Sub ReadValue()

        Try
            ' The stored value is a zero-based item position, not item text. Reordering a combo
            ' list changes what existing stored values mean.
            ComboBox0.SelectedIndex = BigConfig_PCS.ConfigList(0).IndataValue
            ComboBox2.SelectedIndex = BigConfig_PCS.ConfigList(1).IndataValue
            ComboBox3.SelectedIndex = BigConfig_PCS.ConfigList(2).IndataValue
            ComboBox1.SelectedIndex = BigConfig_PCS.ConfigList(4).IndataValue
            ComboBox4.SelectedIndex = BigConfig_PCS.ConfigList(11).IndataValue
            ComboBox5.SelectedIndex = BigConfig_PCS.ConfigList(19).IndataValue
            ComboBox6.SelectedIndex = BigConfig_PCS.ConfigList(21).IndataValue

            ' Entries 5 to 8 each hold one octet of the IP address, in order.
            IpAddr1.Addr1 = BigConfig_PCS.ConfigList(5).IndataValue
            IpAddr1.Addr2 = BigConfig_PCS.ConfigList(6).IndataValue
            IpAddr1.Addr3 = BigConfig_PCS.ConfigList(7).IndataValue
            IpAddr1.Addr4 = BigConfig_PCS.ConfigList(8).IndataValue

            EditConfig_7.CValue = BigConfig_PCS.ConfigList(3).IndataValue
            ' NumericUpDown.Value throws if the stored number lies outside the control's
            ' Minimum..Maximum.
            NumericUpDown1.Value = BigConfig_PCS.ConfigList(9).IndataValue
            EditConfig_8.CValue = BigConfig_PCS.ConfigList(10).IndataValue
            EditConfig_3.CValue = BigConfig_PCS.ConfigList(12).IndataValue
            EditConfig_6.CValue = BigConfig_PCS.ConfigList(13).IndataValue

            EditConfig_2.CValue = BigConfig_PCS.ConfigList(17).IndataValue
            EditConfig_10.CValue = BigConfig_PCS.ConfigList(18).IndataValue
            EditConfig_1.CValue = BigConfig_PCS.ConfigList(20).IndataValue

            ' Only 1 counts as checked; any other stored value unchecks the box. If the state
            ' changes, CheckedChanged also updates Panel7.
            CheckBox1.Checked = IIf(BigConfig_PCS.ConfigList(14).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_PCS.ConfigList(15).IndataValue
            EditConfig_5.CValue = BigConfig_PCS.ConfigList(16).IndataValue

            CheckBox2.Checked = IIf(BigConfig_PCS.ConfigList(42).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_PCS.ConfigList(43).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_PCS.ConfigList(44).IndataValue = 1, True, False)
            ' Entry 85 drives CheckBox5, whose CheckedChanged handler enables or disables Panel3.
            CheckBox5.Checked = IIf(BigConfig_PCS.ConfigList(85).IndataValue = 1, True, False)

            EditConfig_11.CValue = BigConfig_PCS.ConfigList(86).IndataValue
            EditConfig_9.CValue = BigConfig_PCS.ConfigList(87).IndataValue
            EditConfig_12.CValue = BigConfig_PCS.ConfigList(88).IndataValue
            EditConfig_13.CValue = BigConfig_PCS.ConfigList(89).IndataValue
            EditConfig_14.CValue = BigConfig_PCS.ConfigList(90).IndataValue
            EditConfig_15.CValue = BigConfig_PCS.ConfigList(91).IndataValue

        Catch ex As Exception
            ' Only a generic message is shown, and the exception details are dropped.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try


    End Sub

    ''' <summary>
    ''' The exact mirror of ReadValue. If a line throws, entries written before it are already
    ''' updated while later ones keep their old values. Every control is read, including those
    ''' inside panels the checkboxes have disabled.
    ''' </summary>
    Private Sub WriteValue()

        Try
            ' SelectedIndex is -1 when no item is selected.
            BigConfig_PCS.ConfigList(0).IndataValue = ComboBox0.SelectedIndex
            BigConfig_PCS.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
            BigConfig_PCS.ConfigList(2).IndataValue = ComboBox3.SelectedIndex
            BigConfig_PCS.ConfigList(4).IndataValue = ComboBox1.SelectedIndex
            BigConfig_PCS.ConfigList(11).IndataValue = ComboBox4.SelectedIndex
            BigConfig_PCS.ConfigList(19).IndataValue = ComboBox5.SelectedIndex
            BigConfig_PCS.ConfigList(21).IndataValue = ComboBox6.SelectedIndex

            BigConfig_PCS.ConfigList(5).IndataValue = IpAddr1.Addr1
            BigConfig_PCS.ConfigList(6).IndataValue = IpAddr1.Addr2
            BigConfig_PCS.ConfigList(7).IndataValue = IpAddr1.Addr3
            BigConfig_PCS.ConfigList(8).IndataValue = IpAddr1.Addr4

            BigConfig_PCS.ConfigList(3).IndataValue = EditConfig_7.CValue
            ' Convert.ToUInt16 rounds a Decimal to the nearest integer, with ties going to the
            ' even value: 2.5 becomes 2 and 3.5 becomes 4. Values outside 0..65535 throw
            ' OverflowException, which lands in the Catch.
            BigConfig_PCS.ConfigList(9).IndataValue = Convert.ToUInt16(NumericUpDown1.Value)
            BigConfig_PCS.ConfigList(10).IndataValue = EditConfig_8.CValue
            BigConfig_PCS.ConfigList(12).IndataValue = EditConfig_3.CValue
            BigConfig_PCS.ConfigList(13).IndataValue = EditConfig_6.CValue

            BigConfig_PCS.ConfigList(17).IndataValue = EditConfig_2.CValue
            BigConfig_PCS.ConfigList(18).IndataValue = EditConfig_10.CValue
            BigConfig_PCS.ConfigList(20).IndataValue = EditConfig_1.CValue

            ' Writes 1 or 0, matching the "= 1" test in ReadValue, so a round trip keeps the
            ' state.
            BigConfig_PCS.ConfigList(14).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_PCS.ConfigList(15).IndataValue = EditConfig_4.CValue
            BigConfig_PCS.ConfigList(16).IndataValue = EditConfig_5.CValue

            BigConfig_PCS.ConfigList(42).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_PCS.ConfigList(43).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_PCS.ConfigList(44).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_PCS.ConfigList(85).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)

            BigConfig_PCS.ConfigList(86).IndataValue = EditConfig_11.CValue
            BigConfig_PCS.ConfigList(87).IndataValue = EditConfig_9.CValue
            BigConfig_PCS.ConfigList(88).IndataValue = EditConfig_12.CValue
            BigConfig_PCS.ConfigList(89).IndataValue = EditConfig_13.CValue
            BigConfig_PCS.ConfigList(90).IndataValue = EditConfig_14.CValue
            BigConfig_PCS.ConfigList(91).IndataValue = EditConfig_15.CValue

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' This method is Public, so other code can call it to reapply captions. The two Chinese
    ''' branches and the English branch set the same controls. A control left out of one branch
    ''' would keep its caption from the previous language.
    ''' </summary>
    Public Sub Linguister()
        If (NorleNix.Common.Language = _Language.C_SIMPLECHINESE) Then
            GroupBox6.Text = "PCS选项"
            Label0.Text = "PCS型号"
            Label2.Text = "通信端口"
            Label3.Text = "通信失败动作"
            Label1.Text = "CAN通信波特率"
            Label5.Text = "交流供电模式"
            Label6.Text = "交流参数选择"
            Label7.Text = "报警动作"
            Label4.Text = "IP地址"
            ' EditConfig controls take their caption through CName rather than Text.
            EditConfig_7.CName = "通信失败延时"
            EditConfig_8.CName = "RS485通信ID"
            EditConfig_3.CName = "额定电压"
            EditConfig_6.CName = "额定频率"
            EditConfig_2.CName = "额定有功功率"
            EditConfig_10.CName = "额定无功功率"
            EditConfig_1.CName = "PCS开机延时"

            CheckBox1.Text = "电压互感器"
            EditConfig_4.CName = "初级电压"
            EditConfig_5.CName = "次级电压"

            CheckBox2.Text = "缺相监测使能"
            CheckBox3.Text = "逆相序监测使能"
            CheckBox4.Text = "谐波显示使能"
            CheckBox5.Text = "VSG使能"
            EditConfig_11.CName = "时间常数H"
            EditConfig_9.CName = "阻尼系数kD"
            EditConfig_12.CName = "一次调频系数"
            EditConfig_13.CName = "一次调压系数"
            EditConfig_14.CName = "一次调频死区"
            EditConfig_15.CName = "一次调压死区"

        ElseIf (NorleNix.Common.Language = _Language.C_TRADITIONALCHINESE) Then

            GroupBox6.Text = "PCS選項"
            Label0.Text = "PCS型號"
            Label2.Text = "通信端口"
            Label3.Text = "通信失敗動作"
            Label1.Text = "CAN通信波特率"
            Label5.Text = "交流供電模式"
            Label6.Text = "交流參數選擇"
            Label7.Text = "報警動作"
            Label4.Text = "IP地址"
            EditConfig_7.CName = "通信失敗延時"
            EditConfig_8.CName = "RS485通信ID"
            EditConfig_3.CName = "額定電壓"
            EditConfig_6.CName = "額定頻率"
            EditConfig_2.CName = "額定有功功率"
            EditConfig_10.CName = "額定無功功率"
            EditConfig_1.CName = "PCS開機延時"

            CheckBox1.Text = "電壓互感器"
            EditConfig_4.CName = "初級電壓"
            EditConfig_5.CName = "次級電壓"

            CheckBox2.Text = "缺相監測使能"
            CheckBox3.Text = "逆相序監測使能"
            CheckBox4.Text = "諧波顯示使能"
            CheckBox5.Text = "VSG使能"
            EditConfig_11.CName = "時間常數H"
            EditConfig_9.CName = "阻尼係數kD"
            EditConfig_12.CName = "一次調頻係數"
            EditConfig_13.CName = "一次調壓係數"
            EditConfig_14.CName = "一次調頻死區"
            EditConfig_15.CName = "一次調壓死區"

        Else

            GroupBox6.Text = "PCS"
            Label0.Text = "PCS"
            Label2.Text = "Comm. Port"
            Label3.Text = "Comm. Failure"
            Label1.Text = "CAN Baud Rate"
            Label5.Text = "AC System"
            Label6.Text = "PCS AC Select"
            Label7.Text = "Alarm Action"
            Label4.Text = "IP"
            EditConfig_7.CName = "Comm. Failure Delay"
            EditConfig_8.CName = "Module Address"
            EditConfig_3.CName = "Rated Voltage"
            EditConfig_6.CName = "Rated Frequency"
            EditConfig_2.CName = "Rated Active Power"
            EditConfig_10.CName = "Rated Reactive Power"
            EditConfig_1.CName = "PCS Start Delay"

            CheckBox1.Text = "PT Fitted"
            EditConfig_4.CName = "PT Primary"
            EditConfig_5.CName = "PT Secondary"

            CheckBox2.Text = "Lost Phase"
            CheckBox3.Text = "Reverse Phase"
            CheckBox4.Text = "Harmonic Display"
            CheckBox5.Text = "VSG Enable"
            EditConfig_11.CName = "Inertia"
            EditConfig_9.CName = "Damping"
            EditConfig_12.CName = "FreqDroop"
            EditConfig_13.CName = "VoltDroop"
            EditConfig_14.CName = "FreqDeadband"
            EditConfig_15.CName = "VoltDeadband"


        End If


    End Sub

    ''' <summary>
    ''' Panel7 follows CheckBox1. This fires on a user click, and also when ReadValue assigns a
    ''' state different from the current one.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel7.Enabled = CheckBox1.Checked
    End Sub


    ''' <summary>
    ''' Panel3 follows CheckBox5 in the same way, covering both user clicks and assignments from
    ''' ReadValue.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel3.Enabled = CheckBox5.Checked
    End Sub
End Class
