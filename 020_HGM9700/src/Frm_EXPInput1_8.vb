' Edits the settings of eight expansion inputs held in BigConfig_EXPInput.ConfigList. Index 0 is
' an enable flag, index 1 is the ComboBox1 choice, and input k occupies a 15-entry block starting
' at 2 + 15*(k-1): selection at +0, InputAv at +1, range at +2, action at +3, delay at +4 and a
' 10-entry text at +5. Load fills the combo lists and applies the language captions, then
' ReadValue copies the config into the controls; WriteValue copies it back when the form closes,
' or when the form is re-enabled with ReadValueFlag off. Changing an input's selection runs
' JC_ITEM, which rejects a positive choice already held by another of inputs 1 to 16, and then
' shows or hides that row's detail controls. The eight text boxes show a grey prompt while they
' are empty.
Partial Class Frm_EXPInput1_8



    ''' <summary>
    ''' Re-synchronises with the shared config each time the form becomes enabled; becoming disabled
    ''' does nothing. ReadValueFlag picks the direction: when it is set, the stored values overwrite
    ''' the controls, and otherwise the controls' current values are pushed into ConfigList.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always pushes the controls into ConfigList, so edits made since the last sync are
    ''' kept. A failure inside WriteValue is reported by its message box and not retried.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' Holds the eight free-text boxes in input order. ReadValue walks this array to apply the
    ''' empty-text prompt, so the array must be filled before ReadValue runs, and Load fills it
    ''' first. While it is still Nothing, the For Each would throw and end in ReadValue's error box.
    ''' </summary>
    Private combs1() As ComboBox
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        combs1 = New ComboBox(7) {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, cboStr_8}

        ' Items must exist before ReadValue runs, because assigning a SelectedIndex beyond the
        ' item count throws, and the single Try in ReadValue would then skip every later
        ' assignment. ComboBox1 and the eight cboAction boxes get the same Action lists, so an
        ' index means the same choice in each of them.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(cboInput_1, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_2, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_3, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_4, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_5, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_6, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_7, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_8, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInputAv_1, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_2, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_3, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_4, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_5, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_6, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_7, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_8, InputAv_C, InputAv_TW, InputAv_E)

        AddComboItem(cboAction_1, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_2, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_3, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_4, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_5, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_6, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_7, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_8, Action_C, Action_TW, Action_E)
        AddComboItem(cboInputRanage_1, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_2, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_3, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_4, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_5, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_6, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_7, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_8, InputRanage_C, InputRanage_TW, InputRanage_E)

        Linguister()
        ' Setting the cboInput indices here raises SelectedIndexChanged, so JC_ITEM runs for each
        ' stored value and records it in Tag. A duplicate already present in the config would
        ' therefore show its warning during load.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies ConfigList into the controls following the block layout, and each assignment also
    ''' fires that control's change handler, so the delay labels, row visibility and Panel1 follow
    ''' along. All the steps share one Try. The first out-of-range value, such as an index past a
    ''' list or a track bar value outside Minimum..Maximum, stops the rest and leaves the later
    ''' controls in their previous state; only a message box reports it.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Only the exact value 1 checks the box; 0 or any other number leaves it unchecked. A
            ' real change of Checked enables or disables Panel1 through CheckBox1_CheckedChanged.
            CheckBox1.Checked = IIf(BigConfig_EXPInput.ConfigList(0).IndataValue = 1, True, False)

            ' ComboBox1's stored index lives at ConfigList(1), outside the per-input blocks.
            ComboBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(1).IndataValue
            ' Delays are stored in tenths of a second at offset +4 of each block (6, 21 ... 111).
            ' For example, a stored 25 sets the track bar to 25, and its label then shows 2.5s.
            TrackBar1.Value = BigConfig_EXPInput.ConfigList(6).IndataValue
            TrackBar2.Value = BigConfig_EXPInput.ConfigList(21).IndataValue
            TrackBar3.Value = BigConfig_EXPInput.ConfigList(36).IndataValue
            TrackBar4.Value = BigConfig_EXPInput.ConfigList(51).IndataValue
            TrackBar5.Value = BigConfig_EXPInput.ConfigList(66).IndataValue
            TrackBar6.Value = BigConfig_EXPInput.ConfigList(81).IndataValue
            TrackBar7.Value = BigConfig_EXPInput.ConfigList(96).IndataValue
            TrackBar8.Value = BigConfig_EXPInput.ConfigList(111).IndataValue
            ' Input selections sit at offset +0 of each block (2, 17 ... 107). Each assignment
            ' runs JC_ITEM, which compares only against the boxes that have already been set at
            ' that point.
            cboInput_1.SelectedIndex = BigConfig_EXPInput.ConfigList(2).IndataValue
            cboInput_2.SelectedIndex = BigConfig_EXPInput.ConfigList(17).IndataValue
            cboInput_3.SelectedIndex = BigConfig_EXPInput.ConfigList(32).IndataValue
            cboInput_4.SelectedIndex = BigConfig_EXPInput.ConfigList(47).IndataValue
            cboInput_5.SelectedIndex = BigConfig_EXPInput.ConfigList(62).IndataValue
            cboInput_6.SelectedIndex = BigConfig_EXPInput.ConfigList(77).IndataValue
            cboInput_7.SelectedIndex = BigConfig_EXPInput.ConfigList(92).IndataValue
            cboInput_8.SelectedIndex = BigConfig_EXPInput.ConfigList(107).IndataValue

            ' The InputAv choices sit at offset +1 (3, 18 ... 108).
            cboInputAv_1.SelectedIndex = BigConfig_EXPInput.ConfigList(3).IndataValue
            cboInputAv_2.SelectedIndex = BigConfig_EXPInput.ConfigList(18).IndataValue
            cboInputAv_3.SelectedIndex = BigConfig_EXPInput.ConfigList(33).IndataValue
            cboInputAv_4.SelectedIndex = BigConfig_EXPInput.ConfigList(48).IndataValue
            cboInputAv_5.SelectedIndex = BigConfig_EXPInput.ConfigList(63).IndataValue
            cboInputAv_6.SelectedIndex = BigConfig_EXPInput.ConfigList(78).IndataValue
            cboInputAv_7.SelectedIndex = BigConfig_EXPInput.ConfigList(93).IndataValue
            cboInputAv_8.SelectedIndex = BigConfig_EXPInput.ConfigList(108).IndataValue


            ' The action choices sit at offset +3 (5, 20 ... 110).
            cboAction_1.SelectedIndex = BigConfig_EXPInput.ConfigList(5).IndataValue
            cboAction_2.SelectedIndex = BigConfig_EXPInput.ConfigList(20).IndataValue
            cboAction_3.SelectedIndex = BigConfig_EXPInput.ConfigList(35).IndataValue
            cboAction_4.SelectedIndex = BigConfig_EXPInput.ConfigList(50).IndataValue
            cboAction_5.SelectedIndex = BigConfig_EXPInput.ConfigList(65).IndataValue
            cboAction_6.SelectedIndex = BigConfig_EXPInput.ConfigList(80).IndataValue
            cboAction_7.SelectedIndex = BigConfig_EXPInput.ConfigList(95).IndataValue
            cboAction_8.SelectedIndex = BigConfig_EXPInput.ConfigList(110).IndataValue


            ' The range choices sit at offset +2 (4, 19 ... 109).
            cboInputRanage_1.SelectedIndex = BigConfig_EXPInput.ConfigList(4).IndataValue
            cboInputRanage_2.SelectedIndex = BigConfig_EXPInput.ConfigList(19).IndataValue
            cboInputRanage_3.SelectedIndex = BigConfig_EXPInput.ConfigList(34).IndataValue
            cboInputRanage_4.SelectedIndex = BigConfig_EXPInput.ConfigList(49).IndataValue
            cboInputRanage_5.SelectedIndex = BigConfig_EXPInput.ConfigList(64).IndataValue
            cboInputRanage_6.SelectedIndex = BigConfig_EXPInput.ConfigList(79).IndataValue
            cboInputRanage_7.SelectedIndex = BigConfig_EXPInput.ConfigList(94).IndataValue
            cboInputRanage_8.SelectedIndex = BigConfig_EXPInput.ConfigList(109).IndataValue


            ' Each text spans 10 config entries starting at offset +5 (7, 22 ... 112), and
            ' stringFromConfig turns those entries into the box text.
            cboStr_1.Text = stringFromConfig(BigConfig_EXPInput, 7, 10, False)
            cboStr_2.Text = stringFromConfig(BigConfig_EXPInput, 22, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_EXPInput, 37, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_EXPInput, 52, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_EXPInput, 67, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_EXPInput, 82, 10, False)
            cboStr_7.Text = stringFromConfig(BigConfig_EXPInput, 97, 10, False)
            cboStr_8.Text = stringFromConfig(BigConfig_EXPInput, 112, 10, False)

            Dim e As ComboBox

            ' An empty or whitespace-only box gets the info_Text.输入显示内容 prompt in grey
            ' (124,124,124), the same rule cboStr_1_LostFocus applies; non-empty text is shown in
            ' black.
            For Each e In combs1
                If Len(Trim(e.Text)) = 0 Then
                    e.Text = Info(info_Text.输入显示内容)
                    e.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    e.ForeColor = Color.Black
                End If
            Next e
        Catch ex As Exception
            ' The message names the form by its Text. The exception itself is neither shown nor
            ' rethrown.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")

        End Try

    End Sub
    ''' <summary>
    ''' Writes every control back to the same ConfigList indices that ReadValue reads. A box with no
    ''' selection writes its SelectedIndex of -1 as it is. As in ReadValue, one exception stops the
    ''' remaining writes, so ConfigList can end up partly updated.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Stores 1 for checked and 0 otherwise, which is the form ReadValue tests for.
            BigConfig_EXPInput.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_EXPInput.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            ' Track bar positions go back as raw tenths of a second, without scaling.
            BigConfig_EXPInput.ConfigList(6).IndataValue = TrackBar1.Value
            BigConfig_EXPInput.ConfigList(21).IndataValue = TrackBar2.Value
            BigConfig_EXPInput.ConfigList(36).IndataValue = TrackBar3.Value
            BigConfig_EXPInput.ConfigList(51).IndataValue = TrackBar4.Value
            BigConfig_EXPInput.ConfigList(66).IndataValue = TrackBar5.Value
            BigConfig_EXPInput.ConfigList(81).IndataValue = TrackBar6.Value
            BigConfig_EXPInput.ConfigList(96).IndataValue = TrackBar7.Value
            BigConfig_EXPInput.ConfigList(111).IndataValue = TrackBar8.Value
            ' These writes do not run JC_ITEM, so they store whatever the boxes currently hold.
            BigConfig_EXPInput.ConfigList(2).IndataValue = cboInput_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(17).IndataValue = cboInput_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(32).IndataValue = cboInput_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(47).IndataValue = cboInput_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(62).IndataValue = cboInput_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(77).IndataValue = cboInput_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(92).IndataValue = cboInput_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(107).IndataValue = cboInput_8.SelectedIndex

            BigConfig_EXPInput.ConfigList(3).IndataValue = cboInputAv_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(18).IndataValue = cboInputAv_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(33).IndataValue = cboInputAv_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(48).IndataValue = cboInputAv_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(63).IndataValue = cboInputAv_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(78).IndataValue = cboInputAv_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(93).IndataValue = cboInputAv_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(108).IndataValue = cboInputAv_8.SelectedIndex


            BigConfig_EXPInput.ConfigList(5).IndataValue = cboAction_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(20).IndataValue = cboAction_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(35).IndataValue = cboAction_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(50).IndataValue = cboAction_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(65).IndataValue = cboAction_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(80).IndataValue = cboAction_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(95).IndataValue = cboAction_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(110).IndataValue = cboAction_8.SelectedIndex
            BigConfig_EXPInput.ConfigList(4).IndataValue = cboInputRanage_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(19).IndataValue = cboInputRanage_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(34).IndataValue = cboInputRanage_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(49).IndataValue = cboInputRanage_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(64).IndataValue = cboInputRanage_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(79).IndataValue = cboInputRanage_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(94).IndataValue = cboInputRanage_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(109).IndataValue = cboInputRanage_8.SelectedIndex

            ' Each text passes through GetStr before string2Config spreads it over the 10 entries
            ' starting at the block's offset +5, so a text matched by GetStr is stored as empty.
            string2Config(GetStr(cboStr_1.Text), BigConfig_EXPInput, 7, 10)
            string2Config(GetStr(cboStr_2.Text), BigConfig_EXPInput, 22, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_EXPInput, 37, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_EXPInput, 52, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_EXPInput, 67, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_EXPInput, 82, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_EXPInput, 97, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_EXPInput, 112, 10)
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")

        End Try

    End Sub
    ''' <summary>
    ''' Returns an empty string when the text equals entry 47 of any of the three language tables,
    ''' whatever the current language is, so text shown under another language setting is matched as
    ''' well. Any other text comes back unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = info_Text_C(47) Or tempStr = info_Text_TW(47) Or tempStr = info_Text_E(47) Then Return ""
        Return tempStr
    End Function
    ''' <summary>
    ''' Sets the captions of the check box, Label1 and the eight delay labels for the current
    ''' NorleNix.Common.Language, and any value other than CH or TW falls through to English. It
    ''' touches only captions, never values or combo items, so calling it again leaves the settings
    ''' as they are.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Language_CH Then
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

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Language_TW Then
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
    ''' Runs JC_ITEM first, which may put the selection back to its last accepted index, and the
    ''' visibility below uses whatever index remains. Any selection above 0 hides the row's delay,
    ''' text, range and action controls, while 0, or -1 when nothing is selected, shows them. The
    ''' other seven handlers repeat this with their own row's controls.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)

        ' A revert inside JC_ITEM raises this handler again with the old index, so this block then
        ' runs twice; both runs end with the same visibility.
        If cboInput_1.SelectedIndex > 0 Then
            lblDelay_1.Visible = False
            Label19.Visible = False
            TrackBar1.Visible = False
            cboStr_1.Visible = False
            cboInputRanage_1.Visible = False
            cboAction_1.Visible = False
            Label18.Visible = False
        Else
            lblDelay_1.Visible = True
            Label19.Visible = True
            TrackBar1.Visible = True
            cboStr_1.Visible = True
            cboInputRanage_1.Visible = True
            cboAction_1.Visible = True
            Label18.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' In row 2, Label3 is the label TrackBar2 writes its delay into, so it is hidden together with
    ''' the track bar.
    ''' </summary>
    Private Sub cboInput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_2.SelectedIndexChanged
        JC_ITEM(cboInput_2)

        If cboInput_2.SelectedIndex > 0 Then
            lblDelay_2.Visible = False
            Label3.Visible = False
            TrackBar2.Visible = False
            cboStr_2.Visible = False
            cboInputRanage_2.Visible = False
            cboAction_2.Visible = False
            Label20.Visible = False
        Else
            lblDelay_2.Visible = True
            Label3.Visible = True
            TrackBar2.Visible = True
            cboStr_2.Visible = True
            cboInputRanage_2.Visible = True
            cboAction_2.Visible = True
            Label20.Visible = True
        End If
    End Sub

    Private Sub cboInput_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_3.SelectedIndexChanged
        JC_ITEM(cboInput_3)

        If cboInput_3.SelectedIndex > 0 Then
            lblDelay_3.Visible = False
            Label5.Visible = False
            TrackBar3.Visible = False
            cboStr_3.Visible = False
            cboInputRanage_3.Visible = False
            cboAction_3.Visible = False
            Label21.Visible = False
        Else
            lblDelay_3.Visible = True
            Label5.Visible = True
            TrackBar3.Visible = True
            cboStr_3.Visible = True
            cboInputRanage_3.Visible = True
            cboAction_3.Visible = True
            Label21.Visible = True
        End If
    End Sub

    Private Sub cboInput_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_4.SelectedIndexChanged
        JC_ITEM(cboInput_4)

        If cboInput_4.SelectedIndex > 0 Then
            lblDelay_4.Visible = False
            Label7.Visible = False
            TrackBar4.Visible = False
            cboStr_4.Visible = False
            cboInputRanage_4.Visible = False
            cboAction_4.Visible = False
            Label22.Visible = False
        Else
            lblDelay_4.Visible = True
            Label7.Visible = True
            TrackBar4.Visible = True
            cboStr_4.Visible = True
            cboInputRanage_4.Visible = True
            cboAction_4.Visible = True
            Label22.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' In row 5, Label9 carries TrackBar5's delay text.
    ''' </summary>
    Private Sub cboInput_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_5.SelectedIndexChanged
        JC_ITEM(cboInput_5)

        If cboInput_5.SelectedIndex > 0 Then
            lblDelay_5.Visible = False
            Label9.Visible = False
            TrackBar5.Visible = False
            cboStr_5.Visible = False
            cboInputRanage_5.Visible = False
            cboAction_5.Visible = False
            Label23.Visible = False
        Else
            lblDelay_5.Visible = True
            Label9.Visible = True
            TrackBar5.Visible = True
            cboStr_5.Visible = True
            cboInputRanage_5.Visible = True
            cboAction_5.Visible = True
            Label23.Visible = True
        End If
    End Sub

    Private Sub cboInput_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_6.SelectedIndexChanged
        JC_ITEM(cboInput_6)

        If cboInput_6.SelectedIndex > 0 Then
            lblDelay_6.Visible = False
            Label11.Visible = False
            TrackBar6.Visible = False
            cboStr_6.Visible = False
            cboInputRanage_6.Visible = False
            cboAction_6.Visible = False
            Label24.Visible = False
        Else
            lblDelay_6.Visible = True
            Label11.Visible = True
            TrackBar6.Visible = True
            cboStr_6.Visible = True
            cboInputRanage_6.Visible = True
            cboAction_6.Visible = True
            Label24.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' In row 7, Label27 carries TrackBar7's delay text.
    ''' </summary>
    Private Sub cboInput_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_7.SelectedIndexChanged
        JC_ITEM(cboInput_7)

        If cboInput_7.SelectedIndex > 0 Then
            lblDelay_7.Visible = False
            Label27.Visible = False
            TrackBar7.Visible = False
            cboStr_7.Visible = False
            cboInputRanage_7.Visible = False
            cboAction_7.Visible = False
            Label26.Visible = False
        Else
            lblDelay_7.Visible = True
            Label27.Visible = True
            TrackBar7.Visible = True
            cboStr_7.Visible = True
            cboInputRanage_7.Visible = True
            cboAction_7.Visible = True
            Label26.Visible = True
        End If
    End Sub

    Private Sub cboInput_8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_8.SelectedIndexChanged
        JC_ITEM(cboInput_8)

        If cboInput_8.SelectedIndex > 0 Then
            lblDelay_8.Visible = False
            Label31.Visible = False
            TrackBar8.Visible = False
            cboStr_8.Visible = False
            cboInputRanage_8.Visible = False
            cboAction_8.Visible = False
            Label30.Visible = False
        Else
            lblDelay_8.Visible = True
            Label31.Visible = True
            TrackBar8.Visible = True
            cboStr_8.Visible = True
            cboInputRanage_8.Visible = True
            cboAction_8.Visible = True
            Label30.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps each positive selection unique across inputs 1 to 16. Tag holds the last index
    ''' accepted for the box. On a clash, the user is warned with the number of the input that
    ''' already has the value, and the box is set back to Tag, which re-enters the owning
    ''' SelectedIndexChanged handler. Index 0 never clashes, so any number of inputs may share it.
    ''' Inputs 9 to 16 are checked against ConfigList rather than live controls, so only values
    ''' already stored there count.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim i As Byte
        Dim j As Byte
        Dim Combox2() As ComboBox

        Combox2 = New ComboBox(7) {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6, cboInput_7, cboInput_8}

        For j = 0 To Combox2.Length - 1
            ' The reference comparison skips the box being changed, so it is never matched against
            ' itself.
            If ComBox1 Is Combox2(j) Then Continue For
            If (ComBox1.SelectedIndex = Combox2(j).SelectedIndex) And (ComBox1.SelectedIndex > 0) Then
                ' j is zero-based, so j + 1 is the input number shown.
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & j + 1, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ' Tag is Nothing until a first value has been accepted, and converting Nothing to
                ' the Integer SelectedIndex gives 0.
                ComBox1.SelectedIndex = ComBox1.Tag
                Exit Sub
            End If
        Next
        ' Inputs 9 to 16 keep their selection at 122 + i*15, which continues the 15-entry block
        ' pattern. For example, i = 3 reads index 167, and a clash there is reported as input 12.
        For i = 0 To 7
            If (ComBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(122 + i * 15).IndataValue) And (ComBox1.SelectedIndex > 0) Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & i + 9, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ComBox1.SelectedIndex = ComBox1.Tag
                Exit Sub
            End If
        Next

        ' Reached only when there is no clash, so Tag always holds an accepted index, ready for
        ' the next revert.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Handles ValueChanged as well as Scroll, so the label also follows values set in code by
    ''' ReadValue and not only user drags.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        ' The value is in tenths of a second: 37 / 10 formatted with "0.0" gives 3.7s, and 5 gives
        ' 0.5s.
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Label31.Text = Format(TrackBar8.Value / 10, "0.0") & "s"
    End Sub
    ''' <summary>
    ''' One handler serves all eight boxes through sender. Clicking a box that shows the prompt
    ''' empties it and switches to black, so the user types into a blank box; typed text is left
    ''' alone.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_1.MouseClick, cboStr_2.MouseClick, cboStr_3.MouseClick, cboStr_4.MouseClick, cboStr_5.MouseClick, cboStr_6.MouseClick, cboStr_7.MouseClick, cboStr_8.MouseClick
        Dim temp As ComboBox
        temp = CType(sender, ComboBox)
        If temp.Text <> Info(info_Text.输入显示内容) Then Exit Sub
        temp.Text = ""
        temp.ForeColor = Color.Black
    End Sub
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_2.TextChanged, cboStr_3.TextChanged, cboStr_4.TextChanged, cboStr_5.TextChanged, cboStr_6.TextChanged, cboStr_7.TextChanged, cboStr_8.TextChanged
        Dim temp As ComboBox = CType(sender, ComboBox)
        ' The prompt itself is exempt from the length check, and any other text goes to
        ' ChkTxtMaxByte with a limit of 20.
        If temp.Text <> Info(info_Text.输入显示内容) Then ChkTxtMaxByte(sender, 20)
    End Sub

    ''' <summary>
    ''' Moving the mouse onto the form's own surface gives the focus to CheckBox1, taking it off
    ''' whichever control had it. For a cboStr box, this raises its LostFocus and brings the prompt
    ''' back if the box is empty.
    ''' </summary>
    Private Sub Frm_Input_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current scroll position keeps the scrollable form from jumping to bring a
    ''' newly focused control into view, for example when the focus moves to CheckBox1.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function
    ''' <summary>
    ''' Restores the grey prompt when a box is left empty or holds only spaces, the same rule
    ''' ReadValue applies after loading.
    ''' </summary>
    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.LostFocus, cboStr_2.LostFocus, cboStr_3.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_6.LostFocus, cboStr_7.LostFocus, cboStr_8.LostFocus
        Dim temp As ComboBox = CType(sender, ComboBox)
        If Len(Trim(temp.Text)) = 0 Then
            temp.Text = Info(info_Text.输入显示内容)
            temp.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            temp.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Panel1's controls can be edited only while CheckBox1 is checked. The handler fires only on
    ''' an actual change of Checked, not when Checked is set to the value it already has.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub
    Private Sub cboStr_1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.SelectedIndexChanged
    End Sub
End Class
