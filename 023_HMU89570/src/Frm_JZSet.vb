' Shows generator-set settings drawn from two shared configuration lists and writes them back. The
' form fills its two drop-downs, sets captions for the current language, then copies the stored
' values into its controls. On close, control values are converted to UShort and written back to
' the same list slots. When the form becomes enabled again, a shared flag decides the direction:
' reload from the lists or push the control values into them. ReadValue and WriteValue must use
' the same slot-to-control mapping, or values end up in the wrong slot.
Imports NorleNix

Public Class Frm_JZSet

    Private Sub Frm_JZSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The drop-down items must be added before ReadValue runs. Setting SelectedIndex beyond
        ' the item count throws, which would abort the rest of the read.
        Common_U89570.AddComboItem(Me.ComboBox10, ParaSet_U89570.Action_C, ParaSet_U89570.Action_TW, ParaSet_U89570.Action_E)
        Common_U89570.AddComboItem(Me.ComboBox1, ParaSet_U89570.Comm_Port_C, ParaSet_U89570.Comm_Port_TW, ParaSet_U89570.Comm_Port_E)

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_JZSet_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing always commits the current control values back to the shared lists, so edits
        ' reach them without a separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_JZSet_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' Only the change to enabled does anything. Being disabled leaves both the controls and
        ' the shared lists untouched.
        If Me.Enabled Then
            ' A true flag discards on-screen values in favour of the stored ones. A false flag
            ' keeps on-screen values and overwrites the stored ones.
            If Define_U89570.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The mapping spans two lists: SystemSet slots 20–27, 32 and 37, and SystemExtra slots 0, 1, 4
    ''' and 5. If any assignment throws, the remaining controls keep their old values and only a
    ''' message box reports it.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.EditConfig_13.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(20).IndataValue
            Me.EditConfig_14.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(21).IndataValue
            Me.EditConfig_15.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(22).IndataValue
            Me.EditConfig_16.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(23).IndataValue
            ' The stored number is used directly as the item position. For example, a stored 1
            ' selects the second entry.
            Me.ComboBox10.SelectedIndex = Define_U89570.BigConfig_SystemSet.ConfigList(24).IndataValue
            Me.ComboBox1.SelectedIndex = Define_U89570.BigConfig_SystemSet.ConfigList(25).IndataValue
            Me.EditConfig_17.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(26).IndataValue
            Me.EditConfig_18.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(27).IndataValue
            Me.EditConfig_19.CValue = Define_U89570.BigConfig_SystemExtra.ConfigList(0).IndataValue
            Me.EditConfig_20.CValue = Define_U89570.BigConfig_SystemExtra.ConfigList(1).IndataValue
            Me.EditConfig_21.CValue = Define_U89570.BigConfig_SystemExtra.ConfigList(4).IndataValue
            Me.EditConfig_22.CValue = Define_U89570.BigConfig_SystemExtra.ConfigList(5).IndataValue
            Me.EditConfig_23.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(32).IndataValue
            Me.EditConfig_1.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(37).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue slot for slot. Each value passes through CUShort, so anything negative or
    ''' above 65535 raises an OverflowException. Slots assigned before the failure keep their new
    ''' values, and later slots stay unchanged.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_U89570.BigConfig_SystemSet.ConfigList(20).IndataValue = CUShort(Me.EditConfig_13.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(21).IndataValue = CUShort(Me.EditConfig_14.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(22).IndataValue = CUShort(Me.EditConfig_15.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(23).IndataValue = CUShort(Me.EditConfig_16.CValue)
            ' With no item selected, SelectedIndex is -1. CUShort(-1) then overflows, so this slot
            ' and every later slot are left as they were.
            Define_U89570.BigConfig_SystemSet.ConfigList(24).IndataValue = CUShort(Me.ComboBox10.SelectedIndex)
            Define_U89570.BigConfig_SystemSet.ConfigList(25).IndataValue = CUShort(Me.ComboBox1.SelectedIndex)
            Define_U89570.BigConfig_SystemSet.ConfigList(26).IndataValue = CUShort(Me.EditConfig_17.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(27).IndataValue = CUShort(Me.EditConfig_18.CValue)
            Define_U89570.BigConfig_SystemExtra.ConfigList(0).IndataValue = CUShort(Me.EditConfig_19.CValue)
            Define_U89570.BigConfig_SystemExtra.ConfigList(1).IndataValue = CUShort(Me.EditConfig_20.CValue)
            Define_U89570.BigConfig_SystemExtra.ConfigList(4).IndataValue = CUShort(Me.EditConfig_21.CValue)
            Define_U89570.BigConfig_SystemExtra.ConfigList(5).IndataValue = CUShort(Me.EditConfig_22.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(32).IndataValue = CUShort(Me.EditConfig_23.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(37).IndataValue = CUShort(Me.EditConfig_1.CValue)

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        ' The language is checked once per call, giving simplified Chinese, traditional Chinese,
        ' or English for every other setting.
        If Common.Language = Common._Language.zh_CN Then
            Me.GroupBox4.Text = "发电机组设置"
            Me.EditConfig_13.CName = "额定有功"
            Me.EditConfig_14.CName = "额定无功"
            Me.EditConfig_15.CName = "机组ID"
            Me.EditConfig_16.CName = "失败延时"
            Me.Label10.Text = "失败动作"
            Me.Label1.Text = "通信端口"
            Me.EditConfig_17.CName = "停机功率"
            Me.EditConfig_18.CName = "开机功率"
            Me.EditConfig_19.CName = "频率中心点"
            Me.EditConfig_20.CName = "有功下垂"
            Me.EditConfig_21.CName = "电压中心点"
            Me.EditConfig_22.CName = "无功下垂"
            Me.EditConfig_23.CName = "最小带载功率"
            Me.EditConfig_1.CName = "允许储能充电功率"
        ElseIf Common.Language = Common._Language.zh_TW Then
            Me.GroupBox4.Text = "發電機組設置"
            Me.EditConfig_13.CName = "額定有功"
            Me.EditConfig_14.CName = "額定無功"
            Me.EditConfig_15.CName = "機組ID"
            Me.EditConfig_16.CName = "失敗延時"
            Me.Label10.Text = "失敗動作"
            Me.Label1.Text = "通信端口"
            Me.EditConfig_17.CName = "停機功率"
            Me.EditConfig_18.CName = "開機功率"
            Me.EditConfig_19.CName = "頻率中心點"
            Me.EditConfig_20.CName = "有功下垂"
            Me.EditConfig_21.CName = "電壓中心點"
            Me.EditConfig_22.CName = "無功下垂"
            Me.EditConfig_23.CName = "最小帶載功率"
            Me.EditConfig_1.CName = "允許儲能充電功率"
        Else
            Me.GroupBox4.Text = "Generator Set"
            Me.EditConfig_13.CName = "Rated kW"
            Me.EditConfig_14.CName = "Rated kvar"
            Me.EditConfig_15.CName = "ID"
            Me.EditConfig_16.CName = "Faild Delay"
            Me.Label10.Text = "Faild Action"
            Me.Label1.Text = "Comm Port"
            Me.EditConfig_17.CName = "Shutdown Power"
            Me.EditConfig_18.CName = "Power On"
            Me.EditConfig_19.CName = "Freq Cenrer Point"
            Me.EditConfig_20.CName = "Active Droop"
            Me.EditConfig_21.CName = "Volt Cenrer Point"
            Me.EditConfig_22.CName = "Reactive Droop"
            Me.EditConfig_23.CName = "Min On Load Power"
            Me.EditConfig_1.CName = "Allow PCS Charge Power"
        End If
    End Sub
End Class
