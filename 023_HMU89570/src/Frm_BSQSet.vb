' A settings form for the converter: it shows ten entries of the shared
' BigConfig_SystemSet.ConfigList, indexes 1 to 10, in edit controls and combo boxes, and writes
' them back. Load fills the combo boxes, sets the captions for the current language, then copies
' the stored values into the controls. Closing the form writes the control values back into the
' list. Re-enabling the form reads or writes depending on ReadValueFlag.
Imports UserControl.EditConfig_
Imports HMU8_9570.ParaSet_U89570
Imports NorleNix

Public Class Frm_BSQSet

    '装载
    Private Sub Frm_BSQSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo items must be added before ReadValue runs, because setting SelectedIndex past
        ' the item count throws and skips the rest of that read.
        Common_U89570.AddComboItem(Me.ComboBox4, BLQType_C, BLQType_TW, BLQType_E)
        Common_U89570.AddComboItem(Me.ComboBox2, Action_C, Action_TW, Action_E)
        Common_U89570.AddComboItem(Me.ComboBox3, Comm_Port_C, Comm_Port_TW, Comm_Port_E)

        Linguister()
        ' ReadValue runs after Linguister, so the captions are already set when the values appear.
        ReadValue()
    End Sub

    Private Sub Frm_BSQSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Every close writes the controls back into the shared list, so edits are kept with no
        ' separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_BSQSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' Nothing happens when the form is disabled. When it is enabled again, ReadValueFlag
        ' chooses whether to reload from the list or push the current control values into it.
        If (Me.Enabled = True) Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    '读参数
    Private Sub ReadValue()
        ' One Try covers all ten reads, so a failure at index 3 leaves controls 4 to 10 showing
        ' their old values.
        Try
            Me.EditConfig_1.CValue = BigConfig_SystemSet.ConfigList(1).IndataValue
            Me.EditConfig_2.CValue = BigConfig_SystemSet.ConfigList(2).IndataValue
            ' The stored numbers at indexes 3, 6 and 7 are used as combo positions. For example, a
            ' stored 1 selects the second item of ComboBox4.
            Me.ComboBox4.SelectedIndex = BigConfig_SystemSet.ConfigList(3).IndataValue
            Me.EditConfig_4.CValue = BigConfig_SystemSet.ConfigList(4).IndataValue

            Me.EditConfig_5.CValue = BigConfig_SystemSet.ConfigList(5).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_SystemSet.ConfigList(6).IndataValue
            Me.ComboBox3.SelectedIndex = BigConfig_SystemSet.ConfigList(7).IndataValue
            Me.EditConfig_6.CValue = BigConfig_SystemSet.ConfigList(8).IndataValue
            Me.EditConfig_7.CValue = BigConfig_SystemSet.ConfigList(9).IndataValue
            Me.EditConfig_8.CValue = BigConfig_SystemSet.ConfigList(10).IndataValue

        Catch ex As Exception
            ' The error is only shown to the user; controls set before the failure keep their new
            ' values.
            MsgBox(Me.Text + " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    '写参数
    Private Sub WriteValue()
        Try
            BigConfig_SystemSet.ConfigList(1).IndataValue = Me.EditConfig_1.CValue
            BigConfig_SystemSet.ConfigList(2).IndataValue = Me.EditConfig_2.CValue
            ' SelectedIndex is stored as is, so -1 is written when no item is selected.
            BigConfig_SystemSet.ConfigList(3).IndataValue = Me.ComboBox4.SelectedIndex
            BigConfig_SystemSet.ConfigList(4).IndataValue = Me.EditConfig_4.CValue

            BigConfig_SystemSet.ConfigList(5).IndataValue = Me.EditConfig_5.CValue
            BigConfig_SystemSet.ConfigList(6).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_SystemSet.ConfigList(7).IndataValue = Me.ComboBox3.SelectedIndex
            BigConfig_SystemSet.ConfigList(8).IndataValue = Me.EditConfig_6.CValue
            BigConfig_SystemSet.ConfigList(9).IndataValue = Me.EditConfig_7.CValue
            BigConfig_SystemSet.ConfigList(10).IndataValue = Me.EditConfig_8.CValue

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    '语言
    Private Sub Linguister()
        ' Any language other than CH_S or CH_T falls through to the English captions. Only
        ' captions are set here; the combo items come from AddComboItem.
        If (Common.Language = Common._Language.CH_S) Then
            Me.GroupBox2.Text = "变流器设置"
            Me.EditConfig_1.CName = "额定有功"
            Me.EditConfig_2.CName = "额定无功"
            Me.Label4.Text = "变流器型号"
            Me.EditConfig_4.CName = "变送器通讯ID"
            Me.EditConfig_5.CName = "通讯失败延时"
            Me.Label2.Text = "失败动作"
            Me.Label3.Text = "通讯端口"
            Me.EditConfig_6.CName = "储能充电功率"
            Me.EditConfig_7.CName = "储能截止放电SOC"
            Me.EditConfig_8.CName = "储能截止充电SOC"
        ElseIf (Common.Language = Common._Language.CH_T) Then
            Me.GroupBox2.Text = "變流器設置"
            Me.EditConfig_1.CName = "額定有功"
            Me.EditConfig_2.CName = "額定無功"
            Me.Label4.Text = "變流器型號"
            Me.EditConfig_4.CName = "變送器通訊ID"
            Me.EditConfig_5.CName = "通訊失敗延時"
            Me.Label2.Text = "失敗動作"
            Me.Label3.Text = "通訊端口"
            Me.EditConfig_6.CName = "儲能充電功率"
            Me.EditConfig_7.CName = "儲能截止放電SOC"
            Me.EditConfig_8.CName = "儲能截止充電SOC"
        Else
            Me.GroupBox2.Text = "Converter Set"
            Me.EditConfig_1.CName = "Rated kW"
            Me.EditConfig_2.CName = "Rated kvar"
            Me.Label4.Text = "Converter Model"
            Me.EditConfig_4.CName = "Converter Comm ID"
            Me.EditConfig_5.CName = "Comm Faild Delay"
            Me.Label2.Text = "Faild Action"
            Me.Label3.Text = "Comm Port"
            Me.EditConfig_6.CName = "Charging Power"
            Me.EditConfig_7.CName = "Cut Off Discharge SOC"
            Me.EditConfig_8.CName = "Cut Off Charging SOC"
        End If
    End Sub

End Class
