' Edits a block of digital-output settings held in BigConfig_Output: twenty outputs, each with two
' drop-down choices and a free-text note. Load fills the drop-down item lists, sets the caption
' language and calls ReadValue, which copies the table into the controls. WriteValue copies the
' controls back when the form closes, and also when it is re-enabled while ReadValueFlag is False.
' The two methods share readFailed, so a read that stops partway blocks the next write. Empty
' notes show a grey prompt string that the note handlers add and remove, and GetStr filters it out
' before saving.
Imports System.Windows.Forms
Imports System.Drawing
Imports NorleNix.Common
#Region "信号量输出口"
Partial Public Class Frm_Output
    ''' <summary>
    ''' The twenty note boxes in output order. Load builds the array and ReadValue walks it to apply
    ''' the grey prompt, so ReadValue depends on Load having filled it first.
    ''' </summary>
    Dim combs1() As ComboBox
    ' True when the last ReadValue stopped partway, so the controls do not hold the stored values.
    Private readFailed As Boolean
    ''' <summary>
    ''' Re-enabling is where this form syncs with the table. When ReadValueFlag is True, the table
    ''' is reloaded into the controls and any unsaved on-screen edits are dropped. When it is False,
    ''' the on-screen values are pushed into the table. Disabling the form does nothing.
    ''' </summary>
    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing writes back, so edits are kept even if the form is never enabled again; WriteValue
        ' skips it when the last read stopped partway.
        WriteValue()
    End Sub
    Private Sub Frm_Moudle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order of steps in Load matters. Item lists must exist before ReadValue sets
        ' SelectedIndex, because an index at or past a box's item count throws and stops the read.
        combs1 = New ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, _
                                 cboStr_8, cboStr_9, cboStr_10, cboStr_11, cboStr_12, cboStr_13, cboStr_14, _
                                 cboStr_15, cboStr_16, cboStr_17, cboStr_18, cboStr_19, cboStr_20}

        ' These boxes hold the second choice of each output and map to the odd table entries 1, 3,
        ' ... 39. Each gets the Output_10 item list, passed in its _C, _TW and _E forms.
        AddComboItem(ComboBox2, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox4, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox6, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox8, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox10, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox12, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox112, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox115, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox118, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox121, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox30, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox13, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox27, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox14, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox28, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox19, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox29, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox16, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox31, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox21, Output_10_C, Output_10_TW, Output_10_E)


        ' These boxes hold the first choice of each output and map to the even table entries 0, 2,
        ' ... 38. Each gets the OutputType item list. Boxes are listed in the same output order as
        ' in ReadValue and WriteValue.
        AddComboItem(ComboBox1, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox3, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox5, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox7, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox9, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox11, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox111, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox114, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox117, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox120, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox32, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox17, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox24, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox20, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox22, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox15, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox26, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox23, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox25, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox18, OutputType_C, OutputType_TW, OutputType_E)

        Linguister()
        ' This is the first fill of the controls. If it fails, readFailed stays True, and closing
        ' the form then writes nothing back.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Fills every control from BigConfig_Output. Any error is reported once, with the form title,
    ''' in a message box, and sets readFailed.
    ''' </summary>
    Private Sub ReadValue()
        ' Cleared first, so a later successful read lets writes happen again after an earlier
        ' failure.
        readFailed = False
        Try
            ' Output k, counting from 0, uses table entries 2k and 2k+1. Its first box reads entry
            ' 2k here and its second box reads entry 2k+1 below. For example, output 6 maps
            ' ComboBox111 to entry 12 and ComboBox112 to entry 13.
            ComboBox1.SelectedIndex = BigConfig_Output.ConfigList(0).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Output.ConfigList(2).IndataValue
            ComboBox5.SelectedIndex = BigConfig_Output.ConfigList(4).IndataValue
            ComboBox7.SelectedIndex = BigConfig_Output.ConfigList(6).IndataValue
            ComboBox9.SelectedIndex = BigConfig_Output.ConfigList(8).IndataValue
            ComboBox11.SelectedIndex = BigConfig_Output.ConfigList(10).IndataValue
            ComboBox111.SelectedIndex = BigConfig_Output.ConfigList(12).IndataValue
            ComboBox114.SelectedIndex = BigConfig_Output.ConfigList(14).IndataValue
            ComboBox117.SelectedIndex = BigConfig_Output.ConfigList(16).IndataValue
            ComboBox120.SelectedIndex = BigConfig_Output.ConfigList(18).IndataValue
            ComboBox32.SelectedIndex = BigConfig_Output.ConfigList(20).IndataValue
            ComboBox17.SelectedIndex = BigConfig_Output.ConfigList(22).IndataValue
            ComboBox24.SelectedIndex = BigConfig_Output.ConfigList(24).IndataValue
            ComboBox20.SelectedIndex = BigConfig_Output.ConfigList(26).IndataValue
            ComboBox22.SelectedIndex = BigConfig_Output.ConfigList(28).IndataValue
            ComboBox15.SelectedIndex = BigConfig_Output.ConfigList(30).IndataValue
            ComboBox26.SelectedIndex = BigConfig_Output.ConfigList(32).IndataValue
            ComboBox23.SelectedIndex = BigConfig_Output.ConfigList(34).IndataValue
            ComboBox25.SelectedIndex = BigConfig_Output.ConfigList(36).IndataValue
            ComboBox18.SelectedIndex = BigConfig_Output.ConfigList(38).IndataValue

            ' A stored value that is not a valid item index for its box makes the assignment
            ' throw. The rest of the Try is then skipped, notes included, the message box appears
            ' and WriteValue leaves the table untouched.
            ComboBox2.SelectedIndex = BigConfig_Output.ConfigList(1).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Output.ConfigList(3).IndataValue
            ComboBox6.SelectedIndex = BigConfig_Output.ConfigList(5).IndataValue
            ComboBox8.SelectedIndex = BigConfig_Output.ConfigList(7).IndataValue
            ComboBox10.SelectedIndex = BigConfig_Output.ConfigList(9).IndataValue
            ComboBox12.SelectedIndex = BigConfig_Output.ConfigList(11).IndataValue
            ComboBox112.SelectedIndex = BigConfig_Output.ConfigList(13).IndataValue
            ComboBox115.SelectedIndex = BigConfig_Output.ConfigList(15).IndataValue
            ComboBox118.SelectedIndex = BigConfig_Output.ConfigList(17).IndataValue
            ComboBox121.SelectedIndex = BigConfig_Output.ConfigList(19).IndataValue
            ComboBox30.SelectedIndex = BigConfig_Output.ConfigList(21).IndataValue
            ComboBox13.SelectedIndex = BigConfig_Output.ConfigList(23).IndataValue
            ComboBox27.SelectedIndex = BigConfig_Output.ConfigList(25).IndataValue
            ComboBox14.SelectedIndex = BigConfig_Output.ConfigList(27).IndataValue
            ComboBox28.SelectedIndex = BigConfig_Output.ConfigList(29).IndataValue
            ComboBox19.SelectedIndex = BigConfig_Output.ConfigList(31).IndataValue
            ComboBox29.SelectedIndex = BigConfig_Output.ConfigList(33).IndataValue
            ComboBox16.SelectedIndex = BigConfig_Output.ConfigList(35).IndataValue
            ComboBox31.SelectedIndex = BigConfig_Output.ConfigList(37).IndataValue
            ComboBox21.SelectedIndex = BigConfig_Output.ConfigList(39).IndataValue

            ' Each note takes ten entries, starting at entry 106, so note n starts at 106 +
            ' 10*(n-1). Note 5 starts at 146, and note 20 covers entries 296 to 305, which lie
            ' after the forty choice entries.
            cboStr_1.Text = stringFromConfig(BigConfig_Output, 106, 10, False)
            cboStr_2.Text = stringFromConfig(BigConfig_Output, 116, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_Output, 126, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_Output, 136, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_Output, 146, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_Output, 156, 10, False)
            cboStr_7.Text = stringFromConfig(BigConfig_Output, 166, 10, False)
            cboStr_8.Text = stringFromConfig(BigConfig_Output, 176, 10, False)
            cboStr_9.Text = stringFromConfig(BigConfig_Output, 186, 10, False)
            cboStr_10.Text = stringFromConfig(BigConfig_Output, 196, 10, False)
            cboStr_11.Text = stringFromConfig(BigConfig_Output, 206, 10, False)
            cboStr_12.Text = stringFromConfig(BigConfig_Output, 216, 10, False)
            cboStr_13.Text = stringFromConfig(BigConfig_Output, 226, 10, False)
            cboStr_14.Text = stringFromConfig(BigConfig_Output, 236, 10, False)
            cboStr_15.Text = stringFromConfig(BigConfig_Output, 246, 10, False)
            cboStr_16.Text = stringFromConfig(BigConfig_Output, 256, 10, False)
            cboStr_17.Text = stringFromConfig(BigConfig_Output, 266, 10, False)
            cboStr_18.Text = stringFromConfig(BigConfig_Output, 276, 10, False)
            cboStr_19.Text = stringFromConfig(BigConfig_Output, 286, 10, False)
            cboStr_20.Text = stringFromConfig(BigConfig_Output, 296, 10, False)

            Dim combo As ComboBox
            ' A note that is empty or only whitespace is replaced by the prompt in the current
            ' language and drawn grey (124,124,124). Any other text is drawn black. LostFocus
            ' applies the same rule after the user edits a note.
            For Each combo In combs1
                If Len(Trim(combo.Text)) = 0 Then
                    combo.Text = Info(info_Text.输出口备注显示字符串)
                    combo.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    combo.ForeColor = Color.Black
                End If
            Next
        Catch ex As Exception
            ' The message names only the form and the method, not the entry or box whose value
            ' failed.
            readFailed = True
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the controls back into BigConfig_Output, using the same layout as ReadValue. If an
    ''' exception occurs, the entries before it stay written and the later ones keep their old
    ''' values. Nothing is written while the last ReadValue stopped partway, as the controls then
    ''' do not hold the stored values.
    ''' </summary>
    Private Sub WriteValue()
        If readFailed Then Exit Sub
        Try
            ' This is the ReadValue mapping in reverse. A box with no selection has SelectedIndex
            ' -1, and that value is stored as it is.
            BigConfig_Output.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Output.ConfigList(2).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Output.ConfigList(4).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Output.ConfigList(6).IndataValue = ComboBox7.SelectedIndex
            BigConfig_Output.ConfigList(8).IndataValue = ComboBox9.SelectedIndex
            BigConfig_Output.ConfigList(10).IndataValue = ComboBox11.SelectedIndex
            BigConfig_Output.ConfigList(12).IndataValue = ComboBox111.SelectedIndex
            BigConfig_Output.ConfigList(14).IndataValue = ComboBox114.SelectedIndex
            BigConfig_Output.ConfigList(16).IndataValue = ComboBox117.SelectedIndex
            BigConfig_Output.ConfigList(18).IndataValue = ComboBox120.SelectedIndex
            BigConfig_Output.ConfigList(20).IndataValue = ComboBox32.SelectedIndex
            BigConfig_Output.ConfigList(22).IndataValue = ComboBox17.SelectedIndex
            BigConfig_Output.ConfigList(24).IndataValue = ComboBox24.SelectedIndex
            BigConfig_Output.ConfigList(26).IndataValue = ComboBox20.SelectedIndex
            BigConfig_Output.ConfigList(28).IndataValue = ComboBox22.SelectedIndex
            BigConfig_Output.ConfigList(30).IndataValue = ComboBox15.SelectedIndex
            BigConfig_Output.ConfigList(32).IndataValue = ComboBox26.SelectedIndex
            BigConfig_Output.ConfigList(34).IndataValue = ComboBox23.SelectedIndex
            BigConfig_Output.ConfigList(36).IndataValue = ComboBox25.SelectedIndex
            BigConfig_Output.ConfigList(38).IndataValue = ComboBox18.SelectedIndex

            BigConfig_Output.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Output.ConfigList(3).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Output.ConfigList(5).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Output.ConfigList(7).IndataValue = ComboBox8.SelectedIndex
            BigConfig_Output.ConfigList(9).IndataValue = ComboBox10.SelectedIndex
            BigConfig_Output.ConfigList(11).IndataValue = ComboBox12.SelectedIndex
            BigConfig_Output.ConfigList(13).IndataValue = ComboBox112.SelectedIndex
            BigConfig_Output.ConfigList(15).IndataValue = ComboBox115.SelectedIndex
            BigConfig_Output.ConfigList(17).IndataValue = ComboBox118.SelectedIndex
            BigConfig_Output.ConfigList(19).IndataValue = ComboBox121.SelectedIndex
            BigConfig_Output.ConfigList(21).IndataValue = ComboBox30.SelectedIndex
            BigConfig_Output.ConfigList(23).IndataValue = ComboBox13.SelectedIndex
            BigConfig_Output.ConfigList(25).IndataValue = ComboBox27.SelectedIndex
            BigConfig_Output.ConfigList(27).IndataValue = ComboBox14.SelectedIndex
            BigConfig_Output.ConfigList(29).IndataValue = ComboBox28.SelectedIndex
            BigConfig_Output.ConfigList(31).IndataValue = ComboBox19.SelectedIndex
            BigConfig_Output.ConfigList(33).IndataValue = ComboBox29.SelectedIndex
            BigConfig_Output.ConfigList(35).IndataValue = ComboBox16.SelectedIndex
            BigConfig_Output.ConfigList(37).IndataValue = ComboBox31.SelectedIndex
            BigConfig_Output.ConfigList(39).IndataValue = ComboBox21.SelectedIndex

            ' GetStr first turns the prompt back into an empty string, so a blank note is saved
            ' empty rather than as the prompt text. Each note goes back to the same ten-entry slot
            ' it was read from.
            string2Config(GetStr(cboStr_1.Text), BigConfig_Output, 106, 10)
            string2Config(GetStr(cboStr_2.Text), BigConfig_Output, 116, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_Output, 126, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_Output, 136, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_Output, 146, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_Output, 156, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_Output, 166, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_Output, 176, 10)
            string2Config(GetStr(cboStr_9.Text), BigConfig_Output, 186, 10)
            string2Config(GetStr(cboStr_10.Text), BigConfig_Output, 196, 10)
            string2Config(GetStr(cboStr_11.Text), BigConfig_Output, 206, 10)
            string2Config(GetStr(cboStr_12.Text), BigConfig_Output, 216, 10)
            string2Config(GetStr(cboStr_13.Text), BigConfig_Output, 226, 10)
            string2Config(GetStr(cboStr_14.Text), BigConfig_Output, 236, 10)
            string2Config(GetStr(cboStr_15.Text), BigConfig_Output, 246, 10)
            string2Config(GetStr(cboStr_16.Text), BigConfig_Output, 256, 10)
            string2Config(GetStr(cboStr_17.Text), BigConfig_Output, 266, 10)
            string2Config(GetStr(cboStr_18.Text), BigConfig_Output, 276, 10)
            string2Config(GetStr(cboStr_19.Text), BigConfig_Output, 286, 10)
            string2Config(GetStr(cboStr_20.Text), BigConfig_Output, 296, 10)

        Catch ex As Exception
            ' Entries written before the failing line keep their new values, because nothing here
            ' rolls them back.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Compares the text against the prompt from all three language tables, not only the current
    ''' one. A prompt left on screen therefore still maps to empty after Language has changed. Any
    ''' other text is returned unchanged, including whitespace-only text that has not yet been
    ''' replaced on LostFocus.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If (tempStr = info_Text_C(info_Text.输出口备注显示字符串)) Or (tempStr = info_Text_TW(info_Text.输出口备注显示字符串)) Or (tempStr = info_Text_E(info_Text.输出口备注显示字符串)) Then
            GetStr = ""
        Else
            GetStr = tempStr
        End If
    End Function
    ''' <summary>
    ''' Only GroupBox1's caption is set here. Any Language value other than _Language.中文 and
    ''' _Language.繁体 falls through to the English caption.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.中文 Then
            GroupBox1.Text = "开关量输出口设置"
        ElseIf Language = _Language.繁体 Then
            GroupBox1.Text = "開關量輸出口設置"
        Else
            GroupBox1.Text = "Digital Output"
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all twenty note boxes through sender. Clicking a box that shows the
    ''' prompt clears it and switches the text to black, so the user types into an empty field. A
    ''' box with real text is left alone. Only the prompt for the current language is recognised
    ''' here.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_1.MouseClick, cboStr_2.MouseClick, cboStr_3.MouseClick, cboStr_4.MouseClick, cboStr_5.MouseClick, cboStr_6.MouseClick, cboStr_7.MouseClick, cboStr_8.MouseClick, cboStr_9.MouseClick, cboStr_10.MouseClick, cboStr_11.MouseClick, cboStr_12.MouseClick, cboStr_13.MouseClick, cboStr_14.MouseClick, cboStr_15.MouseClick, cboStr_16.MouseClick, cboStr_17.MouseClick, cboStr_18.MouseClick, cboStr_19.MouseClick, cboStr_20.MouseClick
        Dim objTmp As ComboBox = sender
        If objTmp.Text = Info(info_Text.输出口备注显示字符串) Then
            objTmp.Text = ""
            objTmp.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Typed text goes through ChkTxtMaxByte_UTF8 with a limit of 20, measured as UTF-8 bytes. The
    ''' prompt itself is not passed to that check, so setting it in ReadValue or LostFocus triggers
    ''' no limit handling. Setting Text from code also raises this event.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_2.TextChanged, cboStr_3.TextChanged, cboStr_4.TextChanged, cboStr_5.TextChanged, cboStr_6.TextChanged, cboStr_7.TextChanged, cboStr_8.TextChanged, cboStr_9.TextChanged, cboStr_10.TextChanged, cboStr_11.TextChanged, cboStr_12.TextChanged, cboStr_13.TextChanged, cboStr_14.TextChanged, cboStr_15.TextChanged, cboStr_16.TextChanged, cboStr_17.TextChanged, cboStr_18.TextChanged, cboStr_19.TextChanged, cboStr_20.TextChanged
        Dim objTmp As ComboBox = sender
        If objTmp.Text <> Info(info_Text.输出口备注显示字符串) Then
            ChkTxtMaxByte_UTF8(sender, 20)
        End If
    End Sub

    ''' <summary>
    ''' Restores the grey prompt when the user leaves a note empty or only whitespace, matching what
    ''' ReadValue does on load. An emptied note thus shows the prompt again once focus moves away,
    ''' and GetStr saves it as empty.
    ''' </summary>
    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.LostFocus, cboStr_2.LostFocus, cboStr_3.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_6.LostFocus, cboStr_7.LostFocus, cboStr_8.LostFocus, cboStr_9.LostFocus, cboStr_10.LostFocus, cboStr_11.LostFocus, cboStr_12.LostFocus, cboStr_13.LostFocus, cboStr_14.LostFocus, cboStr_15.LostFocus, cboStr_16.LostFocus, cboStr_17.LostFocus, cboStr_18.LostFocus, cboStr_19.LostFocus, cboStr_20.LostFocus
        Dim objTmp As ComboBox = sender
        If Len(Trim(objTmp.Text)) = 0 Then
            objTmp.Text = Info(info_Text.输出口备注显示字符串)
            objTmp.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            objTmp.ForeColor = Color.Black
        End If
    End Sub

    Private Sub cboStr_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStr_1.SelectedIndexChanged

    End Sub
End Class
#End Region
