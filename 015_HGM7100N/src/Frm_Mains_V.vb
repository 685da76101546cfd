' Lets the user view and edit the mains over-voltage and under-voltage protection settings stored
' in BigConfig_1000.ConfigList entries 8 to 15, with entry 1 used as the base for showing volts.
' On load, captions are set for the current language and the controls are filled from the list.
' Whenever the form becomes enabled again, ReadValueFlag decides whether controls are reloaded
' from the list or pushed back into it. Closing the form always writes back, so the list is the
' only state shared with the rest of the program.
Imports NorleNix.Common

Public Class Frm_Mains_V

    ''' <summary>
    ''' Acts only when Enabled turns True; ReadValueFlag is not set in this form.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If (Me.Enabled = True) Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before values so the display is complete once ReadValue has run.
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Entries 8 and 12 are on/off switches, and any stored value other than 1 unchecks the
            ' box.
            Me.CheckBox1.Checked = IIf(BigConfig_1000.ConfigList((0 + 8)).IndataValue = 1, True, False)
            Me.CheckBox2.Checked = IIf(BigConfig_1000.ConfigList((0 + 12)).IndataValue = 1, True, False)

            '市电过压保护
            Me.EditConfig_sdgy_yz.CValue = BigConfig_1000.ConfigList((0 + 9)).IndataValue
            Me.EditConfig_sdgy_fhz.CValue = BigConfig_1000.ConfigList((0 + 10)).IndataValue
            Me.EditConfig_sdgy_ysz.CValue = BigConfig_1000.ConfigList((0 + 11)).IndataValue

            '市电欠压保护
            Me.EditConfig_sdqy_yz.CValue = BigConfig_1000.ConfigList((0 + 13)).IndataValue
            Me.EditConfig_sdqy_fhz.CValue = BigConfig_1000.ConfigList((0 + 14)).IndataValue
            Me.EditConfig_sdqy_ysz.CValue = BigConfig_1000.ConfigList((0 + 15)).IndataValue

            ' Setting Checked raises CheckedChanged only when the state actually changes, so the
            ' handlers are called directly to keep the group boxes in step even when the box
            ' already had the loaded state.
            Me.CheckBox1_CheckedChanged(New System.Object, New System.EventArgs)
            Me.CheckBox2_CheckedChanged(New System.Object, New System.EventArgs)

        Catch es As Exception
            ' Any failure, such as a list shorter than 16 entries, stops the load at that point,
            ' and controls assigned before it keep their new values.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' Writes 1 or 0, mirroring the read in ReadValue, so a round trip turns any non-1
            ' value into 0.
            BigConfig_1000.ConfigList((0 + 8)).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            BigConfig_1000.ConfigList((0 + 12)).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)

            '市电过压保护
            BigConfig_1000.ConfigList((0 + 9)).IndataValue = Me.EditConfig_sdgy_yz.CValue
            BigConfig_1000.ConfigList((0 + 10)).IndataValue = Me.EditConfig_sdgy_fhz.CValue
            BigConfig_1000.ConfigList((0 + 11)).IndataValue = Me.EditConfig_sdgy_ysz.CValue

            '市电欠压保护
            BigConfig_1000.ConfigList((0 + 13)).IndataValue = Me.EditConfig_sdqy_yz.CValue
            BigConfig_1000.ConfigList((0 + 14)).IndataValue = Me.EditConfig_sdqy_fhz.CValue
            BigConfig_1000.ConfigList((0 + 15)).IndataValue = Me.EditConfig_sdqy_ysz.CValue
        Catch es As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If (Language = _Language.CHINESE_SIMPLIFIED) Then
            Me.CheckBox1.Text = "过压"
            Me.CheckBox2.Text = "欠压"

            '市电过压保护
            Me.EditConfig_sdgy_yz.CName = "设置值"
            Me.EditConfig_sdgy_fhz.CName = "返回值"
            Me.EditConfig_sdgy_ysz.CName = "延时值"
            '市电欠压保护
            Me.EditConfig_sdqy_yz.CName = "设置值"
            Me.EditConfig_sdqy_fhz.CName = "返回值"
            Me.EditConfig_sdqy_ysz.CName = "延时值"
        ElseIf (Language = _Language.CHINESE_TRADITIONAL) Then
            Me.CheckBox1.Text = "過壓"
            Me.CheckBox2.Text = "欠壓"

            '市电过压保护
            Me.EditConfig_sdgy_yz.CName = "設置值"
            Me.EditConfig_sdgy_fhz.CName = "返回值"
            Me.EditConfig_sdgy_ysz.CName = "延時值"
            '市电欠压保护
            Me.EditConfig_sdqy_yz.CName = "設置值"
            Me.EditConfig_sdqy_fhz.CName = "返回值"
            Me.EditConfig_sdqy_ysz.CName = "延時值"
        Else
            Me.CheckBox1.Text = "Over Voltage"
            Me.CheckBox2.Text = "Under Voltage"

            '市电过压保护
            Me.EditConfig_sdgy_yz.CName = "SetVal"
            Me.EditConfig_sdgy_fhz.CName = "Return"
            Me.EditConfig_sdgy_ysz.CName = "Delay"
            '市电欠压保护
            Me.EditConfig_sdqy_yz.CName = "SetVal"
            Me.EditConfig_sdqy_fhz.CName = "Return"
            Me.EditConfig_sdqy_ysz.CName = "Delay"
        End If

    End Sub
    Private Sub EditConfig_sdgy_yz_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_sdgy_yz.CValueChange
        ' The view shows the percentage and the voltage it gives, computed as entry 1 times the
        ' percentage with integer division by 100. For example, entry 1 = 230 and CValue 110 gives
        ' 25300 \ 100 = 253, shown as "110%(253V)". Fractions are truncated.
        EditConfig_sdgy_yz.CView = EditConfig_sdgy_yz.CValue & "%(" & ((BigConfig_1000.ConfigList((0 + 1)).IndataValue * Me.EditConfig_sdgy_yz.CValue) \ 100) & "V)"
    End Sub
    Private Sub EditConfig_sdgy_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sdgy_fhz.CValueChange
        EditConfig_sdgy_fhz.CView = EditConfig_sdgy_fhz.CValue & "%(" & ((BigConfig_1000.ConfigList((0 + 1)).IndataValue * Me.EditConfig_sdgy_fhz.CValue) \ 100) & "V)"
    End Sub

    ''' <summary>
    ''' The method name differs from the control, but the Handles clause binds it to the
    ''' under-voltage set-value field. The delay fields get no such view text in this form.
    ''' </summary>
    Private Sub EditConfig_sqgy_yz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sdqy_yz.CValueChange
        EditConfig_sdqy_yz.CView = EditConfig_sdqy_yz.CValue & "%(" & ((BigConfig_1000.ConfigList((0 + 1)).IndataValue * Me.EditConfig_sdqy_yz.CValue) \ 100) & "V)"
    End Sub
    Private Sub EditConfig_sqgy_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sdqy_fhz.CValueChange
        EditConfig_sdqy_fhz.CView = EditConfig_sdqy_fhz.CValue & "%(" & ((BigConfig_1000.ConfigList((0 + 1)).IndataValue * Me.EditConfig_sdqy_fhz.CValue) \ 100) & "V)"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each group box is usable only while its protection switch is checked.
        Me.GroupBox1.Enabled = Me.CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.GroupBox2.Enabled = Me.CheckBox2.Checked
    End Sub
End Class
