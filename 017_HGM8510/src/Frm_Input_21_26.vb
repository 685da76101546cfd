' Edits the settings of six digital inputs, numbered 21 to 26, each stored in a 15-entry block of
' BigConfig_Input.ConfigList starting at 300: function, InputAv, range, action, delay, then a
' ten-entry text. ReadValue copies those entries into the controls and WriteValue copies the
' controls back; Load, EnabledChanged and FormClosed decide when each runs. Every change of an
' input's function combo goes through JC_ITEM. JC_ITEM rejects a function already taken by inputs
' 1 to 20 in the same list or by another input on this form. Timer1 enables or disables each
' input's group box from a value in BigConfig_Sensor.
Imports NorleNix.Common

Friend Class Frm_Input_21_26
    ''' <summary>
    ''' The six text combos for inputs 21 to 26, in input order; ReadValue loops over them to show
    ''' the placeholder in place of empty text.
    ''' </summary>
    Private combs1() As ComboBox
    ''' <summary>
    ''' True only while ReadValue is filling the controls; JC_ITEM reads it to skip the on-form
    ''' duplicate check during loading.
    ''' </summary>
    Private readingValues As Boolean

    ''' <summary>
    ''' Each time the form becomes enabled again, ReadValueFlag chooses the direction: reload the
    ''' controls from the config list, or push the controls into it.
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
    ''' <summary>
    ''' Closing the form saves the controls into the config list.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' Order matters: the combos must hold their items before ReadValue sets SelectedIndex, and
    ''' combs1 must exist before ReadValue loops over it.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Built here rather than at the field, so the array holds the controls the designer has
        ' already created.
        combs1 = New ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6}
        AddComboItem(cboInput_1, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_2, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_3, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_4, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_5, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_6, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInputAv_1, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_2, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_3, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_4, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_5, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_6, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboAction_1, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_2, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_3, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_4, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_5, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_6, Action_C, Action_TW, Action_E)
        AddComboItem(cboInputRanage_1, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_2, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_3, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_4, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_5, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_6, InputRanage_C, InputRanage_TW, InputRanage_E)
        ' Sets the group boxes' enabled state at once, instead of waiting for the timer's first
        ' tick.
        Timer1_Tick(Nothing, Nothing)
        Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' Loads one input after another from its block. For input 22 the block starts at 315, so its
    ''' function index is at 315, its delay at 319 and its text at 320.
    ''' </summary>
    Private Sub ReadValue()
        ' Setting SelectedIndex below raises SelectedIndexChanged and so calls JC_ITEM. While this
        ' flag is set, JC_ITEM does not compare the combos with each other, since some of them may
        ' still show earlier values.
        readingValues = True
        Try
            ' Setting the trackbar also raises ValueChanged, which refreshes its seconds label. A
            ' stored value outside the trackbar's Minimum and Maximum throws, and every assignment
            ' after that one is skipped.
            TrackBar1.Value = BigConfig_Input.ConfigList(304).IndataValue
            TrackBar2.Value = BigConfig_Input.ConfigList(319).IndataValue
            TrackBar3.Value = BigConfig_Input.ConfigList(334).IndataValue
            TrackBar4.Value = BigConfig_Input.ConfigList(349).IndataValue
            TrackBar5.Value = BigConfig_Input.ConfigList(364).IndataValue
            TrackBar6.Value = BigConfig_Input.ConfigList(379).IndataValue

            ' A stored value outside the combo's item range also throws, and the catch block then
            ' ends the load.
            cboInput_1.SelectedIndex = BigConfig_Input.ConfigList(300).IndataValue
            cboInput_2.SelectedIndex = BigConfig_Input.ConfigList(315).IndataValue
            cboInput_3.SelectedIndex = BigConfig_Input.ConfigList(330).IndataValue
            cboInput_4.SelectedIndex = BigConfig_Input.ConfigList(345).IndataValue
            cboInput_5.SelectedIndex = BigConfig_Input.ConfigList(360).IndataValue
            cboInput_6.SelectedIndex = BigConfig_Input.ConfigList(375).IndataValue

            cboInputAv_1.SelectedIndex = BigConfig_Input.ConfigList(301).IndataValue
            cboInputAv_2.SelectedIndex = BigConfig_Input.ConfigList(316).IndataValue
            cboInputAv_3.SelectedIndex = BigConfig_Input.ConfigList(331).IndataValue
            cboInputAv_4.SelectedIndex = BigConfig_Input.ConfigList(346).IndataValue
            cboInputAv_5.SelectedIndex = BigConfig_Input.ConfigList(361).IndataValue
            cboInputAv_6.SelectedIndex = BigConfig_Input.ConfigList(376).IndataValue

            cboAction_1.SelectedIndex = BigConfig_Input.ConfigList(303).IndataValue
            cboAction_2.SelectedIndex = BigConfig_Input.ConfigList(318).IndataValue
            cboAction_3.SelectedIndex = BigConfig_Input.ConfigList(333).IndataValue
            cboAction_4.SelectedIndex = BigConfig_Input.ConfigList(348).IndataValue
            cboAction_5.SelectedIndex = BigConfig_Input.ConfigList(363).IndataValue
            cboAction_6.SelectedIndex = BigConfig_Input.ConfigList(378).IndataValue

            cboInputRanage_1.SelectedIndex = BigConfig_Input.ConfigList(302).IndataValue
            cboInputRanage_2.SelectedIndex = BigConfig_Input.ConfigList(317).IndataValue
            cboInputRanage_3.SelectedIndex = BigConfig_Input.ConfigList(332).IndataValue
            cboInputRanage_4.SelectedIndex = BigConfig_Input.ConfigList(347).IndataValue
            cboInputRanage_5.SelectedIndex = BigConfig_Input.ConfigList(362).IndataValue
            cboInputRanage_6.SelectedIndex = BigConfig_Input.ConfigList(377).IndataValue

            ' The text is rebuilt from the ten config entries that follow the delay entry of each
            ' block.
            cboStr_1.Text = stringFromConfig(BigConfig_Input, 305, 10, False)
            cboStr_2.Text = stringFromConfig(BigConfig_Input, 320, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_Input, 335, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_Input, 350, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_Input, 365, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_Input, 380, 10, False)
            ' An empty or whitespace-only text is replaced by the grey placeholder prompt; any
            ' real text is shown in black.
            For Each ss1 As ComboBox In combs1
                If Len(Trim(ss1.Text)) = 0 Then
                    ss1.Text = Info(info_Text.输入显示内容)
                    ss1.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    ss1.ForeColor = Color.Black
                End If
            Next
        Catch ex As Exception
            ' Shows the form caption with a generic message; the settings already assigned stay in
            ' the controls.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        Finally
            ' Runs even after an exception, so JC_ITEM's on-form check is never left switched off.
            readingValues = False
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue with the same entry numbers. A combo with no selection stores -1. The text
    ''' combos are not written back here.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Input.ConfigList(304).IndataValue = TrackBar1.Value
            BigConfig_Input.ConfigList(319).IndataValue = TrackBar2.Value
            BigConfig_Input.ConfigList(334).IndataValue = TrackBar3.Value
            BigConfig_Input.ConfigList(349).IndataValue = TrackBar4.Value
            BigConfig_Input.ConfigList(364).IndataValue = TrackBar5.Value
            BigConfig_Input.ConfigList(379).IndataValue = TrackBar6.Value

            BigConfig_Input.ConfigList(300).IndataValue = cboInput_1.SelectedIndex
            BigConfig_Input.ConfigList(315).IndataValue = cboInput_2.SelectedIndex
            BigConfig_Input.ConfigList(330).IndataValue = cboInput_3.SelectedIndex
            BigConfig_Input.ConfigList(345).IndataValue = cboInput_4.SelectedIndex
            BigConfig_Input.ConfigList(360).IndataValue = cboInput_5.SelectedIndex
            BigConfig_Input.ConfigList(375).IndataValue = cboInput_6.SelectedIndex

            BigConfig_Input.ConfigList(301).IndataValue = cboInputAv_1.SelectedIndex
            BigConfig_Input.ConfigList(316).IndataValue = cboInputAv_2.SelectedIndex
            BigConfig_Input.ConfigList(331).IndataValue = cboInputAv_3.SelectedIndex
            BigConfig_Input.ConfigList(346).IndataValue = cboInputAv_4.SelectedIndex
            BigConfig_Input.ConfigList(361).IndataValue = cboInputAv_5.SelectedIndex
            BigConfig_Input.ConfigList(376).IndataValue = cboInputAv_6.SelectedIndex

            BigConfig_Input.ConfigList(303).IndataValue = cboAction_1.SelectedIndex
            BigConfig_Input.ConfigList(318).IndataValue = cboAction_2.SelectedIndex
            BigConfig_Input.ConfigList(333).IndataValue = cboAction_3.SelectedIndex
            BigConfig_Input.ConfigList(348).IndataValue = cboAction_4.SelectedIndex
            BigConfig_Input.ConfigList(363).IndataValue = cboAction_5.SelectedIndex
            BigConfig_Input.ConfigList(378).IndataValue = cboAction_6.SelectedIndex

            BigConfig_Input.ConfigList(302).IndataValue = cboInputRanage_1.SelectedIndex
            BigConfig_Input.ConfigList(317).IndataValue = cboInputRanage_2.SelectedIndex
            BigConfig_Input.ConfigList(332).IndataValue = cboInputRanage_3.SelectedIndex
            BigConfig_Input.ConfigList(347).IndataValue = cboInputRanage_4.SelectedIndex
            BigConfig_Input.ConfigList(362).IndataValue = cboInputRanage_5.SelectedIndex
            BigConfig_Input.ConfigList(377).IndataValue = cboInputRanage_6.SelectedIndex
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string when the text equals entry 47 of any of the three language tables,
    ''' and otherwise returns the text unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = info_Text_C(47) Or tempStr = info_Text_TW(47) Or tempStr = info_Text_E(47) Then
            Return ""
        End If
        Return tempStr
    End Function
    ''' <summary>
    ''' Sets the group title and the six delay captions for the current language. Any language other
    ''' than C or TW falls back to English.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.C Then     'chinese
            _Frame2_16.Text = "开关量输入口设置(21-26)"   '开关量输入口设置
            lblDelay_1.Text = "延时"
            lblDelay_2.Text = "延时"
            lblDelay_3.Text = "延时"
            lblDelay_4.Text = "延时"
            lblDelay_5.Text = "延时"
            lblDelay_6.Text = "延时"
        ElseIf Language = _Language.TW Then
            _Frame2_16.Text = "開關量輸入口設置(21-26)"   '开关量输入口设置
            lblDelay_1.Text = "延時"
            lblDelay_2.Text = "延時"
            lblDelay_3.Text = "延時"
            lblDelay_4.Text = "延時"
            lblDelay_5.Text = "延時"
            lblDelay_6.Text = "延時"
        Else
            _Frame2_16.Text = "Digital Input(21-26)"   'Digital Input
            lblDelay_1.Text = "Delay"
            lblDelay_2.Text = "Delay"
            lblDelay_3.Text = "Delay"
            lblDelay_4.Text = "Delay"
            lblDelay_5.Text = "Delay"
            lblDelay_6.Text = "Delay"
        End If
    End Sub
#Region "----入口设置--21-----"
    ''' <summary>
    ''' Each input's function handler first validates the choice, then hides that input's delay,
    ''' text, range and action controls, whatever index was chosen.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)
        lblDelay_1.Visible = False
        Label19.Visible = False
        TrackBar1.Visible = False
        cboStr_1.Visible = False
        cboInputRanage_1.Visible = False
        cboAction_1.Visible = False
        Label18.Visible = False

    End Sub
