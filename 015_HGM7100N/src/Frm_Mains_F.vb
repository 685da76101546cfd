' Edits the over-frequency and under-frequency settings held in slots 16 to 23 of
' Define_7100N.BigConfig_1000.ConfigList. Slot 16 is the over-frequency on/off flag and slots 17
' to 19 hold its values; slot 20 is the under-frequency flag and slots 21 to 23 hold its values.
' On load, captions are set for the current language and then the slots are copied into the
' controls. When the form becomes enabled again, Define_7100N.ReadValueFlag decides whether the
' slots are copied into the controls or the controls into the slots. Closing always writes the
' controls back.
Imports UserControl.DataDeal 

Public Class Frm_Mains_F
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled triggers a copy; disabling the form leaves both the controls
        ' and the list untouched.
        If Me.Enabled Then
            If Define_7100N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' A box is checked only when its slot holds exactly 1; any other value leaves it
            ' unchecked.
            CheckBox1.Checked = IIf(Define_7100N.BigConfig_1000.ConfigList(16).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(Define_7100N.BigConfig_1000.ConfigList(20).IndataValue = 1, True, False)
            EditConfig_sdgp_yz.CValue = Define_7100N.BigConfig_1000.ConfigList(17).IndataValue
            EditConfig_sdgp_fhz.CValue = Define_7100N.BigConfig_1000.ConfigList(18).IndataValue
            EditConfig_sdgp_ysz.CValue = Define_7100N.BigConfig_1000.ConfigList(19).IndataValue
            EditConfig_sdqp_yz.CValue = Define_7100N.BigConfig_1000.ConfigList(21).IndataValue
            EditConfig_sdqp_fhz.CValue = Define_7100N.BigConfig_1000.ConfigList(22).IndataValue
            EditConfig_sdqp_ysz.CValue = Define_7100N.BigConfig_1000.ConfigList(23).IndataValue
            ' These handlers are called directly because CheckedChanged fires only on an actual
            ' change. Without these calls, a box already in the loaded state would leave its group
            ' box's Enabled state out of step.
            CheckBox1_CheckedChanged(New Object, New EventArgs)
            CheckBox2_CheckedChanged(New Object, New EventArgs)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' Stores 1 for checked and 0 for unchecked, matching the test in ReadValue.
            Define_7100N.BigConfig_1000.ConfigList(16).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_7100N.BigConfig_1000.ConfigList(20).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_7100N.BigConfig_1000.ConfigList(17).IndataValue = EditConfig_sdgp_yz.CValue
            Define_7100N.BigConfig_1000.ConfigList(18).IndataValue = EditConfig_sdgp_fhz.CValue
            Define_7100N.BigConfig_1000.ConfigList(19).IndataValue = EditConfig_sdgp_ysz.CValue
            Define_7100N.BigConfig_1000.ConfigList(21).IndataValue = EditConfig_sdqp_yz.CValue
            Define_7100N.BigConfig_1000.ConfigList(22).IndataValue = EditConfig_sdqp_fhz.CValue
            Define_7100N.BigConfig_1000.ConfigList(23).IndataValue = EditConfig_sdqp_ysz.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Simplified Chinese, Taiwan (traditional) and all other languages each get their own
    ''' captions; the last case is the fallback.
    ''' </summary>
    Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Language_Chinese Then
            CheckBox1.Text = "过频"
            CheckBox2.Text = "欠频"
            EditConfig_sdgp_yz.CName = "设置值"
            EditConfig_sdgp_fhz.CName = "返回值"
            EditConfig_sdgp_ysz.CName = "延时值"
            EditConfig_sdqp_yz.CName = "设置值"
            EditConfig_sdqp_fhz.CName = "返回值"
            EditConfig_sdqp_ysz.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Language_Taiwan Then
            CheckBox1.Text = "過頻"
            CheckBox2.Text = "欠頻"
            EditConfig_sdgp_yz.CName = "設置值"
            EditConfig_sdgp_fhz.CName = "返回值"
            EditConfig_sdgp_ysz.CName = "延時值"
            EditConfig_sdqp_yz.CName = "設置值"
            EditConfig_sdqp_fhz.CName = "返回值"
            EditConfig_sdqp_ysz.CName = "延時值"
        Else
            CheckBox1.Text = "Over Freq"
            CheckBox2.Text = "Under Freq"
            EditConfig_sdgp_yz.CName = "SetVal"
            EditConfig_sdgp_fhz.CName = "Return"
            EditConfig_sdgp_ysz.CName = "Delay"
            EditConfig_sdqp_yz.CName = "SetVal"
            EditConfig_sdqp_fhz.CName = "Return"
            EditConfig_sdqp_ysz.CName = "Delay"
        End If
    End Sub

    Private Sub EditConfig_sdgp_yz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sdgp_yz.CValueChange
        ' Multiplication binds tighter than integer division, so this computes (slot 2 × value) \
        ' 1000 with the fraction dropped. For example, if slot 2 holds 500 and the value is 1100,
        ' then 550000 \ 1000 = 550 and the text shows "1100%(550Hz)".
        EditConfig_sdgp_yz.CView = EditConfig_sdgp_yz.CValue & "%(" & Define_7100N.BigConfig_1000.ConfigList(2).IndataValue * EditConfig_sdgp_yz.CValue \ 1000 & "Hz)"
    End Sub

    Private Sub EditConfig_sdgp_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sdgp_fhz.CValueChange
        EditConfig_sdgp_fhz.CView = EditConfig_sdgp_fhz.CValue & "%(" & Define_7100N.BigConfig_1000.ConfigList(2).IndataValue * EditConfig_sdgp_fhz.CValue \ 1000 & "Hz)"
    End Sub
    ''' <summary>
    ''' Same display rule as the over-frequency handlers, applied to the under-frequency set value.
    ''' </summary>
    Private Sub EditConfig_sqgy_yz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sdqp_yz.CValueChange
        EditConfig_sdqp_yz.CView = EditConfig_sdqp_yz.CValue & "%(" & Define_7100N.BigConfig_1000.ConfigList(2).IndataValue * EditConfig_sdqp_yz.CValue \ 1000 & "Hz)"
    End Sub

    Private Sub EditConfig_sqgy_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sdqp_fhz.CValueChange
        EditConfig_sdqp_fhz.CView = EditConfig_sdqp_fhz.CValue & "%(" & Define_7100N.BigConfig_1000.ConfigList(2).IndataValue * EditConfig_sdqp_fhz.CValue \ 1000 & "Hz)"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The group box follows its box, so the values under an unchecked protection can't be
        ' edited. They are still written back by WriteValue.
        GroupBox1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        GroupBox2.Enabled = CheckBox2.Checked
    End Sub

End Class
