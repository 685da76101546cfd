' Edits the inverter settings held in slots 18 to 30 of
' Define_HES9510.BigConfig_Energy.ConfigList, using this form's combo boxes and EditConfig
' controls. Load fills the combo lists, sets the captions and then calls ReadValue to copy the
' shared values into the controls; WriteValue copies them back. When the form is enabled again,
' Define_HES9510.ReadValueFlag decides which direction to copy, and closing the form writes. Both
' copy routines catch any exception and report it in a message box instead of rethrowing.
Imports NorleNix.Common
Public Class Frm_NBQSet

    ''' <summary>
    ''' This runs only when the form becomes enabled, not when it is disabled. The shared flag
    ''' chooses between refreshing the controls from the list and updating the list from the
    ''' controls.
    ''' </summary>
    Private Sub Frm_SystemSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_HES9510.ReadValueFlag = True Then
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
        Dim i As Integer
        '----类型----
        Common_HES9510.AddComboItem(Me.ComboBox4, ParaSet_HES9510.NBQType_C, ParaSet_HES9510.NBQType_TW, ParaSet_HES9510.NBQType_E)
        '----动作----
        Common_HES9510.AddComboItem(Me.ComboBox5, ParaSet_HES9510.Action_C, ParaSet_HES9510.Action_TW, ParaSet_HES9510.Action_E)
        '----通信端口----
        Common_HES9510.AddComboItem(Me.ComboBox1, ParaSet_HES9510.Comm_Port_C, ParaSet_HES9510.Comm_Port_TW, ParaSet_HES9510.Comm_Port_E)
        ' The five count and channel combos hold the items 1 to 4, so an item's index is its value
        ' minus one. ReadValue and WriteValue both rely on this offset.
        For i = 1 To 4
            ComboBox2.Items.Add(i)
            ComboBox3.Items.Add(i)
            ComboBox6.Items.Add(i)
            ComboBox7.Items.Add(i)
            ComboBox8.Items.Add(i)
        Next

        ' ReadValue must come after the item filling above, because setting SelectedIndex on an
        ' empty combo box throws, and the catch would then skip every control after it.
        Me.Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' Any exception here skips every assignment after it, so the controls below a failing
            ' one keep what they showed before.
            EditConfig_2.CValue = Define_HES9510.BigConfig_Energy.ConfigList(19).IndataValue

            ' A stored 3 gives index 2, which is the item 3. A stored 0 gives -1, which clears the
            ' selection. A stored 5 gives index 4, which is out of range and throws.
            ComboBox2.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(21).IndataValue - 1)
            EditConfig_1.CValue = Define_HES9510.BigConfig_Energy.ConfigList(23).IndataValue
            ComboBox3.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(24).IndataValue - 1)
            EditConfig_3.CValue = Define_HES9510.BigConfig_Energy.ConfigList(25).IndataValue

            ComboBox6.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(26).IndataValue - 1)
            EditConfig_4.CValue = Define_HES9510.BigConfig_Energy.ConfigList(27).IndataValue
            ComboBox7.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(28).IndataValue - 1)
            EditConfig_5.CValue = Define_HES9510.BigConfig_Energy.ConfigList(29).IndataValue
            ComboBox8.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(30).IndataValue - 1)
            ' Read last: a stored value out of range leaves these without a selection, and
            ' WriteValue then keeps their old values.
            ComboBox4.SelectedIndex = Define_HES9510.BigConfig_Energy.ConfigList(18).IndataValue
            ' These three combos take the stored value directly as an index, with no offset.
            ComboBox5.SelectedIndex = Define_HES9510.BigConfig_Energy.ConfigList(20).IndataValue
            ComboBox1.SelectedIndex = Define_HES9510.BigConfig_Energy.ConfigList(22).IndataValue

        Catch EX As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Writes every slot that ReadValue reads, in a different order. A CUShort conversion that
    ''' fails, such as a negative CValue or one above 65535, throws; the slots after it stay
    ''' unchanged while the earlier ones keep their new values.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' With no selection (SelectedIndex -1) slots 18, 20 and 22 keep their old values; the
            ' others are still stored.
            If ComboBox4.SelectedIndex >= 0 Then
                Define_HES9510.BigConfig_Energy.ConfigList(18).IndataValue = CUShort(ComboBox4.SelectedIndex)
            End If
            If ComboBox5.SelectedIndex >= 0 Then
                Define_HES9510.BigConfig_Energy.ConfigList(20).IndataValue = CUShort(ComboBox5.SelectedIndex)
            End If
            Define_HES9510.BigConfig_Energy.ConfigList(19).IndataValue = CUShort(EditConfig_2.CValue)

            ' If ComboBox2 has no selection, -1 + 1 stores 0 rather than keeping the old value,
            ' unlike slots 18, 20 and 22. The channel combos below behave the same way.
            Define_HES9510.BigConfig_Energy.ConfigList(21).IndataValue = CUShort(ComboBox2.SelectedIndex + 1)
            If ComboBox1.SelectedIndex >= 0 Then
                Define_HES9510.BigConfig_Energy.ConfigList(22).IndataValue = CUShort(ComboBox1.SelectedIndex)
            End If
            Define_HES9510.BigConfig_Energy.ConfigList(23).IndataValue = CUShort(EditConfig_1.CValue)
            Define_HES9510.BigConfig_Energy.ConfigList(24).IndataValue = CUShort(ComboBox3.SelectedIndex + 1)
            Define_HES9510.BigConfig_Energy.ConfigList(25).IndataValue = CUShort(EditConfig_3.CValue)

            Define_HES9510.BigConfig_Energy.ConfigList(26).IndataValue = CUShort(ComboBox6.SelectedIndex + 1)
            Define_HES9510.BigConfig_Energy.ConfigList(27).IndataValue = CUShort(EditConfig_4.CValue)
            Define_HES9510.BigConfig_Energy.ConfigList(28).IndataValue = CUShort(ComboBox7.SelectedIndex + 1)
            Define_HES9510.BigConfig_Energy.ConfigList(29).IndataValue = CUShort(EditConfig_5.CValue)
            Define_HES9510.BigConfig_Energy.ConfigList(30).IndataValue = CUShort(ComboBox8.SelectedIndex + 1)

        Catch EX As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the group, label and EditConfig captions from the shared Language setting. It touches
    ''' captions only; the combo items added in Load are not refreshed here.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.SimpCh Then
            GroupBox1.Text = "逆变器设置"
            Label4.Text = "逆变器型号"
            Label5.Text = "通信失败动作"
            EditConfig_2.CName = "通信失败延时"
            Label2.Text = "逆变器个数"
            Label1.Text = "逆变器通信端口"
            EditConfig_1.CName = "逆变器1 ID"
            Label3.Text = "逆变器1直流通道"
            EditConfig_3.CName = "逆变器2 ID"
            Label6.Text = "逆变器2直流通道"
            EditConfig_4.CName = "逆变器3 ID"
            Label7.Text = "逆变器3直流通道"
            EditConfig_5.CName = "逆变器4 ID"
            Label8.Text = "逆变器4直流通道"
        ElseIf Language = _Language.TradCh Then
            GroupBox1.Text = "逆變器設置"
            Label4.Text = "逆變器型號"
            Label5.Text = "通信失敗動作"
            EditConfig_2.CName = "通信失敗延時"
            Label2.Text = "逆變器個數"
            Label1.Text = "逆變器通信端口"
            EditConfig_1.CName = "逆變器1 ID"
            Label3.Text = "逆變器1直流通道"
            EditConfig_3.CName = "逆變器2 ID"
            Label6.Text = "逆變器2直流通道"
            EditConfig_4.CName = "逆變器3 ID"
            Label7.Text = "逆變器3直流通道"
            EditConfig_5.CName = "逆變器4 ID"
            Label8.Text = "逆變器4直流通道"
        Else
            GroupBox1.Text = "Inverter Setting"
            Label4.Text = "Interver Type"
            Label5.Text = "Com Fail Act"
            EditConfig_2.CName = "Com Fail Time"
            Label2.Text = "Inverter Number"
            Label1.Text = "Inverter Comm.Port"
            EditConfig_1.CName = "Inverter 1 ID"
            Label3.Text = "Inverter 1 Chance"
            EditConfig_3.CName = "Inverter 2 ID"
            Label6.Text = "Inverter 2 Chance"
            EditConfig_4.CName = "Inverter 3 ID"
            Label7.Text = "Inverter 3 Chance"
            EditConfig_5.CName = "Inverter 4 ID"
            Label8.Text = "Inverter 4 Chance"
        End If
    End Sub
End Class