#End Region
#Region "----入口设置--22-----"
    Private Sub cboInput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_2.SelectedIndexChanged
        JC_ITEM(cboInput_2)
        lblDelay_2.Visible = False
        Label3.Visible = False
        TrackBar2.Visible = False
        cboStr_2.Visible = False
        cboInputRanage_2.Visible = False
        cboAction_2.Visible = False
        Label20.Visible = False
    End Sub
#End Region
#Region "----入口设置--23-----"
    Private Sub cboInput_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_3.SelectedIndexChanged
        JC_ITEM(cboInput_3)
        lblDelay_3.Visible = False
        Label5.Visible = False
        TrackBar3.Visible = False
        cboStr_3.Visible = False
        cboInputRanage_3.Visible = False
        cboAction_3.Visible = False
        Label21.Visible = False
    End Sub
#End Region
#Region "----入口设置--24-----"
    Private Sub cboInput_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_4.SelectedIndexChanged
        JC_ITEM(cboInput_4)
        lblDelay_4.Visible = False
        Label7.Visible = False
        TrackBar4.Visible = False
        cboStr_4.Visible = False
        cboInputRanage_4.Visible = False
        cboAction_4.Visible = False
        Label22.Visible = False
    End Sub
#End Region
#Region "----入口设置--25-----"
    Private Sub cboInput_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_5.SelectedIndexChanged
        JC_ITEM(cboInput_5)
        lblDelay_5.Visible = False
        Label9.Visible = False
        TrackBar5.Visible = False
        cboStr_5.Visible = False
        cboInputRanage_5.Visible = False
        cboAction_5.Visible = False
        Label23.Visible = False
    End Sub
