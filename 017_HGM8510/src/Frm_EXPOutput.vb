' Edits one configuration table, BigConfig_EXPOutput.ConfigList, through a check box, one combo
' box and sixteen pairs of type and output combo boxes. Load fills every combo box's item list and
' sets the captions, then ReadValue copies the stored values into the controls. WriteValue copies
' them back using the same index layout. When the form is re-enabled, the global ReadValueFlag
' chooses which direction runs, and closing always attempts a write. The readFailed field links
' the two: a partial read blocks writes until a later read completes.
Imports NorleNix.Common

Public Class Frm_EXPOutput

    ' True when the last ReadValue stopped partway, so the controls do not hold the stored values.
    Private readFailed As Boolean

    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling it does nothing. ReadValueFlag decides
    ''' whether the controls are refreshed from the table or the table from the controls, so
    ''' whatever toggles Enabled is choosing one of these two directions.
    ''' </summary>
    Private Sub Frm_EXPOutput_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_EXPOutput_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves on close, so edits reach the table even if the form is never enabled again; WriteValue
        ' skips it when the last read stopped partway.
        WriteValue()
    End Sub


    ''' <summary>
    ''' The item lists must be filled before ReadValue runs, because assigning a SelectedIndex at or
    ''' beyond a combo box's item count throws. That would set readFailed and block later writes.
    ''' Each cboType_n and cboOutput_n gets the same list as its siblings, so one stored value means
    ''' the same entry on every channel.
    ''' </summary>
    Private Sub Frm_EXPOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(Me.ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(Me.cboType_1, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_2, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_3, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_4, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_5, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_6, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_7, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_8, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_9, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_10, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_11, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_12, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_13, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_14, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_15, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_16, OutputType_C, OutputType_TW, OutputType_E)

        AddComboItem(Me.cboOutput_1, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_2, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_3, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_4, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_5, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_6, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_7, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_8, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_9, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_10, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_11, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_12, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_13, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_14, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_15, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_16, Output_10_C, Output_10_TW, Output_10_E)

        Linguister()
        ' Loading happens once here; after that, the table is only re-read when the form is
        ' re-enabled with ReadValueFlag set.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Slots are fixed: 0 is the check box, 1 is ComboBox1, and channel n uses 2n for its type and
    ''' 2n+1 for its output. For example, channel 5 reads slot 10 into cboType_5 and slot 11 into
    ''' cboOutput_5. Any change to this layout must be mirrored in WriteValue.
    ''' </summary>
    Private Sub ReadValue()
        ' Cleared first so that a complete read lifts a block left by an earlier failure.
        readFailed = False
        Try
            ' Any stored value other than 1, such as 2, leaves the box unchecked. Setting Checked
            ' first lets CheckBox1_CheckedChanged update Panel1 before the channel controls are
            ' filled.
            Me.CheckBox1.Checked = IIf(BigConfig_EXPOutput.ConfigList(0).IndataValue = 1, True, False)
            Me.ComboBox1.SelectedIndex = BigConfig_EXPOutput.ConfigList(1).IndataValue
            ' All types are loaded before any output, so a bad value at a type slot leaves every
            ' output combo box unloaded, not just the later channels.
            Me.cboType_1.SelectedIndex = BigConfig_EXPOutput.ConfigList(2).IndataValue
            Me.cboType_2.SelectedIndex = BigConfig_EXPOutput.ConfigList(4).IndataValue
            Me.cboType_3.SelectedIndex = BigConfig_EXPOutput.ConfigList(6).IndataValue
            Me.cboType_4.SelectedIndex = BigConfig_EXPOutput.ConfigList(8).IndataValue
            Me.cboType_5.SelectedIndex = BigConfig_EXPOutput.ConfigList(10).IndataValue
            Me.cboType_6.SelectedIndex = BigConfig_EXPOutput.ConfigList(12).IndataValue
            Me.cboType_7.SelectedIndex = BigConfig_EXPOutput.ConfigList(14).IndataValue
            Me.cboType_8.SelectedIndex = BigConfig_EXPOutput.ConfigList(16).IndataValue
            Me.cboType_9.SelectedIndex = BigConfig_EXPOutput.ConfigList(18).IndataValue
            Me.cboType_10.SelectedIndex = BigConfig_EXPOutput.ConfigList(20).IndataValue
            Me.cboType_11.SelectedIndex = BigConfig_EXPOutput.ConfigList(22).IndataValue
            Me.cboType_12.SelectedIndex = BigConfig_EXPOutput.ConfigList(24).IndataValue
            Me.cboType_13.SelectedIndex = BigConfig_EXPOutput.ConfigList(26).IndataValue
            Me.cboType_14.SelectedIndex = BigConfig_EXPOutput.ConfigList(28).IndataValue
            Me.cboType_15.SelectedIndex = BigConfig_EXPOutput.ConfigList(30).IndataValue
            Me.cboType_16.SelectedIndex = BigConfig_EXPOutput.ConfigList(32).IndataValue

            ' A stored -1 clears the selection rather than throwing; values below -1, or not below
            ' the item count, go to the Catch.
            Me.cboOutput_1.SelectedIndex = BigConfig_EXPOutput.ConfigList(3).IndataValue
            Me.cboOutput_2.SelectedIndex = BigConfig_EXPOutput.ConfigList(5).IndataValue
            Me.cboOutput_3.SelectedIndex = BigConfig_EXPOutput.ConfigList(7).IndataValue
            Me.cboOutput_4.SelectedIndex = BigConfig_EXPOutput.ConfigList(9).IndataValue
            Me.cboOutput_5.SelectedIndex = BigConfig_EXPOutput.ConfigList(11).IndataValue
            Me.cboOutput_6.SelectedIndex = BigConfig_EXPOutput.ConfigList(13).IndataValue
            Me.cboOutput_7.SelectedIndex = BigConfig_EXPOutput.ConfigList(15).IndataValue
            Me.cboOutput_8.SelectedIndex = BigConfig_EXPOutput.ConfigList(17).IndataValue
            Me.cboOutput_9.SelectedIndex = BigConfig_EXPOutput.ConfigList(19).IndataValue
            Me.cboOutput_10.SelectedIndex = BigConfig_EXPOutput.ConfigList(21).IndataValue
            Me.cboOutput_11.SelectedIndex = BigConfig_EXPOutput.ConfigList(23).IndataValue
            Me.cboOutput_12.SelectedIndex = BigConfig_EXPOutput.ConfigList(25).IndataValue
            Me.cboOutput_13.SelectedIndex = BigConfig_EXPOutput.ConfigList(27).IndataValue
            Me.cboOutput_14.SelectedIndex = BigConfig_EXPOutput.ConfigList(29).IndataValue
            Me.cboOutput_15.SelectedIndex = BigConfig_EXPOutput.ConfigList(31).IndataValue
            Me.cboOutput_16.SelectedIndex = BigConfig_EXPOutput.ConfigList(33).IndataValue
        Catch ex As Exception
            ' An out-of-range stored value or a short table stops the loading at that line.
            ' Controls after it keep their previous selection, this message reports it, and
            ' WriteValue then leaves the table untouched.
            readFailed = True
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the controls back into the table using the same index layout as ReadValue. An
    ''' exception stops the remaining writes, so earlier entries are updated and later ones are not.
    ''' Nothing is written while the last ReadValue stopped partway.
    ''' </summary>
    Private Sub WriteValue()
        ' Guards against overwriting the table with selections that were never loaded from it.
        If readFailed Then Exit Sub
        Try
            ' Writes 1 or 0, so a stored value such as 2, which was read as unchecked, comes back
            ' as 0.
            BigConfig_EXPOutput.ConfigList(0).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            ' A combo box with nothing selected writes -1, which ReadValue later accepts and turns
            ' back into no selection.
            BigConfig_EXPOutput.ConfigList(1).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_EXPOutput.ConfigList(2).IndataValue = Me.cboType_1.SelectedIndex
            BigConfig_EXPOutput.ConfigList(4).IndataValue = Me.cboType_2.SelectedIndex
            BigConfig_EXPOutput.ConfigList(6).IndataValue = Me.cboType_3.SelectedIndex
            BigConfig_EXPOutput.ConfigList(8).IndataValue = Me.cboType_4.SelectedIndex
            BigConfig_EXPOutput.ConfigList(10).IndataValue = Me.cboType_5.SelectedIndex
            BigConfig_EXPOutput.ConfigList(12).IndataValue = Me.cboType_6.SelectedIndex
            BigConfig_EXPOutput.ConfigList(14).IndataValue = Me.cboType_7.SelectedIndex
            BigConfig_EXPOutput.ConfigList(16).IndataValue = Me.cboType_8.SelectedIndex
            BigConfig_EXPOutput.ConfigList(18).IndataValue = Me.cboType_9.SelectedIndex
            BigConfig_EXPOutput.ConfigList(20).IndataValue = Me.cboType_10.SelectedIndex
            BigConfig_EXPOutput.ConfigList(22).IndataValue = Me.cboType_11.SelectedIndex
            BigConfig_EXPOutput.ConfigList(24).IndataValue = Me.cboType_12.SelectedIndex
            BigConfig_EXPOutput.ConfigList(26).IndataValue = Me.cboType_13.SelectedIndex
            BigConfig_EXPOutput.ConfigList(28).IndataValue = Me.cboType_14.SelectedIndex
            BigConfig_EXPOutput.ConfigList(30).IndataValue = Me.cboType_15.SelectedIndex
            BigConfig_EXPOutput.ConfigList(32).IndataValue = Me.cboType_16.SelectedIndex

            BigConfig_EXPOutput.ConfigList(3).IndataValue = Me.cboOutput_1.SelectedIndex
            BigConfig_EXPOutput.ConfigList(5).IndataValue = Me.cboOutput_2.SelectedIndex
            BigConfig_EXPOutput.ConfigList(7).IndataValue = Me.cboOutput_3.SelectedIndex
            BigConfig_EXPOutput.ConfigList(9).IndataValue = Me.cboOutput_4.SelectedIndex
            BigConfig_EXPOutput.ConfigList(11).IndataValue = Me.cboOutput_5.SelectedIndex
            BigConfig_EXPOutput.ConfigList(13).IndataValue = Me.cboOutput_6.SelectedIndex
            BigConfig_EXPOutput.ConfigList(15).IndataValue = Me.cboOutput_7.SelectedIndex
            BigConfig_EXPOutput.ConfigList(17).IndataValue = Me.cboOutput_8.SelectedIndex
            BigConfig_EXPOutput.ConfigList(19).IndataValue = Me.cboOutput_9.SelectedIndex
            BigConfig_EXPOutput.ConfigList(21).IndataValue = Me.cboOutput_10.SelectedIndex
            BigConfig_EXPOutput.ConfigList(23).IndataValue = Me.cboOutput_11.SelectedIndex
            BigConfig_EXPOutput.ConfigList(25).IndataValue = Me.cboOutput_12.SelectedIndex
            BigConfig_EXPOutput.ConfigList(27).IndataValue = Me.cboOutput_13.SelectedIndex
            BigConfig_EXPOutput.ConfigList(29).IndataValue = Me.cboOutput_14.SelectedIndex
            BigConfig_EXPOutput.ConfigList(31).IndataValue = Me.cboOutput_15.SelectedIndex
            BigConfig_EXPOutput.ConfigList(33).IndataValue = Me.cboOutput_16.SelectedIndex
        Catch ex As Exception
            ' Unlike ReadValue's Catch, this does not set readFailed, so later writes are still
            ' attempted.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub


    ''' <summary>
    ''' Public so the captions can be refreshed from outside when the language changes. Any Language
    ''' value other than the two Chinese ones falls through to English. Only CheckBox1 and Label33
    ''' are set here.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.L_Chinese Then
            CheckBox1.Text = "扩展DOUT16(1-16)"
            Label33.Text = "通信失败动作"
        ElseIf Language = _Language.L_TraditionalChinese Then
            CheckBox1.Text = "擴展DOUT16(1-16)"
            Label33.Text = "通信失敗動作"
        Else
            CheckBox1.Text = "Expansion DOUT16(1-16)"
            Label33.Text = "Com Fail"
        End If
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel1 follows the check box. The handler runs only when Checked actually changes, so a
        ' ReadValue that leaves Checked as it was also leaves Panel1's Enabled state as it was.
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Frm_EXPOutput_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        ' Moves keyboard focus to CheckBox1 whenever the pointer enters the form's own surface,
        ' taking it off whichever control held it.
        CheckBox1.Focus()
    End Sub
End Class
