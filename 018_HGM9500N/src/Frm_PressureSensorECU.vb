''' <summary>
''' Edits the two low oil pressure (ECU) alarm settings held in the shared
''' BigConfig_8600.ConfigList: entries 34–38 for alarm 1 and 39–43 for alarm 2. Load fills the
''' action lists, applies the language labels and then copies the stored values into the controls.
''' Closing the form copies them back. Whenever the form becomes enabled again, the shared
''' ReadValueFlag decides which way the copy runs, so that flag must be set before the form is
''' re-enabled.
''' </summary>
Public Class Frm_PressureSensorECU

    ''' <summary>
    ''' Only the change to enabled acts, and disabling does nothing. With ReadValueFlag set, the
    ''' controls are refreshed from the config list; otherwise the controls' current values are
    ''' pushed into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled) Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes back on every close, so edits reach the config list without a separate save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The action lists are filled before ReadValue runs so that SelectedIndex can accept the
    ''' stored action index.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '常规
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        '常规
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)

        Linguister()

        ReadValue()
    End Sub

    ''' <summary>
    ''' For each alarm the entries are: enable flag (34/39, where 1 means checked), set value
    ''' (35/40), return value (36/41), delay (37/42) and action index (38/43). Any failure, such as
    ''' an action index beyond the combo's items, skips the remaining assignments and shows a single
    ''' message.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Setting Checked here fires the CheckedChanged handlers, so each panel's enabled
            ' state follows the loaded alarm flag.
            CheckBox1.Checked = IIf(BigConfig_8600.ConfigList(34).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = BigConfig_8600.ConfigList(38).IndataValue
            EditConfig_1.CValue = BigConfig_8600.ConfigList(35).IndataValue
            EditConfig_2.CValue = BigConfig_8600.ConfigList(36).IndataValue
            EditConfig_3.CValue = BigConfig_8600.ConfigList(37).IndataValue
            CheckBox2.Checked = IIf(BigConfig_8600.ConfigList(39).IndataValue = 1, True, False)
            ComboBox4.SelectedIndex = BigConfig_8600.ConfigList(43).IndataValue
            EditConfig_4.CValue = BigConfig_8600.ConfigList(40).IndataValue
            EditConfig_5.CValue = BigConfig_8600.ConfigList(41).IndataValue
            EditConfig_6.CValue = BigConfig_8600.ConfigList(42).IndataValue
            
        Catch exp As Exception
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue using the same indices. Numeric values are converted to UInt16, so a
    ''' negative value or one above 65535 throws; the catch reports it, and entries after that point
    ''' keep their old values.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_8600.ConfigList(34).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_8600.ConfigList(38).IndataValue = ComboBox3.SelectedIndex
            BigConfig_8600.ConfigList(35).IndataValue = CType(EditConfig_1.CValue, UInt16)
            BigConfig_8600.ConfigList(36).IndataValue = CType(EditConfig_2.CValue, UInt16)
            BigConfig_8600.ConfigList(37).IndataValue = CType(EditConfig_3.CValue, UInt16)

            BigConfig_8600.ConfigList(39).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_8600.ConfigList(43).IndataValue = ComboBox4.SelectedIndex
            BigConfig_8600.ConfigList(40).IndataValue = CType(EditConfig_4.CValue, UInt16)
            BigConfig_8600.ConfigList(41).IndataValue = CType(EditConfig_5.CValue, UInt16)
            BigConfig_8600.ConfigList(42).IndataValue = CType(EditConfig_6.CValue, UInt16)

        Catch exp As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese variants falls through to the English captions. Only
    ''' captions change, and stored values are untouched.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Language_C Then
            '机油压力(ECU)
            Me.GroupBox1.Text = "机油压力(ECU)"
            '过低报警1
            Me.CheckBox1.Text = "过低报警1"
            '动作
            Me.Label3.Text = "动作"
            '设置值
            EditConfig_1.CName = "设置值"
            '返回值
            EditConfig_2.CName = "返回值"
            '延时值
            EditConfig_3.CName = "延时值"
            '过低报警2
            Me.CheckBox2.Text = "过低报警2"
            '动作
            Me.Label4.Text = "动作"
            '设置值
            EditConfig_4.CName = "设置值"
            '返回值
            EditConfig_5.CName = "返回值"
            '延时值
            EditConfig_6.CName = "延时值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Language_TW Then
            '机油压力(ECU)
            Me.GroupBox1.Text = "機油壓力(ECU)"
            '过低报警1
            Me.CheckBox1.Text = "過低報警1"
            '动作
            Me.Label3.Text = "動作"
            '设置值
            EditConfig_1.CName = "設置值"
            '返回值
            EditConfig_2.CName = "返回值"
            '延时值
            EditConfig_3.CName = "延時值"
            '过低报警2
            Me.CheckBox2.Text = "過低報警2"
            '动作
            Me.Label4.Text = "動作"
            '设置值
            EditConfig_4.CName = "設置值"
            '返回值
            EditConfig_5.CName = "返回值"
            '延时值
            EditConfig_6.CName = "延時值"
        Else
            ' Oil Pressure 
            Me.GroupBox1.Text = "Oil Pressure(ECU)"
            'Under Alarm 1
            Me.CheckBox1.Text = "Under Alarm 1"
            '动作
            Me.Label3.Text = "Action"
            '设置值
            EditConfig_1.CName = "SetVal"
            '返回值
            EditConfig_2.CName = "Return"
            '延时值
            EditConfig_3.CName = "Delay"
            'Under Alarm 2
            Me.CheckBox2.Text = "Under Alarm 2"
            '动作
            Me.Label4.Text = "Action"
            '设置值
            EditConfig_4.CName = "SetVal"
            '返回值
            EditConfig_5.CName = "Return"
            '延时值
            EditConfig_6.CName = "Delay"
        End If

    End Sub

    ''' <summary>
    ''' Shared by the set and return controls of both alarms, while the delay controls are not wired
    ''' here. CValue is taken as kPa, so 200 shows "200kPa(29.00psi,2.00bar)", with psi computed as
    ''' kPa×0.145 and bar as kPa/100.
    ''' </summary>
    Private Sub EditConfig1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_5.CValueChange, EditConfig_4.CValueChange, EditConfig_2.CValueChange
        Dim editConfig_ As UserControl.EditConfig_
        editConfig_ = CType(sender, UserControl.EditConfig_)
        editConfig_.CView = CType(editConfig_.CValue, String) & "kPa(" & Format(editConfig_.CValue * 0.145, "0.00") & "psi," & Format(editConfig_.CValue / 100, "0.00") & "bar)"
    End Sub

    ''' <summary>
    ''' Panel_1 is enabled only while alarm 1 is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        Panel_1.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Panel3 follows alarm 2's checkbox in the same way.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