#End Region
    ''' <summary>
    ''' Validates the function index just chosen in ComBox1 and falls back to the last accepted
    ''' index (kept in Tag) when it is a duplicate. Index 0 is never treated as a duplicate.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim ComBox() As ComboBox = {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6}

        ' Function indices of inputs 1 to 20, read from the first entry of each 15-entry block: 0,
        ' 15, and so on up to 285.
        Dim a(19) As Integer
        For I As Integer = 0 To 19
            a(I) = BigConfig_Input.ConfigList(15 * I).IndataValue
        Next

        ' The position of ComBox1 among the six combos (0 to 5). It is used only so the combo is
        ' not compared with itself in the second loop.
        Dim s1 As Byte
        For s1 = 0 To ComBox.Length - 1
            If ComBox1 Is ComBox(s1) Then
                Exit For
            End If
        Next

        ' Checks against inputs 1 to 20. For example, if cboInput_3 is set to 5 while entry 45
        ' holds 5, the warning names input 4 (k = 3, plus 1). This check also runs during
        ' ReadValue.
        For k As Integer = 0 To 19
            If ComBox1.SelectedIndex = a(k) AndAlso ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & k + 1, MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ' Putting the old index back raises SelectedIndexChanged again, so JC_ITEM runs
                ' once more with that value. If nothing has been accepted yet, Tag is Nothing and
                ' converts to 0.
                ComBox1.SelectedIndex = ComBox1.Tag
                Exit Sub
            End If
        Next

        ' Checks against the other combos on this form. For example, if cboInput_2 picks 7 while
        ' cboInput_5 already shows 7, k1 is 4 and the warning names input 25.
        Dim k1 As Byte
        For k1 = 0 To ComBox.Length - 1
            ' The readingValues test keeps ReadValue from rejecting a stored value only because a
            ' later combo has not been loaded yet.
            If s1 <> k1 AndAlso Not readingValues AndAlso ComBox1.SelectedIndex = ComBox(k1).SelectedIndex AndAlso ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & k1 + 21, MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ComBox1.SelectedIndex = ComBox1.Tag
                Exit Sub
            End If
        Next
        ' Only a value that passed both checks becomes the fallback for the next rejection.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub
#Region"----滚动条---"
    ''' <summary>
    ''' Each trackbar counts tenths of a second; a value of 25 shows as "2.5s". ValueChanged is
    ''' handled as well, so values set by ReadValue also update the label.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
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
        Label4.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub
