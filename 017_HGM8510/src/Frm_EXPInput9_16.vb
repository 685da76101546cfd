' Edits eight input rows, numbered 9 to 16, stored in BigConfig_EXPInput.ConfigList. Each row has
' an input function list, two further lists, an action list, a delay track bar and a text box.
' Load fills the lists, sets the language texts and calls ReadValue, which copies the stored
' values into the controls. WriteValue copies them back when the form closes, or when it is
' re-enabled while ReadValueFlag is False; if the flag is True, re-enabling reloads instead.
' Changing an input list runs JC_ITEM, which rejects a non-zero choice already used by another row
' on this form or by one of the eight stored inputs before them, then hides or shows the rest of
' that row. Blank text boxes show a grey placeholder, and GetStr keeps that placeholder out of the
' config.
#Region "Option Define"
Option Explicit On
#End Region

#Region "Imports Define"
Imports Microsoft.VisualBasic.ControlChars
#End Region

Friend Class Frm_EXPInput9_16
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The eight cboStr text boxes, in row order, so ReadValue can apply the placeholder to each in
    ''' one loop; it is built in Load and must exist before ReadValue runs.
    ''' </summary>
    Dim combs1() As ComboBox

    ''' <summary>
    ''' Re-enabling the form either refreshes the controls from the config or saves the controls
    ''' into it, chosen by the shared ReadValueFlag; disabling does nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
                ' After a reload, the group's enabled state follows ConfigList(0) again, since
                ' that entry may have changed while the form was disabled: 1 enables the group,
                ' any other value disables it.
                GroupBox0.Enabled = IIf(BigConfig_EXPInput.ConfigList(0).IndataValue = 1, True, False)
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves, so edits reach the config even when the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The whole group of eight rows is editable only when entry 0 of the config holds 1.
        GroupBox0.Enabled = IIf(BigConfig_EXPInput.ConfigList(0).IndataValue = 1, True, False)
        ' combs1 has to be filled here, before the ReadValue call at the end of Load, because
        ' ReadValue walks it to set placeholders.
        combs1 = New ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, cboStr_8}
        ' The lists must be filled before ReadValue sets SelectedIndex. An index past the end of a
        ' list is skipped, and that control keeps its default.
        AddComboItem(cboInput_1, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        AddComboItem(cboInput_2, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        AddComboItem(cboInput_3, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        AddComboItem(cboInput_4, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        AddComboItem(cboInput_5, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        AddComboItem(cboInput_6, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        AddComboItem(cboInput_7, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        AddComboItem(cboInput_8, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
        ' All eight rows get the same three tables for each kind of list, so a stored index means
        ' the same choice in every row.
        AddComboItem(cboInputAv_1, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboInputAv_2, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboInputAv_3, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboInputAv_4, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboInputAv_5, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboInputAv_6, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboInputAv_7, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboInputAv_8, ParaSet_8510.InputAv_C, ParaSet_8510.InputAv_TW, ParaSet_8510.InputAv_E)
        AddComboItem(cboAction_1, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboAction_2, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboAction_3, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboAction_4, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboAction_5, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboAction_6, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboAction_7, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboAction_8, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(cboInputRanage_1, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        AddComboItem(cboInputRanage_2, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        AddComboItem(cboInputRanage_3, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        AddComboItem(cboInputRanage_4, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        AddComboItem(cboInputRanage_5, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        AddComboItem(cboInputRanage_6, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        AddComboItem(cboInputRanage_7, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        AddComboItem(cboInputRanage_8, ParaSet_8510.InputRanage_C, ParaSet_8510.InputRanage_TW, ParaSet_8510.InputRanage_E)
        ' ReadValue runs last so that the ValueChanged and SelectedIndexChanged handlers it
        ' triggers update delay labels and row visibility on filled, translated controls.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies one block of configuration into the controls. A value outside a track bar's 0..200 or
    ''' past the end of a list is skipped, and the later assignments still run.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Row n uses 15 consecutive entries starting at 122 + 15 * (n - 1): +0 input function,
            ' +1 the Av list, +2 the range list, +3 the action, +4 the delay, and +5 to +14 the
            ' text. Row 2, for example, spans 137 to 151 with its delay at 141.
            SetBar(TrackBar1, BigConfig_EXPInput.ConfigList(126).IndataValue)
            SetBar(TrackBar2, BigConfig_EXPInput.ConfigList(141).IndataValue)
            SetBar(TrackBar3, BigConfig_EXPInput.ConfigList(156).IndataValue)
            SetBar(TrackBar4, BigConfig_EXPInput.ConfigList(171).IndataValue)
            SetBar(TrackBar5, BigConfig_EXPInput.ConfigList(186).IndataValue)
            SetBar(TrackBar6, BigConfig_EXPInput.ConfigList(201).IndataValue)
            SetBar(TrackBar7, BigConfig_EXPInput.ConfigList(216).IndataValue)
            SetBar(TrackBar8, BigConfig_EXPInput.ConfigList(231).IndataValue)
            ' Each assignment raises SelectedIndexChanged. That runs the duplicate check and the
            ' show/hide logic, and records the accepted index in Tag. All boxes are first set to 0,
            ' which may repeat, so the duplicate check compares only against values already loaded.
            For Each cboReset As ComboBox In New ComboBox() {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6, cboInput_7, cboInput_8}
                cboReset.SelectedIndex = 0
            Next
            ' A stored function that clashes with an earlier row or with a stored input before row
            ' 9 is rejected here by JC_ITEM, which shows a warning during load and leaves the box
            ' at its last accepted index.
            SetIndex(cboInput_1, BigConfig_EXPInput.ConfigList(122).IndataValue)
            SetIndex(cboInput_2, BigConfig_EXPInput.ConfigList(137).IndataValue)
            SetIndex(cboInput_3, BigConfig_EXPInput.ConfigList(152).IndataValue)
            SetIndex(cboInput_4, BigConfig_EXPInput.ConfigList(167).IndataValue)
            SetIndex(cboInput_5, BigConfig_EXPInput.ConfigList(182).IndataValue)
            SetIndex(cboInput_6, BigConfig_EXPInput.ConfigList(197).IndataValue)
            SetIndex(cboInput_7, BigConfig_EXPInput.ConfigList(212).IndataValue)
            SetIndex(cboInput_8, BigConfig_EXPInput.ConfigList(227).IndataValue)
            SetIndex(cboInputAv_1, BigConfig_EXPInput.ConfigList(123).IndataValue)
            SetIndex(cboInputAv_2, BigConfig_EXPInput.ConfigList(138).IndataValue)
            SetIndex(cboInputAv_3, BigConfig_EXPInput.ConfigList(153).IndataValue)
            SetIndex(cboInputAv_4, BigConfig_EXPInput.ConfigList(168).IndataValue)
            SetIndex(cboInputAv_5, BigConfig_EXPInput.ConfigList(183).IndataValue)
            SetIndex(cboInputAv_6, BigConfig_EXPInput.ConfigList(198).IndataValue)
            SetIndex(cboInputAv_7, BigConfig_EXPInput.ConfigList(213).IndataValue)
            SetIndex(cboInputAv_8, BigConfig_EXPInput.ConfigList(228).IndataValue)
            SetIndex(cboAction_1, BigConfig_EXPInput.ConfigList(125).IndataValue)
            SetIndex(cboAction_2, BigConfig_EXPInput.ConfigList(140).IndataValue)
            SetIndex(cboAction_3, BigConfig_EXPInput.ConfigList(155).IndataValue)
            SetIndex(cboAction_4, BigConfig_EXPInput.ConfigList(170).IndataValue)
            SetIndex(cboAction_5, BigConfig_EXPInput.ConfigList(185).IndataValue)
            SetIndex(cboAction_6, BigConfig_EXPInput.ConfigList(200).IndataValue)
            SetIndex(cboAction_7, BigConfig_EXPInput.ConfigList(215).IndataValue)
            SetIndex(cboAction_8, BigConfig_EXPInput.ConfigList(230).IndataValue)
            SetIndex(cboInputRanage_1, BigConfig_EXPInput.ConfigList(124).IndataValue)
            SetIndex(cboInputRanage_2, BigConfig_EXPInput.ConfigList(139).IndataValue)
            SetIndex(cboInputRanage_3, BigConfig_EXPInput.ConfigList(154).IndataValue)
            SetIndex(cboInputRanage_4, BigConfig_EXPInput.ConfigList(169).IndataValue)
            SetIndex(cboInputRanage_5, BigConfig_EXPInput.ConfigList(184).IndataValue)
            SetIndex(cboInputRanage_6, BigConfig_EXPInput.ConfigList(199).IndataValue)
            SetIndex(cboInputRanage_7, BigConfig_EXPInput.ConfigList(214).IndataValue)
            SetIndex(cboInputRanage_8, BigConfig_EXPInput.ConfigList(229).IndataValue)
            ' Each text takes 10 entries: row 1 reads 127 to 136, ending just before row 2 begins
            ' at 137.
            cboStr_1.Text = stringFromConfig(BigConfig_EXPInput, 127, 10, False)
            cboStr_2.Text = stringFromConfig(BigConfig_EXPInput, 142, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_EXPInput, 157, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_EXPInput, 172, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_EXPInput, 187, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_EXPInput, 202, 10, False)
            cboStr_7.Text = stringFromConfig(BigConfig_EXPInput, 217, 10, False)
            cboStr_8.Text = stringFromConfig(BigConfig_EXPInput, 232, 10, False)
            Dim combos As ComboBox
            For Each combos In combs1
                ' Only whitespace counts as blank, so the grey placeholder replaces both empty and
                ' space-only stored texts.
                If Len(Trim(combos.Text)) = 0 Then
                    combos.Text = Info(info_Text.输入显示内容)
                    combos.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    combos.ForeColor = Color.Black
                End If
            Next

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' A value outside the bar's range is ignored instead of being assigned, because assigning it
    ''' would throw. For example, with the 0..200 range, 250 leaves the bar where it was.
    ''' </summary>
    Private Sub SetBar(ByVal bar As TrackBar, ByVal v As Integer)
        If v >= bar.Minimum AndAlso v <= bar.Maximum Then bar.Value = v
    End Sub

    ''' <summary>
    ''' -1 is accepted and clears the selection, which matches WriteValue storing -1 for a list with
    ''' nothing selected, so that state survives a save and reload. A value of Items.Count or more
    ''' is ignored.
    ''' </summary>
    Private Sub SetIndex(ByVal cbo As ComboBox, ByVal v As Integer)
        If v >= -1 AndAlso v < cbo.Items.Count Then cbo.SelectedIndex = v
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry, using the same 15-entry row layout, so a save followed by
    ''' a read restores every control. An exception partway leaves the earlier entries already
    ''' written.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_EXPInput.ConfigList(126).IndataValue = TrackBar1.Value
            BigConfig_EXPInput.ConfigList(141).IndataValue = TrackBar2.Value
            BigConfig_EXPInput.ConfigList(156).IndataValue = TrackBar3.Value
            BigConfig_EXPInput.ConfigList(171).IndataValue = TrackBar4.Value
            BigConfig_EXPInput.ConfigList(186).IndataValue = TrackBar5.Value
            BigConfig_EXPInput.ConfigList(201).IndataValue = TrackBar6.Value
            BigConfig_EXPInput.ConfigList(216).IndataValue = TrackBar7.Value
            BigConfig_EXPInput.ConfigList(231).IndataValue = TrackBar8.Value
            ' SelectedIndex is written as is, so an empty selection is stored as -1.
            BigConfig_EXPInput.ConfigList(122).IndataValue = cboInput_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(137).IndataValue = cboInput_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(152).IndataValue = cboInput_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(167).IndataValue = cboInput_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(182).IndataValue = cboInput_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(197).IndataValue = cboInput_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(212).IndataValue = cboInput_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(227).IndataValue = cboInput_8.SelectedIndex
            BigConfig_EXPInput.ConfigList(123).IndataValue = cboInputAv_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(138).IndataValue = cboInputAv_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(153).IndataValue = cboInputAv_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(168).IndataValue = cboInputAv_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(183).IndataValue = cboInputAv_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(198).IndataValue = cboInputAv_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(213).IndataValue = cboInputAv_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(228).IndataValue = cboInputAv_8.SelectedIndex
            BigConfig_EXPInput.ConfigList(125).IndataValue = cboAction_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(140).IndataValue = cboAction_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(155).IndataValue = cboAction_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(170).IndataValue = cboAction_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(185).IndataValue = cboAction_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(200).IndataValue = cboAction_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(215).IndataValue = cboAction_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(230).IndataValue = cboAction_8.SelectedIndex
            BigConfig_EXPInput.ConfigList(124).IndataValue = cboInputRanage_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(139).IndataValue = cboInputRanage_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(154).IndataValue = cboInputRanage_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(169).IndataValue = cboInputRanage_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(184).IndataValue = cboInputRanage_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(199).IndataValue = cboInputRanage_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(214).IndataValue = cboInputRanage_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(229).IndataValue = cboInputRanage_8.SelectedIndex
            ' GetStr turns the placeholder into an empty string before it is split into the row's
            ' 10 entries, so the grey prompt is never saved as user text.
            string2Config(GetStr(cboStr_1.Text), BigConfig_EXPInput, 127, 10)
            string2Config(GetStr(cboStr_2.Text), BigConfig_EXPInput, 142, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_EXPInput, 157, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_EXPInput, 172, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_EXPInput, 187, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_EXPInput, 202, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_EXPInput, 217, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_EXPInput, 232, 10)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' The text is compared against item 47 of all three language tables, so a placeholder shown
    ''' under one language is still recognised after the language changes. Any other text, including
    ''' a blank one, is returned unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = ParaSet_8510.info_Text_C(47) Or tempStr = ParaSet_8510.info_Text_TW(47) Or tempStr = ParaSet_8510.info_Text_E(47) Then
            Return ""
        End If
        Return tempStr
    End Function

    ''' <summary>
    ''' Sets only the group title and the eight delay captions. The list contents come from the
    ''' language tables passed to AddComboItem in Load.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.CHINESE Then
            '语言
            GroupBox0.Text = "扩展DIN16(9-16)"
            lblDelay_1.Text = "延时"
            lblDelay_2.Text = "延时"
            lblDelay_3.Text = "延时"
            lblDelay_4.Text = "延时"
            lblDelay_5.Text = "延时"
            lblDelay_6.Text = "延时"
            lblDelay_7.Text = "延时"
            lblDelay_8.Text = "延时"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TAIWAN Then
            '語言
            GroupBox0.Text = "擴展DIN16(9-16)"
            lblDelay_1.Text = "延時"
            lblDelay_2.Text = "延時"
            lblDelay_3.Text = "延時"
            lblDelay_4.Text = "延時"
            lblDelay_5.Text = "延時"
            lblDelay_6.Text = "延時"
            lblDelay_7.Text = "延時"
            lblDelay_8.Text = "延時"
        Else
            '语言
            GroupBox0.Text = "Expansion DIN16(9-16)"
            ' Any language other than the two Chinese variants falls through to English.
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
    ''' The same pattern repeats for rows 2 to 8, each with its own delay readout and caption
    ''' labels. The duplicate check runs first, so when it reverts the box, the visibility below
    ''' follows the restored index.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)
        ' Any function index above 0 hides the row's delay, text, range and action controls with
        ' their labels; index 0 and -1 show them.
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
    '始终设置一个输入点
    'TagNmae:传入的ComboBox.
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)

        ' Enforces that a non-zero input function is used at most once. It checks against the live
        ' selections of the other seven rows on this form and against the stored function of each
        ' of the eight inputs before row 9. On a clash it warns, reverts the box to the index last
        ' accepted (kept in Tag) and returns before Tag is updated.
        Dim combos() As ComboBox = {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6, cboInput_7, cboInput_8}
        ' The warning names the clashing input as i + 9, so i = 0 (cboInput_1) is reported as
        ' input 9.
        For i As Byte = 0 To combos.Length - 1 Step 1
            If ComBox1 Is combos(i) Then
                Continue For
            End If
            ' Index 0 is exempt, so any number of rows may hold it; the box being checked is
            ' skipped by the reference test above.
            If ComBox1.SelectedIndex = combos(i).SelectedIndex AndAlso ComBox1.SelectedIndex > 0 Then  '可以存在为空           
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & i + 9, 48, Info(info_Text.警告))
                ' Tag is converted back to an Integer; an unset Tag converts to 0. If the index
                ' changes, the assignment raises SelectedIndexChanged again, which reruns this
                ' check and the row's show/hide for the restored index.
                ComBox1.SelectedIndex = ComBox1.Tag
                Return
            End If
        Next


        ' Entry 2 + j * 15 is the function entry of input j + 1 in the same 15-entry layout. For
        ' example, j = 0 reads entry 2 and j = 7 reads entry 107; j = 8 would give 122, the first
        ' row on this form. The loop runs j from 0 to 7, eight passes.
        Dim j As Byte = 0
        Do
            ' Compared against the stored config rather than any live control, so a change to the
            ' first eight inputs counts here only once it has been written to the config.
            If ComBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(2 + j * 15).IndataValue AndAlso ComBox1.SelectedIndex > 0 Then  '可以存在为空
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & j + 1, 48, Info(info_Text.警告))
                ComBox1.SelectedIndex = ComBox1.Tag
                Return
            End If

            j = j + 1
        Loop While j <= 7

        ' Reached only when no clash was found, so Tag always holds an index that passed the
        ' check.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Handling ValueChanged as well as Scroll makes the readout follow programmatic changes from
    ''' SetBar, not only user drags.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar1.Scroll
        ' The bar counts tenths of a second: a value of 35 gives 3.5, shown as "3.5s", and 200
        ' gives "20.0s".
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar2.Scroll
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged, TrackBar3.Scroll
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged, TrackBar4.Scroll
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged, TrackBar5.Scroll
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.ValueChanged, TrackBar6.Scroll
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.ValueChanged, TrackBar7.Scroll
        Label27.Text = Format(TrackBar7.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.ValueChanged, TrackBar8.Scroll
        Label31.Text = Format(TrackBar8.Value / 10, "0.0") + "s"
    End Sub

    ''' <summary>
    ''' Clicking a box that shows the placeholder empties it and switches to black text, so the user
    ''' types into an empty field.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_1.MouseClick, cboStr_2.MouseClick, cboStr_3.MouseClick, cboStr_4.MouseClick, cboStr_5.MouseClick, cboStr_6.MouseClick, cboStr_7.MouseClick, cboStr_8.MouseClick
        Dim combs As ComboBox = CType(sender, ComboBox)
        If combs.Text = Info(info_Text.输入显示内容) Then
            combs.Text = ""
            combs.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Typing is limited by ChkTxtMaxByte_UTF8 with a limit of 20. The placeholder text is skipped
    ''' so that restoring it is never cut.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_2.TextChanged, cboStr_3.TextChanged, cboStr_4.TextChanged, cboStr_5.TextChanged, cboStr_6.TextChanged, cboStr_7.TextChanged, cboStr_8.TextChanged
        Dim combs As ComboBox = CType(sender, ComboBox)
        If combs.Text = Info(info_Text.输入显示内容) Then
            Return
        End If
        ChkTxtMaxByte_UTF8(sender, 20)
    End Sub

    ''' <summary>
    ''' Restores the grey placeholder when a box is left blank or space-only, matching what
    ''' ReadValue does on load.
    ''' </summary>
    Private Sub cboStr_1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStr_1.LostFocus, cboStr_2.LostFocus, cboStr_3.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_6.LostFocus, cboStr_7.LostFocus, cboStr_8.LostFocus
        Dim combos As ComboBox = CType(sender, ComboBox)
        If Len(Trim(combos.Text)) = 0 Then
            combos.Text = Info(info_Text.输入显示内容)
            combos.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            combos.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Moving focus to CheckBox1 when the pointer enters the panel or form takes focus off any text
    ''' box, which triggers its LostFocus placeholder logic.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter, MyBase.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current scroll position stops the scrollable form from jumping to a control
    ''' each time that control receives focus.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return AutoScrollPosition
    End Function

End Class
