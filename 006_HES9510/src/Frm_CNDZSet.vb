' Mirrors entries of the shared BigConfig_Energy.ConfigList into a settings form of check boxes,
' numeric spinners and two EditConfig_ controls. On load it runs Linguister and then ReadValue,
' which copies the stored values into the controls. On close, and whenever the form is re-enabled
' with ReadValueFlag false, it calls WriteValue instead. ReadValueFlag decides, each time the form
' becomes enabled, whether the controls are refreshed from the list or passed on to WriteValue.
' The list is addressed by fixed integer indexes, so the pairing of indexes and controls in
' ReadValue is the contract any change must keep.
Partial Public Class Frm_CNDZSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' EditConfig_1 receives ConfigList entry 17 through its CValue property, and EditConfig_2,
    ''' declared last, receives entry 115.
    ''' </summary>
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    ''' <summary>
    ''' CheckBox1 and CheckBox3 take entries 37 and 38 and come before the spinners for 40 to 42,
    ''' while most other check boxes each head their own block of three spinners.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown35 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown36 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown37 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown38 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown39 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown40 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown41 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown42 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown43 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown44 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown45 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_

    ''' <summary>
    ''' Acts only on the change to enabled, and disabling the form does nothing. With ReadValueFlag
    ''' set, the controls are reloaded and any unsaved edits are discarded. Otherwise WriteValue
    ''' runs with the current control values. This handler only reads ReadValueFlag, so whatever
    ''' re-enables the form must set it first to choose the direction.
    ''' </summary>
    Private Sub Frm_SystemSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' WriteValue runs on every close, whatever the close reason, so it receives whatever the
    ''' controls hold at that moment; nothing here can cancel the close.
    ''' </summary>
    Private Sub Frm_SystemSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' ReadValue runs last, after Linguister, so the controls hold the stored values by the time
    ''' the form first appears.
    ''' </summary>
    Private Sub Frm_SystemSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Focus()
        Linguister()

        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies values from BigConfig_Energy.ConfigList into the controls by fixed index, one
    ''' assignment per control, in ascending index order. Any exception stops the copy at the
    ''' failing line. Controls already assigned keep their new values, the rest keep what they
    ''' showed before, and only a generic message is shown.
    ''' </summary>
    Private Sub ReadValue()
        ' Ex is declared here and then reused by Catch Ex; its contents are never inspected.
        Dim Ex As Exception
        Try
            ' The two EditConfig_ controls are filled first, so a failure on either of them leaves
            ' every check box and spinner untouched.
            EditConfig_1.CValue = BigConfig_Energy.ConfigList(17).IndataValue
            EditConfig_2.CValue = BigConfig_Energy.ConfigList(115).IndataValue


            ' A check box is ticked only when its entry equals exactly 1, and 0, 2 or any other
            ' value leaves it unticked. IIf returns Object, which is converted to Boolean on
            ' assignment.
            CheckBox1.Checked = IIf(BigConfig_Energy.ConfigList(37).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_Energy.ConfigList(38).IndataValue = 1, True, False)
            ' Assigning NumericUpDown.Value outside the control's Minimum to Maximum range throws
            ' ArgumentOutOfRangeException, which lands in the Catch and skips every later
            ' assignment. For example, if entry 40 exceeds NumericUpDown1.Maximum, nothing from 41
            ' onward is loaded. Here NumericUpDown1 to 3 take 40, 41 and 42 in control order.
            NumericUpDown1.Value = BigConfig_Energy.ConfigList(40).IndataValue
            NumericUpDown2.Value = BigConfig_Energy.ConfigList(41).IndataValue
            NumericUpDown3.Value = BigConfig_Energy.ConfigList(42).IndataValue
            ' From here each block is a check box at index N and three spinners at N+2, N+3 and
            ' N+4, with N+1 not read by this method. For example, CheckBox2 takes 43, then
            ' NumericUpDown6 takes 45, NumericUpDown4 takes 46 and NumericUpDown5 takes 47,
            ' leaving 44 unread. Within a block the highest-numbered spinner takes the lowest
            ' index, unlike NumericUpDown1 to 3 above.
            CheckBox2.Checked = IIf(BigConfig_Energy.ConfigList(43).IndataValue = 1, True, False)
            NumericUpDown6.Value = BigConfig_Energy.ConfigList(45).IndataValue
            NumericUpDown4.Value = BigConfig_Energy.ConfigList(46).IndataValue
            NumericUpDown5.Value = BigConfig_Energy.ConfigList(47).IndataValue
            CheckBox4.Checked = IIf(BigConfig_Energy.ConfigList(48).IndataValue = 1, True, False)
            NumericUpDown9.Value = BigConfig_Energy.ConfigList(50).IndataValue
            NumericUpDown7.Value = BigConfig_Energy.ConfigList(51).IndataValue
            NumericUpDown8.Value = BigConfig_Energy.ConfigList(52).IndataValue
            CheckBox5.Checked = IIf(BigConfig_Energy.ConfigList(53).IndataValue = 1, True, False)
            NumericUpDown12.Value = BigConfig_Energy.ConfigList(55).IndataValue
            NumericUpDown10.Value = BigConfig_Energy.ConfigList(56).IndataValue
            NumericUpDown11.Value = BigConfig_Energy.ConfigList(57).IndataValue
            CheckBox6.Checked = IIf(BigConfig_Energy.ConfigList(58).IndataValue = 1, True, False)
            NumericUpDown15.Value = BigConfig_Energy.ConfigList(60).IndataValue
            NumericUpDown13.Value = BigConfig_Energy.ConfigList(61).IndataValue
            NumericUpDown14.Value = BigConfig_Energy.ConfigList(62).IndataValue
            ' CheckBox7 (63) and CheckBox12 (64) sit side by side like CheckBox1 and CheckBox3,
            ' and CheckBox12's spinners take 66 to 68.
            CheckBox7.Checked = IIf(BigConfig_Energy.ConfigList(63).IndataValue = 1, True, False)
            CheckBox12.Checked = IIf(BigConfig_Energy.ConfigList(64).IndataValue = 1, True, False)
            NumericUpDown30.Value = BigConfig_Energy.ConfigList(66).IndataValue
            NumericUpDown28.Value = BigConfig_Energy.ConfigList(67).IndataValue
            NumericUpDown29.Value = BigConfig_Energy.ConfigList(68).IndataValue
            ' From CheckBox11's block on, control numbers count down while indexes count up:
            ' CheckBox11 takes 69, CheckBox10 74, CheckBox9 79 and CheckBox8 84, each followed by
            ' its spinners at +2 to +4.
            CheckBox11.Checked = IIf(BigConfig_Energy.ConfigList(69).IndataValue = 1, True, False)
            NumericUpDown27.Value = BigConfig_Energy.ConfigList(71).IndataValue
            NumericUpDown25.Value = BigConfig_Energy.ConfigList(72).IndataValue
            NumericUpDown26.Value = BigConfig_Energy.ConfigList(73).IndataValue
            CheckBox10.Checked = IIf(BigConfig_Energy.ConfigList(74).IndataValue = 1, True, False)
            NumericUpDown24.Value = BigConfig_Energy.ConfigList(76).IndataValue
            NumericUpDown22.Value = BigConfig_Energy.ConfigList(77).IndataValue
            NumericUpDown23.Value = BigConfig_Energy.ConfigList(78).IndataValue
            CheckBox9.Checked = IIf(BigConfig_Energy.ConfigList(79).IndataValue = 1, True, False)
            NumericUpDown21.Value = BigConfig_Energy.ConfigList(81).IndataValue
            NumericUpDown19.Value = BigConfig_Energy.ConfigList(82).IndataValue
            NumericUpDown20.Value = BigConfig_Energy.ConfigList(83).IndataValue
            CheckBox8.Checked = IIf(BigConfig_Energy.ConfigList(84).IndataValue = 1, True, False)
            NumericUpDown18.Value = BigConfig_Energy.ConfigList(86).IndataValue
            NumericUpDown16.Value = BigConfig_Energy.ConfigList(87).IndataValue
            NumericUpDown17.Value = BigConfig_Energy.ConfigList(88).IndataValue
            ' CheckBox13 (89) and CheckBox18 (90) repeat the paired pattern. The blocks from 90 to
            ' 110 again run with descending control numbers, ending with CheckBox14 at 110 and its
            ' spinners at 112 to 114.
            CheckBox13.Checked = IIf(BigConfig_Energy.ConfigList(89).IndataValue = 1, True, False)
            CheckBox18.Checked = IIf(BigConfig_Energy.ConfigList(90).IndataValue = 1, True, False)
            NumericUpDown45.Value = BigConfig_Energy.ConfigList(92).IndataValue
            NumericUpDown43.Value = BigConfig_Energy.ConfigList(93).IndataValue
            NumericUpDown44.Value = BigConfig_Energy.ConfigList(94).IndataValue
            CheckBox17.Checked = IIf(BigConfig_Energy.ConfigList(95).IndataValue = 1, True, False)
            NumericUpDown42.Value = BigConfig_Energy.ConfigList(97).IndataValue
            NumericUpDown40.Value = BigConfig_Energy.ConfigList(98).IndataValue
            NumericUpDown41.Value = BigConfig_Energy.ConfigList(99).IndataValue
            CheckBox16.Checked = IIf(BigConfig_Energy.ConfigList(100).IndataValue = 1, True, False)
            NumericUpDown39.Value = BigConfig_Energy.ConfigList(102).IndataValue
            NumericUpDown37.Value = BigConfig_Energy.ConfigList(103).IndataValue
            NumericUpDown38.Value = BigConfig_Energy.ConfigList(104).IndataValue
            CheckBox15.Checked = IIf(BigConfig_Energy.ConfigList(105).IndataValue = 1, True, False)
            NumericUpDown36.Value = BigConfig_Energy.ConfigList(107).IndataValue
            NumericUpDown34.Value = BigConfig_Energy.ConfigList(108).IndataValue
            NumericUpDown35.Value = BigConfig_Energy.ConfigList(109).IndataValue
            CheckBox14.Checked = IIf(BigConfig_Energy.ConfigList(110).IndataValue = 1, True, False)
            NumericUpDown33.Value = BigConfig_Energy.ConfigList(112).IndataValue
            NumericUpDown31.Value = BigConfig_Energy.ConfigList(113).IndataValue
            ' Entry 114 is the last index read by a spinner; the next index, 115, feeds
            ' EditConfig_2 at the top of the method.
            NumericUpDown32.Value = BigConfig_Energy.ConfigList(114).IndataValue

        Catch Ex
            ' The message gives only the form caption and the method name, not the exception
            ' detail. The form stays open with partly loaded controls, and a later WriteValue on
            ' close receives that mixed state.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
