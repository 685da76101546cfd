''' <summary>
''' Edits the speed-sensing settings of one of two modules, chosen by MIO14Module, by copying values
''' between the shared IndataConfig array plus a per-module name string and the form's controls.
''' Each module's settings form a block of twenty entries starting at 3510 + 217 * MIO14Module, so
''' module 1's block starts at 3727. ReadValue fills the controls from those slots, and WriteValue
''' stores the controls back into the same slots. Values are read on load and on re-enable, and
''' written on disable and on close. The checkboxes switch their matching panels on and off.
''' </summary>
Public Class Frm_Speed_MIO14


    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag decides the direction each time the Enabled state changes. True refreshes
        ' the controls from IndataConfig, and False saves the controls into it.
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Engine_Speed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves on close as well, so edits reach IndataConfig even if the form is never disabled
        ' first.
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Speed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The action choices must be added before ReadValue runs at the end of Load, because
        ' ReadValue sets SelectedIndex and that index has to exist in the list.
        AddComboItem(ComboBox0, LossOfSpeedAction_C, LossOfSpeedAction_TW, LossOfSpeedAction_E)
        ' InitValue(1) picks the caption language. A value of 0 and a value of 2 each select one
        ' of the two Chinese sets, and any other value falls through to English.
        If InitValue(1) = 0 Then
            EditConfig_13.CName = "发动机齿数"
            EditConfig_14.CName = "额定转速"
            CheckBox1.Text = "转速"
            Label_2.Text = "自定义转速名称"
            CheckBox_1.Text = "超速停机"
            EditConfig_0.CName = "设置值"
            EditConfig_1.CName = "延时值"
            CheckBox_2.Text = "欠速停机"
            EditConfig_2.CName = "设置值"
            EditConfig_3.CName = "延时值"
            CheckBox_3.Text = "超速警告"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_7.CName = "延时值"
            CheckBox_4.Text = "欠速警告"
            EditConfig_8.CName = "设置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延时值"
            GroupBox6.Text = "速度信号丢失"
            Label0.Text = "动作"
            EditConfig_11.CName = "延时值"
        ElseIf InitValue(1) = 2 Then
            EditConfig_13.CName = "發動機齒數"
            EditConfig_14.CName = "額定轉速"
            CheckBox1.Text = "轉速"
            Label_2.Text = "自定義轉速名稱"
            CheckBox_1.Text = "超速停機"
            EditConfig_0.CName = "設置值"
            EditConfig_1.CName = "延時值"
            CheckBox_2.Text = "欠速停機"
            EditConfig_2.CName = "設置值"
            EditConfig_3.CName = "延時值"
            CheckBox_3.Text = "超速警告"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_7.CName = "延時值"
            CheckBox_4.Text = "欠速警告"
            EditConfig_8.CName = "設置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延時值"
            GroupBox6.Text = "速度信號丟失"
            Label0.Text = "動作"
            EditConfig_11.CName = "延時值"
        Else
            EditConfig_13.CName = "Flywheel Teeth"
            EditConfig_14.CName = "Rated Speed"
            CheckBox1.Text = "Speed"
            Label_2.Text = "Speed Name"
            CheckBox_1.Text = "Over Speed Shutdown"
            EditConfig_0.CName = "SetVal"
            EditConfig_1.CName = "Delay"
            CheckBox_2.Text = "Under Speed Shutdown"
            EditConfig_2.CName = "SetVal"
            EditConfig_3.CName = "Delay"
            CheckBox_3.Text = "Over Speed Warn"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_7.CName = "Delay"
            CheckBox_4.Text = "Under Speed Warn"
            EditConfig_8.CName = "SetVal"
            EditConfig_9.CName = "Return"
            EditConfig_10.CName = "Delay"
            GroupBox6.Text = "Loss Of Speed"
            Label0.Text = "Action"
            EditConfig_11.CName = "Delay"
        End If
        ' Runs after captions and combo items are in place, so the loaded values land on fully
        ' prepared controls.
        ReadValue()
    End Sub


    ''' <summary>
    ''' Every slot is the base offset plus 217 * MIO14Module. For example, with MIO14Module = 1 the
    ''' rated speed at 3512 is read from 3729. Flag slots become checked only when they hold exactly
    ''' 1, and any other value leaves the box clear.
    ''' </summary>
    Private Sub ReadValue()
        Try
            '发动机转速JXXCfg
            CheckBox1.Checked = IIf(IndataConfig(3510 + 217 * MIO14Module) = 1, True, False)
            EditConfig_13.CValue = IndataConfig(3511 + 217 * MIO14Module)
            EditConfig_14.CValue = IndataConfig(3512 + 217 * MIO14Module)
            CheckBox_1.Checked = IIf(IndataConfig(3513 + 217 * MIO14Module) = 1, True, False)
            EditConfig_0.CValue = IndataConfig(3514 + 217 * MIO14Module)
            EditConfig_1.CValue = IndataConfig(3515 + 217 * MIO14Module)
            CheckBox_2.Checked = IIf(IndataConfig(3516 + 217 * MIO14Module) = 1, True, False)
            EditConfig_2.CValue = IndataConfig(3517 + 217 * MIO14Module)
            EditConfig_3.CValue = IndataConfig(3518 + 217 * MIO14Module)
            CheckBox_3.Checked = IIf(IndataConfig(3519 + 217 * MIO14Module) = 1, True, False)
            EditConfig_4.CValue = IndataConfig(3520 + 217 * MIO14Module)
            EditConfig_5.CValue = IndataConfig(3521 + 217 * MIO14Module)
            EditConfig_7.CValue = IndataConfig(3522 + 217 * MIO14Module)
            CheckBox_4.Checked = IIf(IndataConfig(3523 + 217 * MIO14Module) = 1, True, False)
            EditConfig_8.CValue = IndataConfig(3524 + 217 * MIO14Module)
            EditConfig_9.CValue = IndataConfig(3525 + 217 * MIO14Module)
            EditConfig_10.CValue = IndataConfig(3526 + 217 * MIO14Module)
            '速度信号丢失
            ComboBox0.SelectedIndex = IndataConfig(3528 + 217 * MIO14Module)
            EditConfig_11.CValue = IndataConfig(3527 + 217 * MIO14Module)


            Dim str As String = ""
            ' A MIO14Module of 0 uses the first module's name string, and any other value uses the
            ' second's.
            If MIO14Module = 0 Then
                str = Config_string.MIO14_1转速字符串
            Else
                str = Config_string.MIO14_2转速字符串
            End If
            ' Leading and trailing spaces are both trimmed for display.
            TextBox1.Text = Trim(str)
            TextBox1.ForeColor = Color.Black
        Catch ex As Exception
            ' Any failure while reading is reported with the form title and the read-error text
            ' from Info, and the remaining fields keep their current values.
            MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue slot for slot, so a change to one slot's offset or type has to be matched
    ''' in both methods. Unlike ReadValue, no exception handling surrounds these writes.
    ''' </summary>
    Public Sub WriteValue()
        '发动机转速JXXCfg
        IndataConfig(3510 + 217 * MIO14Module) = IIf(CheckBox1.Checked = True, 1, 0)
        IndataConfig(3511 + 217 * MIO14Module) = EditConfig_13.CValue
        IndataConfig(3512 + 217 * MIO14Module) = EditConfig_14.CValue
        IndataConfig(3513 + 217 * MIO14Module) = IIf(CheckBox_1.Checked = True, 1, 0)
        IndataConfig(3514 + 217 * MIO14Module) = EditConfig_0.CValue
        IndataConfig(3515 + 217 * MIO14Module) = EditConfig_1.CValue
        IndataConfig(3516 + 217 * MIO14Module) = IIf(CheckBox_2.Checked = True, 1, 0)
        IndataConfig(3517 + 217 * MIO14Module) = EditConfig_2.CValue
        IndataConfig(3518 + 217 * MIO14Module) = EditConfig_3.CValue
        IndataConfig(3519 + 217 * MIO14Module) = IIf(CheckBox_3.Checked = True, 1, 0)
        IndataConfig(3520 + 217 * MIO14Module) = EditConfig_4.CValue
        IndataConfig(3521 + 217 * MIO14Module) = EditConfig_5.CValue
        IndataConfig(3522 + 217 * MIO14Module) = EditConfig_7.CValue
        IndataConfig(3523 + 217 * MIO14Module) = IIf(CheckBox_4.Checked = True, 1, 0)
        IndataConfig(3524 + 217 * MIO14Module) = EditConfig_8.CValue
        IndataConfig(3525 + 217 * MIO14Module) = EditConfig_9.CValue
        IndataConfig(3526 + 217 * MIO14Module) = EditConfig_10.CValue
        '速度信号丢失
        IndataConfig(3528 + 217 * MIO14Module) = ComboBox0.SelectedIndex
        IndataConfig(3527 + 217 * MIO14Module) = EditConfig_11.CValue

        Dim StrTemp As String
        ' If the name box still holds entry 47 of any of the three language tables, an empty
        ' string is stored instead of that text. Otherwise only leading spaces are removed, and
        ' the box is updated to show the trimmed text.
        If (TextBox1.Text <> info_Text_C(47)) And (TextBox1.Text <> info_Text_TW(47)) And (TextBox1.Text <> info_Text_E(47)) Then
            StrTemp = LTrim$(TextBox1.Text)
            TextBox1.Text = StrTemp
        Else
            StrTemp = ""
        End If
        ' Writes to the same per-module string that ReadValue reads for the same MIO14Module
        ' value.
        If MIO14Module = 0 Then
            Config_string.MIO14_1转速字符串 = StrTemp
        Else
            Config_string.MIO14_2转速字符串 = StrTemp
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' CheckedChanged fires whenever Checked changes, including when ReadValue sets it, so each
        ' panel follows its loaded flag without any extra code.
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_1.CheckedChanged
        Panel2.Enabled = CheckBox_1.Checked
    End Sub

    Private Sub CheckBox_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_2.CheckedChanged
        Panel3.Enabled = CheckBox_2.Checked
    End Sub

    Private Sub CheckBox_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_3.CheckedChanged
        Panel7.Enabled = CheckBox_3.Checked
    End Sub

    Private Sub CheckBox_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_4.CheckedChanged
        Panel4.Enabled = CheckBox_4.Checked
    End Sub
End Class
