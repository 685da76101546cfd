' Edits the first eight channels of the shared BigConfig_EXPInput configuration. It has a master
' enable, a communication-fail action, and per channel an input function, an InputAv choice, a
' range, an action, a delay and a custom text. ReadValue copies configuration entries into the
' controls and WriteValue copies them back; Load, EnabledChanged (steered by ReadValueFlag) and
' FormClosed decide when each runs. Channel n uses a block of 15 entries starting at 2 + 15*(n-1):
' function +0, InputAv +1, range +2, action +3, delay +4, text +5 to +14. Choosing a nonzero
' function hides that channel's other controls, and JC_ITEM rejects a function already used,
' restoring the previous choice kept in the box's Tag.
Imports System.Windows.Forms

''' <summary>
''' Values live only in the global BigConfig_EXPInput; between ReadValue and WriteValue the form
''' keeps them solely in its controls, plus the last accepted index in each cboInput box's Tag.
''' </summary>
Friend Class Frm_EXPInput1_8

    ''' <summary>
    ''' The eight custom-text boxes in channel order; stays Nothing until Load builds it, which must
    ''' happen before ReadValue walks it to apply the placeholder.
    ''' </summary>
    Private combs1 As ComboBox()

    ''' <summary>
    ''' Acts only when the form becomes enabled again; disabling it does nothing. ReadValueFlag, set
    ''' outside this form, picks the direction: True reloads the controls from the configuration,
    ''' False pushes the current control values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing always writes, so edits reach BigConfig_EXPInput even if the form is never
        ' re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here: the item lists must be filled before ReadValue sets SelectedIndex.
        ' Otherwise the first assignment is out of range, the Catch in ReadValue fires, and
        ' nothing after it loads.
        combs1 = New ComboBox() {Me.cboStr_1, Me.cboStr_2, Me.cboStr_3, Me.cboStr_4, Me.cboStr_5, Me.cboStr_6, Me.cboStr_7, Me.cboStr_8}
        ' The communication-fail action box shares the same Action item list as the eight
        ' per-channel action boxes.
        AddComboItem(Me.ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboInput_1, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInput_2, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInput_3, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInput_4, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInput_5, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInput_6, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInput_7, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInput_8, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(Me.cboInputAv_1, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboInputAv_2, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboInputAv_3, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboInputAv_4, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboInputAv_5, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboInputAv_6, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboInputAv_7, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboInputAv_8, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.cboAction_1, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboAction_2, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboAction_3, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboAction_4, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboAction_5, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboAction_6, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboAction_7, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboAction_8, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboInputRanage_1, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.cboInputRanage_2, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.cboInputRanage_3, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.cboInputRanage_4, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.cboInputRanage_5, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.cboInputRanage_6, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.cboInputRanage_7, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.cboInputRanage_8, InputRanage_C, InputRanage_TW, InputRanage_E)
        ' Linguister only retitles fixed labels; combo item texts already came from AddComboItem's
        ' three language lists above.
        Call Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box; any other value leaves it unchecked. The change
            ' raises CheckedChanged, which enables or disables Panel1 to match.
            Me.CheckBox1.Checked = CBool(IIf(BigConfig_EXPInput.ConfigList(0).IndataValue = 1, True, False))

            ' The stored number is used directly as an item index, so a value past the end of the
            ' Action list throws, and the Catch skips every remaining load.
            Me.ComboBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(1).IndataValue

            ' Delays are kept in tenths of a second: a stored 25 becomes Value 25, shown as 2.5s
            ' by the ValueChanged handler. A value outside the bar's Minimum..Maximum throws and
            ' ends the load.
            Me.TrackBar1.Value = BigConfig_EXPInput.ConfigList(6).IndataValue
            Me.TrackBar2.Value = BigConfig_EXPInput.ConfigList(21).IndataValue
            Me.TrackBar3.Value = BigConfig_EXPInput.ConfigList(36).IndataValue
            Me.TrackBar4.Value = BigConfig_EXPInput.ConfigList(51).IndataValue
            Me.TrackBar5.Value = BigConfig_EXPInput.ConfigList(66).IndataValue
            Me.TrackBar6.Value = BigConfig_EXPInput.ConfigList(81).IndataValue
            Me.TrackBar7.Value = BigConfig_EXPInput.ConfigList(96).IndataValue
            Me.TrackBar8.Value = BigConfig_EXPInput.ConfigList(111).IndataValue

            ' Each assignment raises SelectedIndexChanged, so JC_ITEM and the show/hide logic run
            ' during loading. All boxes are first set to 0, which may repeat, so the duplicate
            ' check compares only against values already loaded.
            For Each cboReset As ComboBox In New ComboBox() {Me.cboInput_1, Me.cboInput_2, Me.cboInput_3, Me.cboInput_4, Me.cboInput_5, Me.cboInput_6, Me.cboInput_7, Me.cboInput_8}
                cboReset.SelectedIndex = 0
            Next
            ' Channels load in order 1 to 8, so each is checked against those already loaded.
            ' Example: channels 1 and 3 both store 4; loading channel 3 warns about input 1 and
            ' drops it back to 0, its Tag from the reset, and 0 is what WriteValue later saves.
            Me.cboInput_1.SelectedIndex = BigConfig_EXPInput.ConfigList(2).IndataValue
            Me.cboInput_2.SelectedIndex = BigConfig_EXPInput.ConfigList(17).IndataValue
            Me.cboInput_3.SelectedIndex = BigConfig_EXPInput.ConfigList(32).IndataValue
            Me.cboInput_4.SelectedIndex = BigConfig_EXPInput.ConfigList(47).IndataValue
            Me.cboInput_5.SelectedIndex = BigConfig_EXPInput.ConfigList(62).IndataValue
            Me.cboInput_6.SelectedIndex = BigConfig_EXPInput.ConfigList(77).IndataValue
            Me.cboInput_7.SelectedIndex = BigConfig_EXPInput.ConfigList(92).IndataValue
            Me.cboInput_8.SelectedIndex = BigConfig_EXPInput.ConfigList(107).IndataValue


            ' No handler runs for these boxes, so InputAv, action and range values load without
            ' duplicate checks or visibility changes.
            Me.cboInputAv_1.SelectedIndex = BigConfig_EXPInput.ConfigList(3).IndataValue
            Me.cboInputAv_2.SelectedIndex = BigConfig_EXPInput.ConfigList(18).IndataValue
            Me.cboInputAv_3.SelectedIndex = BigConfig_EXPInput.ConfigList(33).IndataValue
            Me.cboInputAv_4.SelectedIndex = BigConfig_EXPInput.ConfigList(48).IndataValue
            Me.cboInputAv_5.SelectedIndex = BigConfig_EXPInput.ConfigList(63).IndataValue
            Me.cboInputAv_6.SelectedIndex = BigConfig_EXPInput.ConfigList(78).IndataValue
            Me.cboInputAv_7.SelectedIndex = BigConfig_EXPInput.ConfigList(93).IndataValue
            Me.cboInputAv_8.SelectedIndex = BigConfig_EXPInput.ConfigList(108).IndataValue

            Me.cboAction_1.SelectedIndex = BigConfig_EXPInput.ConfigList(5).IndataValue
            Me.cboAction_2.SelectedIndex = BigConfig_EXPInput.ConfigList(20).IndataValue
            Me.cboAction_3.SelectedIndex = BigConfig_EXPInput.ConfigList(35).IndataValue
            Me.cboAction_4.SelectedIndex = BigConfig_EXPInput.ConfigList(50).IndataValue
            Me.cboAction_5.SelectedIndex = BigConfig_EXPInput.ConfigList(65).IndataValue
            Me.cboAction_6.SelectedIndex = BigConfig_EXPInput.ConfigList(80).IndataValue
            Me.cboAction_7.SelectedIndex = BigConfig_EXPInput.ConfigList(95).IndataValue
            Me.cboAction_8.SelectedIndex = BigConfig_EXPInput.ConfigList(110).IndataValue


            Me.cboInputRanage_1.SelectedIndex = BigConfig_EXPInput.ConfigList(4).IndataValue
            Me.cboInputRanage_2.SelectedIndex = BigConfig_EXPInput.ConfigList(19).IndataValue
            Me.cboInputRanage_3.SelectedIndex = BigConfig_EXPInput.ConfigList(34).IndataValue
            Me.cboInputRanage_4.SelectedIndex = BigConfig_EXPInput.ConfigList(49).IndataValue
            Me.cboInputRanage_5.SelectedIndex = BigConfig_EXPInput.ConfigList(64).IndataValue
            Me.cboInputRanage_6.SelectedIndex = BigConfig_EXPInput.ConfigList(79).IndataValue
            Me.cboInputRanage_7.SelectedIndex = BigConfig_EXPInput.ConfigList(94).IndataValue
            Me.cboInputRanage_8.SelectedIndex = BigConfig_EXPInput.ConfigList(109).IndataValue


            ' 自定义问题
            Me.cboStr_1.Text = stringFromConfig(BigConfig_EXPInput, 7, 10, False)
            ' Like channel 1's text above, each custom text spans 10 entries at the channel's base
            ' + 5: 7, 22, 37, 52, 67, 82, 97 and 112.
            Me.cboStr_2.Text = stringFromConfig(BigConfig_EXPInput, 22, 10, False)
            Me.cboStr_3.Text = stringFromConfig(BigConfig_EXPInput, 37, 10, False)
            Me.cboStr_4.Text = stringFromConfig(BigConfig_EXPInput, 52, 10, False)
            Me.cboStr_5.Text = stringFromConfig(BigConfig_EXPInput, 67, 10, False)
            Me.cboStr_6.Text = stringFromConfig(BigConfig_EXPInput, 82, 10, False)
            Me.cboStr_7.Text = stringFromConfig(BigConfig_EXPInput, 97, 10, False)
            Me.cboStr_8.Text = stringFromConfig(BigConfig_EXPInput, 112, 10, False)

            ' Setting Text above raised TextChanged, which applies the length check to real text
            ' only.
            Dim com As ComboBox
            For Each com In combs1
                ' Empty or whitespace-only text is replaced by the grey prompt from Info(输入显示内容),
                ' the same rule the LostFocus handler applies after editing.
                If Len(Trim(com.Text)) = 0 Then
                    com.Text = Info(info_Text.输入显示内容)
                    com.ForeColor = Color.FromArgb(&H7C, &H7C, &H7C)
                Else
                    com.ForeColor = Color.Black
                End If
            Next
        Catch ex As Exception
            ' One failure shows a single message and abandons the rest; controls set before the
            ' failing line keep their new values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Mirrors ReadValue entry for entry, so a layout change must be made in both methods.
            ' CUShort of a SelectedIndex of -1 (nothing selected) throws OverflowException, which
            ' the Catch reports, and later entries are not written.
            BigConfig_EXPInput.ConfigList(0).IndataValue = CUShort(IIf(CheckBox1.Checked, 1, 0))
            BigConfig_EXPInput.ConfigList(1).IndataValue = CUShort(ComboBox1.SelectedIndex)

            ' Trackbar values are stored as is, in tenths of a second, into each channel's base +
            ' 4 entry.
            BigConfig_EXPInput.ConfigList(6).IndataValue = CUShort(TrackBar1.Value)
            BigConfig_EXPInput.ConfigList(21).IndataValue = CUShort(TrackBar2.Value)
            BigConfig_EXPInput.ConfigList(36).IndataValue = CUShort(TrackBar3.Value)
            BigConfig_EXPInput.ConfigList(51).IndataValue = CUShort(TrackBar4.Value)
            BigConfig_EXPInput.ConfigList(66).IndataValue = CUShort(TrackBar5.Value)
            BigConfig_EXPInput.ConfigList(81).IndataValue = CUShort(TrackBar6.Value)
            BigConfig_EXPInput.ConfigList(96).IndataValue = CUShort(TrackBar7.Value)
            BigConfig_EXPInput.ConfigList(111).IndataValue = CUShort(TrackBar8.Value)

            ' JC_ITEM has already reverted any duplicate, so these eight function values are
            ' unique, zeros excepted.
            BigConfig_EXPInput.ConfigList(2).IndataValue = CUShort(cboInput_1.SelectedIndex)
            BigConfig_EXPInput.ConfigList(17).IndataValue = CUShort(cboInput_2.SelectedIndex)
            BigConfig_EXPInput.ConfigList(32).IndataValue = CUShort(cboInput_3.SelectedIndex)
            BigConfig_EXPInput.ConfigList(47).IndataValue = CUShort(cboInput_4.SelectedIndex)
            BigConfig_EXPInput.ConfigList(62).IndataValue = CUShort(cboInput_5.SelectedIndex)
            BigConfig_EXPInput.ConfigList(77).IndataValue = CUShort(cboInput_6.SelectedIndex)
            BigConfig_EXPInput.ConfigList(92).IndataValue = CUShort(cboInput_7.SelectedIndex)
            BigConfig_EXPInput.ConfigList(107).IndataValue = CUShort(cboInput_8.SelectedIndex)

            BigConfig_EXPInput.ConfigList(3).IndataValue = CUShort(cboInputAv_1.SelectedIndex)
            BigConfig_EXPInput.ConfigList(18).IndataValue = CUShort(cboInputAv_2.SelectedIndex)
            BigConfig_EXPInput.ConfigList(33).IndataValue = CUShort(cboInputAv_3.SelectedIndex)
            BigConfig_EXPInput.ConfigList(48).IndataValue = CUShort(cboInputAv_4.SelectedIndex)
            BigConfig_EXPInput.ConfigList(63).IndataValue = CUShort(cboInputAv_5.SelectedIndex)
            BigConfig_EXPInput.ConfigList(78).IndataValue = CUShort(cboInputAv_6.SelectedIndex)
            BigConfig_EXPInput.ConfigList(93).IndataValue = CUShort(cboInputAv_7.SelectedIndex)
            BigConfig_EXPInput.ConfigList(108).IndataValue = CUShort(cboInputAv_8.SelectedIndex)

            BigConfig_EXPInput.ConfigList(5).IndataValue = CUShort(cboAction_1.SelectedIndex)
            BigConfig_EXPInput.ConfigList(20).IndataValue = CUShort(cboAction_2.SelectedIndex)
            BigConfig_EXPInput.ConfigList(35).IndataValue = CUShort(cboAction_3.SelectedIndex)
            BigConfig_EXPInput.ConfigList(50).IndataValue = CUShort(cboAction_4.SelectedIndex)
            BigConfig_EXPInput.ConfigList(65).IndataValue = CUShort(cboAction_5.SelectedIndex)
            BigConfig_EXPInput.ConfigList(80).IndataValue = CUShort(cboAction_6.SelectedIndex)
            BigConfig_EXPInput.ConfigList(95).IndataValue = CUShort(cboAction_7.SelectedIndex)
            BigConfig_EXPInput.ConfigList(110).IndataValue = CUShort(cboAction_8.SelectedIndex)

            BigConfig_EXPInput.ConfigList(4).IndataValue = CUShort(cboInputRanage_1.SelectedIndex)
            BigConfig_EXPInput.ConfigList(19).IndataValue = CUShort(cboInputRanage_2.SelectedIndex)
            BigConfig_EXPInput.ConfigList(34).IndataValue = CUShort(cboInputRanage_3.SelectedIndex)
            BigConfig_EXPInput.ConfigList(49).IndataValue = CUShort(cboInputRanage_4.SelectedIndex)
            BigConfig_EXPInput.ConfigList(64).IndataValue = CUShort(cboInputRanage_5.SelectedIndex)
            BigConfig_EXPInput.ConfigList(79).IndataValue = CUShort(cboInputRanage_6.SelectedIndex)
            BigConfig_EXPInput.ConfigList(94).IndataValue = CUShort(cboInputRanage_7.SelectedIndex)
            BigConfig_EXPInput.ConfigList(109).IndataValue = CUShort(cboInputRanage_8.SelectedIndex)


            ' 自定义问题
            string2Config(GetStr(cboStr_1.Text), BigConfig_EXPInput, 7, 10)
            ' GetStr runs first on every box, so prompt text is saved as an empty string; each
            ' text again fills 10 entries at the same offsets ReadValue reads.
            string2Config(GetStr(cboStr_2.Text), BigConfig_EXPInput, 22, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_EXPInput, 37, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_EXPInput, 52, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_EXPInput, 67, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_EXPInput, 82, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_EXPInput, 97, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_EXPInput, 112, 10)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Compares against entry 47 of all three language tables, whatever the current language, so a
    ''' prompt left from any language becomes "". Any other text, whitespace included, is returned
    ''' unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = info_Text_C(47) Or tempStr = info_Text_TW(47) Or tempStr = info_Text_E(47) Then
            Return ""
        Else
            Return tempStr
        End If

    End Function

    ''' <summary>
    ''' Three branches: Chinese, TraChinese, and everything else, which gets English. Only the
    ''' master checkbox, the communication-fail label and the eight delay labels are set here.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then

            CheckBox1.Text = "扩展DIN16(1-8)"

            Label1.Text = "通信失败动作"
            lblDelay_1.Text = "延时"
            lblDelay_2.Text = "延时"
            lblDelay_3.Text = "延时"
            lblDelay_4.Text = "延时"
            lblDelay_5.Text = "延时"
            lblDelay_6.Text = "延时"
            lblDelay_7.Text = "延时"
            lblDelay_8.Text = "延时"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraChinese Then

            CheckBox1.Text = "擴展DIN16(1-8)"

            Label1.Text = "通信失敗動作"
            lblDelay_1.Text = "延時"
            lblDelay_2.Text = "延時"
            lblDelay_3.Text = "延時"
            lblDelay_4.Text = "延時"
            lblDelay_5.Text = "延時"
            lblDelay_6.Text = "延時"
            lblDelay_7.Text = "延時"
            lblDelay_8.Text = "延時"
        Else

            CheckBox1.Text = "Expansion DIN16(1-8)"

            Label1.Text = "Com Fail"
            lblDelay_1.Text = "Delay"
            lblDelay_2.Text = "Delay"
            lblDelay_3.Text = "Delay"
            lblDelay_4.Text = "Delay"
            lblDelay_5.Text = "Delay"
            lblDelay_6.Text = "Delay"
            lblDelay_7.Text = "Delay"
            lblDelay_8.Text = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' JC_ITEM runs first because it may revert the selection, so the visibility test reads the
    ''' final index. Index 0 shows the channel's delay label, its readout Label19, TrackBar1, custom
    ''' text, range, action and Label18; any nonzero function hides all seven. Example: picking item
    ''' 3 hides them, and if JC_ITEM rejects 3 and restores 0 they stay visible.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)
        If cboInput_1.SelectedIndex > 0 Then
            Me.lblDelay_1.Visible = False
            Me.Label19.Visible = False
            Me.TrackBar1.Visible = False
            Me.cboStr_1.Visible = False
            Me.cboInputRanage_1.Visible = False
            Me.cboAction_1.Visible = False
            Me.Label18.Visible = False
        Else
            Me.lblDelay_1.Visible = True
            Me.Label19.Visible = True
            Me.TrackBar1.Visible = True
            Me.cboStr_1.Visible = True
            Me.cboInputRanage_1.Visible = True
            Me.cboAction_1.Visible = True
            Me.Label18.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as channel 1; Label3 is this channel's delay readout and Label20 the extra
    ''' label toggled with it.
    ''' </summary>
    Private Sub cboInput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_2.SelectedIndexChanged
        JC_ITEM(cboInput_2)
        If cboInput_2.SelectedIndex > 0 Then
            Me.lblDelay_2.Visible = False
            Me.Label3.Visible = False
            Me.TrackBar2.Visible = False
            Me.cboStr_2.Visible = False
            Me.cboInputRanage_2.Visible = False
            Me.cboAction_2.Visible = False
            Me.Label20.Visible = False
        Else
            Me.lblDelay_2.Visible = True
            Me.Label3.Visible = True
            Me.TrackBar2.Visible = True
            Me.cboStr_2.Visible = True
            Me.cboInputRanage_2.Visible = True
            Me.cboAction_2.Visible = True
            Me.Label20.Visible = True
        End If
    End Sub

    Private Sub cboInput_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_3.SelectedIndexChanged
        JC_ITEM(cboInput_3)
        If cboInput_3.SelectedIndex > 0 Then
            Me.lblDelay_3.Visible = False
            Me.Label5.Visible = False
            Me.TrackBar3.Visible = False
            Me.cboStr_3.Visible = False
            Me.cboInputRanage_3.Visible = False
            Me.cboAction_3.Visible = False
            Me.Label21.Visible = False
        Else
            Me.lblDelay_3.Visible = True
            Me.Label5.Visible = True
            Me.TrackBar3.Visible = True
            Me.cboStr_3.Visible = True
            Me.cboInputRanage_3.Visible = True
            Me.cboAction_3.Visible = True
            Me.Label21.Visible = True
        End If
    End Sub

    Private Sub cboInput_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_4.SelectedIndexChanged
        JC_ITEM(cboInput_4)
        If cboInput_4.SelectedIndex > 0 Then
            Me.lblDelay_4.Visible = False
            Me.Label7.Visible = False
            Me.TrackBar4.Visible = False
            Me.cboStr_4.Visible = False
            Me.cboInputRanage_4.Visible = False
            Me.cboAction_4.Visible = False
            Me.Label22.Visible = False
        Else
            Me.lblDelay_4.Visible = True
            Me.Label7.Visible = True
            Me.TrackBar4.Visible = True
            Me.cboStr_4.Visible = True
            Me.cboInputRanage_4.Visible = True
            Me.cboAction_4.Visible = True
            Me.Label22.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 5 follows the same rule, with Label9 as its delay readout.
    ''' </summary>
    Private Sub cboInput_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_5.SelectedIndexChanged
        JC_ITEM(cboInput_5)
        If cboInput_5.SelectedIndex > 0 Then
            Me.lblDelay_5.Visible = False
            Me.Label9.Visible = False
            Me.TrackBar5.Visible = False
            Me.cboStr_5.Visible = False
            Me.cboInputRanage_5.Visible = False
            Me.cboAction_5.Visible = False
            Me.Label23.Visible = False
        Else
            Me.lblDelay_5.Visible = True
            Me.Label9.Visible = True
            Me.TrackBar5.Visible = True
            Me.cboStr_5.Visible = True
            Me.cboInputRanage_5.Visible = True
            Me.cboAction_5.Visible = True
            Me.Label23.Visible = True
        End If
    End Sub

    Private Sub cboInput_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_6.SelectedIndexChanged
        JC_ITEM(cboInput_6)
        If cboInput_6.SelectedIndex > 0 Then
            Me.lblDelay_6.Visible = False
            Me.Label11.Visible = False
            Me.TrackBar6.Visible = False
            Me.cboStr_6.Visible = False
            Me.cboInputRanage_6.Visible = False
            Me.cboAction_6.Visible = False
            Me.Label24.Visible = False
        Else
            Me.lblDelay_6.Visible = True
            Me.Label11.Visible = True
            Me.TrackBar6.Visible = True
            Me.cboStr_6.Visible = True
            Me.cboInputRanage_6.Visible = True
            Me.cboAction_6.Visible = True
            Me.Label24.Visible = True
        End If
    End Sub

    Private Sub cboInput_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_7.SelectedIndexChanged
        JC_ITEM(cboInput_7)
        If cboInput_7.SelectedIndex > 0 Then
            Me.lblDelay_7.Visible = False
            Me.Label27.Visible = False
            Me.TrackBar7.Visible = False
            Me.cboStr_7.Visible = False
            Me.cboInputRanage_7.Visible = False
            Me.cboAction_7.Visible = False
            Me.Label26.Visible = False
        Else
            Me.lblDelay_7.Visible = True
            Me.Label27.Visible = True
            Me.TrackBar7.Visible = True
            Me.cboStr_7.Visible = True
            Me.cboInputRanage_7.Visible = True
            Me.cboAction_7.Visible = True
            Me.Label26.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 8 follows the same rule, with Label31 as its delay readout and Label30 toggled
    ''' alongside.
    ''' </summary>
    Private Sub cboInput_8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_8.SelectedIndexChanged
        JC_ITEM(cboInput_8)
        If cboInput_8.SelectedIndex > 0 Then
            Me.lblDelay_8.Visible = False
            Me.Label31.Visible = False
            Me.TrackBar8.Visible = False
            Me.cboStr_8.Visible = False
            Me.cboInputRanage_8.Visible = False
            Me.cboAction_8.Visible = False
            Me.Label30.Visible = False
        Else
            Me.lblDelay_8.Visible = True
            Me.Label31.Visible = True
            Me.TrackBar8.Visible = True
            Me.cboStr_8.Visible = True
            Me.cboInputRanage_8.Visible = True
            Me.cboAction_8.Visible = True
            Me.Label30.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Index 0 never counts as a conflict, so any number of channels may sit at 0. The box is
    ''' compared first with the current selection of the other seven boxes, then with the stored
    ''' function of channels 9 to 16 in the configuration. On a match it warns, names the input, and
    ''' restores the value in Tag.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As System.Windows.Forms.ComboBox)
        Dim arrcboSelect As ComboBox() = {Me.cboInput_1, Me.cboInput_2, Me.cboInput_3, Me.cboInput_4, Me.cboInput_5, Me.cboInput_6, Me.cboInput_7, Me.cboInput_8}
        Dim byIndex1, byIndex2 As Byte

        For byIndex1 = 0 To arrcboSelect.Length - 1

            ' Reference comparison skips the box itself, so it is not reported as its own
            ' duplicate.
            If (ComBox1 Is arrcboSelect(byIndex1)) Then
                Continue For
            End If

            If (ComBox1.SelectedIndex = arrcboSelect(byIndex1).SelectedIndex AndAlso ComBox1.SelectedIndex > 0) Then
                ' Inputs 1 to 8 are reported as byIndex1 + 1; example: a clash with cboInput_3
                ' (byIndex1 = 2) names input 3.
                MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + CStr((byIndex1 + 1)), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ' Restoring Tag raises SelectedIndexChanged again; the nested call checks the old
                ' value, which passes, and writes it back into Tag. CInt of a Tag still Nothing
                ' gives 0.
                ComBox1.SelectedIndex = CInt(ComBox1.Tag)
                Exit Sub
            End If
        Next

        For byIndex2 = 0 To 7
            ' 122 = 2 + 15*8, the function entry of channel 9, stepping 15 per channel: 122, 137,
            ' ..., 227. These are read from the configuration, not from controls. Example:
            ' byIndex2 = 1 reads entry 137 and reports input 10.
            If (ComBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(122 + (byIndex2) * 15).IndataValue AndAlso ComBox1.SelectedIndex > 0) Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + CStr((byIndex2 + 9)), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ComBox1.SelectedIndex = CType(ComBox1.Tag, Integer)
                Exit Sub
            End If
        Next byIndex2

        ' Reached only when no clash was found, so Tag always holds the last accepted index and is
        ' the revert target for the next rejected choice.
        ComBox1.Tag = ComBox1.SelectedIndex


    End Sub

    ''' <summary>
    ''' Handling ValueChanged as well as Scroll updates the readout when ReadValue sets Value too.
    ''' Example: Value 25 shows "2.5s".
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        Me.Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Me.Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Me.Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Me.Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Me.Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Me.Label11.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        Me.Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Me.Label31.Text = Format(TrackBar8.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Clicking a box that shows the prompt empties it and turns the text black, so typing starts
    ''' from nothing. Real text is left alone.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_1.MouseClick, cboStr_2.MouseClick, cboStr_3.MouseClick, cboStr_4.MouseClick, cboStr_5.MouseClick, cboStr_6.MouseClick, cboStr_7.MouseClick, cboStr_8.MouseClick
        Dim tb As ComboBox = CType(sender, ComboBox)
        If tb.Text = Info(info_Text.输入显示内容) Then
            tb.Text = ""
            tb.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Prompt text is skipped; any other text goes through ChkTxtMaxByte_UTF8 with 20, its limit in
    ''' UTF-8 bytes.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_2.TextChanged, cboStr_3.TextChanged, cboStr_4.TextChanged, _
                                                                         cboStr_5.TextChanged, cboStr_6.TextChanged, cboStr_7.TextChanged, cboStr_8.TextChanged
        Dim tb As ComboBox = CType(sender, ComboBox)
        If (tb.Text <> Info(info_Text.输入显示内容)) Then
            ChkTxtMaxByte_UTF8(sender, 20)
        End If
    End Sub


    ''' <summary>
    ''' Moving the mouse onto the form takes focus from whichever box or trackbar had it; losing
    ''' focus also runs the cboStr LostFocus handler, which can bring back the prompt.
    ''' </summary>
    Private Sub Frm_Input_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current position cancels the automatic scroll that would otherwise happen when
    ''' a control gains focus, so the view stays put.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function


    ''' <summary>
    ''' An empty box shows the grey prompt again; any typed text is shown in black.
    ''' </summary>
    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.LostFocus, _
                                   cboStr_2.LostFocus, cboStr_3.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_6.LostFocus, cboStr_7.LostFocus, cboStr_8.LostFocus
        Dim cbo As ComboBox = CType(sender, ComboBox)

        If Len(Trim(cbo.Text)) = 0 Then
            cbo.Text = Info(info_Text.输入显示内容)
            cbo.ForeColor = Color.FromArgb(&H7C, &H7C, &H7C)
        Else
            cbo.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Unchecking only disables Panel1's controls; their values are kept and WriteValue still saves
    ''' them.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub cboStr_1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboStr_1.SelectedIndexChanged

    End Sub
End Class
