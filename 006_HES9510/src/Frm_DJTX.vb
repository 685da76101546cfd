' Lets the user view and edit the multi-machine communication settings held in entries 242 to 245
' of BigConfig_Energy.ConfigList. On load the combo is filled, labels are set for the current
' language and the stored values are read into the controls. Whenever the form becomes enabled
' again, ReadValueFlag decides whether to reload from the config or to store the controls' values.
' Closing always stores them.
Imports NorleNix
Imports UserControl

Public Class Frm_DJTX

#Region "默认事件"

    Private Sub Frm_SystemSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' The direction of the sync is chosen each time the form is re-enabled, so the flag
            ' must be set before this form is enabled.
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_SystemSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        WriteValue()

    End Sub

    Private Sub Frm_SystemSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Combobox 初始化
        AddComboItem(ComboBox5, Action_C, Action_TW, Action_E)

        Call Linguister()
        ' Must follow AddComboItem, because the stored index can only select an item that already
        ' exists.
        Call ReadValue()

    End Sub

#End Region

#Region "自定义函数"

    Private Sub ReadValue()

        Try

            ' If any conversion or assignment throws, the controls after it keep their previous
            ' values.
            EditConfig_1.CValue = CLng(BigConfig_Energy.ConfigList(242).IndataValue)
            EditConfig_3.CValue = CLng(BigConfig_Energy.ConfigList(244).IndataValue)
            EditConfig_4.CValue = CLng(BigConfig_Energy.ConfigList(245).IndataValue)
            ' The stored value is used directly as the list index; read last, so that one out of
            ' range leaves the combo without a selection but the editors above loaded.
            ComboBox5.SelectedIndex = CInt(BigConfig_Energy.ConfigList(243).IndataValue)

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try

    End Sub

    Private Sub WriteValue()

        Try

            ' With no selection (SelectedIndex -1) entry 243 keeps its old value; entries 242, 244
            ' and 245 are still stored.
            If ComboBox5.SelectedIndex >= 0 Then
                BigConfig_Energy.ConfigList(243).IndataValue = CUShort(ComboBox5.SelectedIndex)
            End If
            ' CUShort overflows on values outside 0 to 65535. Entry 243 has already been written
            ' by then, and the entries after the failing one are left unchanged.
            BigConfig_Energy.ConfigList(242).IndataValue = CUShort(EditConfig_1.CValue)
            BigConfig_Energy.ConfigList(244).IndataValue = CUShort(EditConfig_3.CValue)
            BigConfig_Energy.ConfigList(245).IndataValue = CUShort(EditConfig_4.CValue)

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try

    End Sub

    Public Sub Linguister()

        ' Any language other than C or TW falls through to the English captions.
        If Language = _Language.C Then
            GroupBox1.Text = "多机通信数据"
            Label5.Text = "通讯太少报警动作"
            EditConfig_1.CName = "多机通讯数量"
            EditConfig_3.CName = "MSC多机模块ID"
            EditConfig_4.CName = "模块优先级"

        ElseIf Language = _Language.TW Then
            GroupBox1.Text = "多機通信數據"
            Label5.Text = "通訊太少報警動作"
            EditConfig_1.CName = "多機通訊數量"
            EditConfig_3.CName = "MSC多機模塊ID"
            EditConfig_4.CName = "模塊優先級"

        Else
            GroupBox1.Text = "MSC"
            Label5.Text = "MSC Fail Act"
            EditConfig_1.CName = "Num.On MSC Bus"
            EditConfig_3.CName = "MSC ID"
            EditConfig_4.CName = "Module Priority"

        End If

    End Sub

#End Region
End Class
