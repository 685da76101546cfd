' A Windows Forms page that edits load-protection settings held in entries 0 to 18 of
' Define_7100N.BigConfig_1400.ConfigList. On load it fills the action and delay-type combo boxes,
' applies the current language's captions and copies the shared list into the controls. Whenever
' the form becomes enabled again, it either reloads from the list or pushes its edits back,
' depending on Define_7100N.ReadValueFlag, and it always writes back on close. Value-change
' handlers redraw each percentage field with its absolute amps or kW. Each protection checkbox
' enables the group box holding that protection's settings.
Imports System.Windows.Forms
Public Class Frm_Loads
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the transition to enabled does anything; disabling the form leaves both the
        ' controls and the list untouched.
        If Me.Enabled Then
            If Define_7100N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Edits made since the last write would otherwise be lost, because the controls are the
        ' only place they are held.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Common_7100N.AddComboItem(ComboBox4, ParaSet_7100N.Load_Action_C, ParaSet_7100N.Load_Action_TW, ParaSet_7100N.Load_Action_E)
        Common_7100N.AddComboItem(ComboBox5, ParaSet_7100N.DelayType_C, ParaSet_7100N.DelayType_TW, ParaSet_7100N.DelayType_E)
        Common_7100N.AddComboItem(ComboBox2, ParaSet_7100N.Load_Action_C, ParaSet_7100N.Load_Action_TW, ParaSet_7100N.Load_Action_E)
        Common_7100N.AddComboItem(ComboBox3, ParaSet_7100N.Load_Action_C, ParaSet_7100N.Load_Action_TW, ParaSet_7100N.Load_Action_E)

        Linguister()

        ReadValue()
    End Sub
    Private Sub ReadValue()
        ' The control-to-entry mapping is not sequential (ComboBox2 is entry 13 while the three
        ' fields after it are 10 to 12, and ComboBox3 is 18). WriteValue must keep exactly the
        ' same pairing, or values end up in the wrong entries after a round trip.
        Try
            EditConfig_3.CValue = Define_7100N.BigConfig_1400.ConfigList(0).IndataValue
            EditConfig_4.CValue = Define_7100N.BigConfig_1400.ConfigList(1).IndataValue
            EditConfig_6.CValue = Define_7100N.BigConfig_1400.ConfigList(2).IndataValue
            ' Only a stored value of exactly 1 checks the box; 0 or any other number leaves it
            ' unchecked, and WriteValue then stores 0.
            CheckBox1.Checked = IIf(1 = Define_7100N.BigConfig_1400.ConfigList(3).IndataValue, True, False)
            EditConfig_13.CValue = Define_7100N.BigConfig_1400.ConfigList(4).IndataValue
            ' A stored value outside the item range throws, which jumps to the Catch. Every
            ' assignment after this one is then skipped, so the remaining controls keep their
            ' previous contents.
            ComboBox4.SelectedIndex = Define_7100N.BigConfig_1400.ConfigList(5).IndataValue
            ComboBox5.SelectedIndex = Define_7100N.BigConfig_1400.ConfigList(6).IndataValue
            EditConfig_14.CValue = Define_7100N.BigConfig_1400.ConfigList(7).IndataValue
            EditConfig_5.CValue = Define_7100N.BigConfig_1400.ConfigList(8).IndataValue
            CheckBox2.Checked = IIf(1 = Define_7100N.BigConfig_1400.ConfigList(9).IndataValue, True, False)
            ComboBox2.SelectedIndex = Define_7100N.BigConfig_1400.ConfigList(13).IndataValue
            EditConfig_2.CValue = Define_7100N.BigConfig_1400.ConfigList(10).IndataValue
            EditConfig_1.CValue = Define_7100N.BigConfig_1400.ConfigList(11).IndataValue
            EditConfig_9.CValue = Define_7100N.BigConfig_1400.ConfigList(12).IndataValue
            CheckBox3.Checked = IIf(1 = Define_7100N.BigConfig_1400.ConfigList(14).IndataValue, True, False)
            ComboBox3.SelectedIndex = Define_7100N.BigConfig_1400.ConfigList(18).IndataValue
            EditConfig_10.CValue = Define_7100N.BigConfig_1400.ConfigList(15).IndataValue
            EditConfig_8.CValue = Define_7100N.BigConfig_1400.ConfigList(16).IndataValue
            EditConfig_11.CValue = Define_7100N.BigConfig_1400.ConfigList(17).IndataValue

            ' Setting Checked raises CheckedChanged only when the value actually changes, so the
            ' handlers are called directly to make each group box's enabled state match even when
            ' the checkbox already held the loaded value.
            CheckBox1_CheckedChanged(New Object(), New System.EventArgs())
            CheckBox2_CheckedChanged(New Object(), New System.EventArgs())
            CheckBox3_CheckedChanged(New Object(), New System.EventArgs())
        Catch ex As System.Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        ' Entries are overwritten one at a time, so a failure partway leaves the list with a mix
        ' of new values before the failing line and old values after it.
        Try
            Define_7100N.BigConfig_1400.ConfigList(0).IndataValue = EditConfig_3.CValue
            Define_7100N.BigConfig_1400.ConfigList(1).IndataValue = EditConfig_4.CValue
            Define_7100N.BigConfig_1400.ConfigList(2).IndataValue = EditConfig_6.CValue
            ' Checkboxes are stored as 1 or 0, matching the test in ReadValue.
            Define_7100N.BigConfig_1400.ConfigList(3).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_7100N.BigConfig_1400.ConfigList(4).IndataValue = EditConfig_13.CValue
            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as is.
            Define_7100N.BigConfig_1400.ConfigList(5).IndataValue = ComboBox4.SelectedIndex
            Define_7100N.BigConfig_1400.ConfigList(6).IndataValue = ComboBox5.SelectedIndex
            Define_7100N.BigConfig_1400.ConfigList(7).IndataValue = EditConfig_14.CValue
            Define_7100N.BigConfig_1400.ConfigList(8).IndataValue = EditConfig_5.CValue
            Define_7100N.BigConfig_1400.ConfigList(9).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_7100N.BigConfig_1400.ConfigList(13).IndataValue = ComboBox2.SelectedIndex
            Define_7100N.BigConfig_1400.ConfigList(10).IndataValue = EditConfig_2.CValue
            Define_7100N.BigConfig_1400.ConfigList(11).IndataValue = EditConfig_1.CValue
            Define_7100N.BigConfig_1400.ConfigList(12).IndataValue = EditConfig_9.CValue
            Define_7100N.BigConfig_1400.ConfigList(14).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            Define_7100N.BigConfig_1400.ConfigList(18).IndataValue = ComboBox3.SelectedIndex
            Define_7100N.BigConfig_1400.ConfigList(15).IndataValue = EditConfig_10.CValue
            Define_7100N.BigConfig_1400.ConfigList(16).IndataValue = EditConfig_8.CValue
            Define_7100N.BigConfig_1400.ConfigList(17).IndataValue = EditConfig_11.CValue
        Catch ex As System.Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than simplified or traditional Chinese falls through to the English
    ''' captions. Only captions and names change here, never values, so it can be called again at
    ''' any time without affecting the data.
    ''' </summary>
    Public Sub Linguister() '更换语言
        If NorleNix.Common.Language = (NorleNix.Common._Language.Chinese) Then '中文
            GroupBox6.Text = "负载选项"
            EditConfig_3.CName = "电流互感器变化比"
            EditConfig_4.CName = "额定满载电流"
            EditConfig_6.CName = "额定功率"

            CheckBox1.Text = "过流保护"

            EditConfig_13.CName = "过载电流"
            Label4.Text = "过流保护动作"
            Label5.Text = "过流延时类型"
            EditConfig_14.CName = "延时值"
            EditConfig_5.CName = "延时倍率"

            CheckBox2.Text = "逆功率保护"
            Label1.Text = "动作"
            EditConfig_2.CName = "设置值"
            EditConfig_1.CName = "返回值"
            EditConfig_9.CName = "延时值"


            CheckBox3.Text = "过功率保护"
            Label3.Text = "动作"
            EditConfig_10.CName = "设置值"
            EditConfig_8.CName = "返回值"
            EditConfig_11.CName = "延时值"

        ElseIf NorleNix.Common.Language = (NorleNix.Common._Language.TraditionalChinese) Then '繁体
            GroupBox6.Text = "負載選項"
            EditConfig_3.CName = "電流互感器變化比"
            EditConfig_4.CName = "額定滿載電流"
            EditConfig_6.CName = "額定功率"

            CheckBox1.Text = "過流保護"

            EditConfig_13.CName = "過載電流"
            Label4.Text = "過流保護動作"
            Label5.Text = "過流延時類型"
            EditConfig_14.CName = "延時值"
            EditConfig_5.CName = "延時倍率"

            CheckBox2.Text = "逆功率保護"
            Label1.Text = "動作"
            EditConfig_2.CName = "設置值"
            EditConfig_1.CName = "返回值"
            EditConfig_9.CName = "延時值"


            CheckBox3.Text = "過功率保護"
            Label3.Text = "動作"
            EditConfig_10.CName = "設置值"
            EditConfig_8.CName = "返回值"
            EditConfig_11.CName = "延時值"
        Else
            GroupBox6.Text = "Load Options"
            EditConfig_3.CName = "Current Transform"
            EditConfig_4.CName = "Rated Current"
            EditConfig_6.CName = "Rated Power"


            CheckBox1.Text = "Over Current Enable"
            EditConfig_13.CName = "SetVal"
            Label4.Text = "Action"
            Label5.Text = "Type "

            EditConfig_14.CName = "Delay"
            EditConfig_5.CName = "Multiply"

            CheckBox2.Text = "Reverse Power"
            Label1.Text = "Action"
            EditConfig_2.CName = "SetVal"
            EditConfig_1.CName = "Return"
            EditConfig_9.CName = "Delay"

            CheckBox3.Text = "Over Power Enable"
            Label3.Text = "Action"
            EditConfig_10.CName = "SetVal"
            EditConfig_8.CName = "Return"
            EditConfig_11.CName = "Delay"
        End If

    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' A change to rated current must also refresh the over-current display, since that display
        ' shows a percentage of it. For example, 120% with a rated current of 500 gives 120*500 =
        ' 60000, and 60000 \ 100 gives "120%(600A)". The \ operator drops any fraction.
        EditConfig_13.CView = EditConfig_13.CValue & "%(" & (EditConfig_13.CValue * EditConfig_4.CValue) \ 100 & "A)"

    End Sub

    Private Sub EditConfig_13_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_13.CValueChange
        ' Same formula as in the rated-current handler, so both triggers produce an identical
        ' display.
        EditConfig_13.CView = EditConfig_13.CValue & "%(" & (EditConfig_13.CValue * EditConfig_4.CValue) \ 100 & "A)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        ' Rated power feeds all four power-based fields, so each one is recomputed here. For
        ' example, 15% of 37 kW gives 555 \ 100 = 5, shown as "15%(5kW)", with the remainder
        ' dropped.
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & (EditConfig_2.CValue * EditConfig_6.CValue) \ 100 & "kW)"
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & (EditConfig_1.CValue * EditConfig_6.CValue) \ 100 & "kW)"
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & (EditConfig_10.CValue * EditConfig_6.CValue) \ 100 & "kW)"
        EditConfig_8.CView = EditConfig_8.CValue & "%(" & (EditConfig_8.CValue * EditConfig_6.CValue) \ 100 & "kW)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        ' Shown as a percentage of the rated power in EditConfig_6, using the same truncating
        ' formula as the other kW fields.
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & (EditConfig_2.CValue * EditConfig_6.CValue) \ 100 & "kW)"
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Recomputed here and in the rated-power handler, so the display stays current whichever
        ' of the two values changes.
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & (EditConfig_1.CValue * EditConfig_6.CValue) \ 100 & "kW)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        ' Uses the same kW formula as the reverse-power fields, but for the over-power setting.
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & (EditConfig_10.CValue * EditConfig_6.CValue) \ 100 & "kW)"
    End Sub

    Private Sub EditConfig_8_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_8.CValueChange
        ' Recomputed here and in the rated-power handler; the two must use the same formula to
        ' display consistently.
        EditConfig_8.CView = EditConfig_8.CValue & "%(" & (EditConfig_8.CValue * EditConfig_6.CValue) \ 100 & "kW)"
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        ' Exactly one of the two delay fields is shown. Index 0 shows the delay value, while any
        ' other index, including -1 for no selection, shows the multiplier. Both values are still
        ' read and written regardless of which one is visible.
        If ComboBox5.SelectedIndex = 0 Then
            EditConfig_14.Visible = True
            EditConfig_5.Visible = False
        Else
            EditConfig_5.Visible = True
            EditConfig_14.Visible = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the group box greys out its settings but does not clear them; their values are
        ' still written back to the list.
        GroupBox_1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Enables the reverse-power group box only while its checkbox is checked.
        GroupBox_2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Enables the over-power group box only while its checkbox is checked.
        GroupBox_3.Enabled = CheckBox3.Checked
    End Sub
End Class
