' Shows the inverter settings held in entries 11 to 19 of
' Define_U89570.BigConfig_SystemSet.ConfigList and copies them between that shared list and the
' form's edit boxes and combo boxes. On load the three combo boxes are filled, captions are set
' for the current language, and the stored values are read into the controls. Closing the form
' writes the controls back to the list. When the form is enabled again, the shared
' Define_U89570.ReadValueFlag decides which way the copy runs.
Imports System.Windows.Forms

Public Class Frm_NBQSet

    Private Sub Frm_NBQSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo boxes must be filled before ReadValue runs, because setting SelectedIndex
        ' above the item count throws, and the catch in ReadValue would then end the load.
        Common_U89570.AddComboItem(ComboBox5, ParaSet_U89570.NBQType_C, ParaSet_U89570.NBQType_TW, ParaSet_U89570.NBQType_E)
        Common_U89570.AddComboItem(ComboBox6, ParaSet_U89570.Action_C, ParaSet_U89570.Action_TW, ParaSet_U89570.Action_E)
        Common_U89570.AddComboItem(ComboBox8, ParaSet_U89570.Comm_Port_C, ParaSet_U89570.Comm_Port_TW, ParaSet_U89570.Comm_Port_E)
        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    ''' Closing always writes back, so any edit made on the form is kept in the shared list.
    ''' </summary>
    Private Sub Frm_NBQSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_NBQSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Nothing is copied when the form is being disabled; the flag is checked only on the
        ' change back to enabled.
        If Me.Enabled Then
            If Define_U89570.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each ConfigList index here must match the one used in WriteValue, or values would move
    ''' between settings on each round trip.
    ''' </summary>
    Private Sub ReadValue()
        Try
            'Read edit 
            EditConfig_9.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(11).IndataValue
            EditConfig_10.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(12).IndataValue

            'Read Comboboxe
            ComboBox5.SelectedIndex = Define_U89570.BigConfig_SystemSet.ConfigList(13).IndataValue
            EditConfig_12.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(14).IndataValue
            EditConfig_11.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(15).IndataValue
            ComboBox6.SelectedIndex = Define_U89570.BigConfig_SystemSet.ConfigList(16).IndataValue
            EditConfig_1.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(17).IndataValue
            ComboBox8.SelectedIndex = Define_U89570.BigConfig_SystemSet.ConfigList(18).IndataValue
            EditConfig_2.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(19).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", 64, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            'Write Edit
            Define_U89570.BigConfig_SystemSet.ConfigList(11).IndataValue = EditConfig_9.CValue
            Define_U89570.BigConfig_SystemSet.ConfigList(12).IndataValue = EditConfig_10.CValue

            'Write Comboboxe
            Define_U89570.BigConfig_SystemSet.ConfigList(13).IndataValue = ComboBox5.SelectedIndex
            Define_U89570.BigConfig_SystemSet.ConfigList(14).IndataValue = EditConfig_12.CValue
            Define_U89570.BigConfig_SystemSet.ConfigList(15).IndataValue = EditConfig_11.CValue
            Define_U89570.BigConfig_SystemSet.ConfigList(16).IndataValue = ComboBox6.SelectedIndex
            Define_U89570.BigConfig_SystemSet.ConfigList(17).IndataValue = EditConfig_1.CValue
            Define_U89570.BigConfig_SystemSet.ConfigList(18).IndataValue = ComboBox8.SelectedIndex
            Define_U89570.BigConfig_SystemSet.ConfigList(19).IndataValue = EditConfig_2.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", 64, "提示")
        End Try


    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.CH Then
            GroupBox3.Text = "逆变器设置"
            EditConfig_9.CName = "额定有功"
            EditConfig_10.CName = "额定无功"
            EditConfig_12.CName = "逆变器ID"
            EditConfig_11.CName = "失败延时"
            Label5.Text = "逆变器型号"
            Label6.Text = "通讯失败动作"
            EditConfig_1.CName = "逆变器个数"

            Label8.Text = "通讯端口"
            EditConfig_2.CName = "直流通道"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            GroupBox3.Text = "逆變器設置"
            EditConfig_9.CName = "額定有功"
            EditConfig_10.CName = "額定無功"
            EditConfig_12.CName = "逆變器ID"
            EditConfig_11.CName = "失敗延時"
            Label5.Text = "逆變器型號"
            Label6.Text = "通訊失敗動作"
            EditConfig_1.CName = "逆變器個數"
            Label8.Text = "通訊端口"
            EditConfig_2.CName = "直流通道"
        Else
            GroupBox3.Text = "Inverter Set"
            EditConfig_9.CName = "Rated kW"
            EditConfig_10.CName = "Rated kvar"
            EditConfig_12.CName = "ID"
            EditConfig_11.CName = "Faild Delay"
            Label5.Text = "Inverter Model"
            Label6.Text = "Comm Faild Active"
            EditConfig_1.CName = "Inverter Count"
            Label8.Text = "Comm Port"
            EditConfig_2.CName = "DC Channel"
        End If
    End Sub
End Class