#End Region
    ''' <summary>
    ''' Clicking a text combo that shows the placeholder clears it and switches to black, so the
    ''' user types into an empty box.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_6.MouseClick, cboStr_5.MouseClick, cboStr_4.MouseClick, cboStr_3.MouseClick, cboStr_2.MouseClick, cboStr_1.MouseClick
        Dim cbo As ComboBox = sender
        If cbo.Text = Info(info_Text.输入显示内容) Then
            cbo.Text = ""
            cbo.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The placeholder is skipped, so only user text is passed to ChkTxtMaxByte_UTF8 with a limit
    ''' of 20.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_2.TextChanged, cboStr_3.TextChanged, cboStr_4.TextChanged, cboStr_5.TextChanged, cboStr_6.TextChanged
        Dim cbo As ComboBox = sender
        If cbo.Text <> Info(info_Text.输入显示内容) Then
            ChkTxtMaxByte_UTF8(sender, 20)
        End If
    End Sub

    ''' <summary>
    ''' Moving the mouse onto the form gives the focus to CheckBox1. A text combo that held the
    ''' focus then runs its LostFocus handler.
    ''' </summary>
    Private Sub Frm_Input_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current position keeps the scrollable form from jumping to a control when that
    ''' control receives the focus.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function

    ''' <summary>
    ''' Leaving a text combo empty or blank puts the grey placeholder back, the same rule ReadValue
    ''' applies when it loads the text.
    ''' </summary>
    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles cboStr_1.LostFocus, cboStr_2.LostFocus, cboStr_3.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_6.LostFocus
        Dim txt As ComboBox = sender
        If Len(Trim(txt.Text)) = 0 Then
            txt.Text = Info(info_Text.输入显示内容)
            txt.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            txt.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Same as the handlers for inputs 21 to 25, for input 26.
    ''' </summary>
    Private Sub cboInput_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_6.SelectedIndexChanged
        JC_ITEM(cboInput_6)

        lblDelay_6.Visible = False
        Label4.Visible = False
        TrackBar6.Visible = False
        cboStr_6.Visible = False
        cboInputRanage_6.Visible = False
        cboAction_6.Visible = False
        Label2.Visible = False
    End Sub
    ''' <summary>
    ''' Each group box is enabled only while its sensor config entry equals 4, and is disabled for
    ''' any other value. The entries map 0 to GroupBox1, 57 to GroupBox3, 106 to GroupBox4, 159 to
    ''' GroupBox5, 208 to GroupBox6 and 257 to GroupBox2.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If BigConfig_Sensor.ConfigList(0).IndataValue = 4 Then
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If
        If BigConfig_Sensor.ConfigList(57).IndataValue = 4 Then
            GroupBox3.Enabled = True
        Else
            GroupBox3.Enabled = False
        End If
        If BigConfig_Sensor.ConfigList(106).IndataValue = 4 Then
            GroupBox4.Enabled = True
        Else
            GroupBox4.Enabled = False
        End If
        If BigConfig_Sensor.ConfigList(159).IndataValue = 4 Then
            GroupBox5.Enabled = True
        Else
            GroupBox5.Enabled = False
        End If
        If BigConfig_Sensor.ConfigList(208).IndataValue = 4 Then
            GroupBox6.Enabled = True
        Else
            GroupBox6.Enabled = False
        End If
        If BigConfig_Sensor.ConfigList(257).IndataValue = 4 Then
            GroupBox2.Enabled = True
        Else
            GroupBox2.Enabled = False
        End If
    End Sub
End Class
