' Edits the settings of ten inputs stored in BigConfig_Input. Input n owns fifteen consecutive
' ConfigList entries starting at 15*(n-1): function, InputAv, range, action, delay, then ten
' entries of display text. Load fills the combo lists and labels and then runs ReadValue to copy
' those entries into the controls. Each later enable runs ReadValue or WriteValue according to
' ReadValueFlag, and closing writes the controls back unless the last read failed. Changing a
' function box runs JC_ITEM, which rejects a function index already in use, and then that box's
' handler shows or hides the input's detail controls.
Imports NorleNix
Imports NorleNix.Common

Partial Class Frm_Input_1_10

    ''' <summary>
    ''' The ten display-text boxes in input order. ReadValue walks this array to apply the grey
    ''' prompt, so Load must build it before its ReadValue call.
    ''' </summary>
    Private combs1() As ComboBox

    ''' <summary>
    ''' True when the last ReadValue stopped partway, so the controls do not hold the stored values.
    ''' </summary>
    Private readFailed As Boolean

    ''' <summary>
    ''' Runs only when the form becomes enabled; disabling does nothing. ReadValueFlag, which is set
    ''' outside this file, picks the direction: True reloads the controls from BigConfig_Input and
    ''' False copies the controls into it.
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

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing writes back, so edits made since the last enable are kept, unless the last read
        ' stopped partway and the controls do not hold the stored values.
        If Not readFailed Then WriteValue()
    End Sub

    ''' <summary>
    ''' The order matters. The item lists must exist before ReadValue sets SelectedIndex, because an
    ''' index at or beyond the item count throws. combs1 must also exist before ReadValue's prompt
    ''' loop walks it.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        combs1 = New System.Windows.Forms.ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, cboStr_8, cboStr_9, cboStr_10}

        ' Each function box gets the same three language lists. The stored values are item indices
        ' into whichever list is shown, so all three lists must keep the same item order.
        AddComboItem(cboInput_1, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_2, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_3, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_4, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_5, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_6, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_7, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_8, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_9, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_10, Input_10_C, Input_10_TW, Input_10_E)

        AddComboItem(cboInputAv_1, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_2, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_3, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_4, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_5, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_6, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_7, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_8, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_9, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_10, InputAv_C, InputAv_TW, InputAv_E)

        ' Action boxes load from offset 3 of each block, and range boxes below load from offset 2,
        ' although they are filled in the opposite order here.
        AddComboItem(cboAction_1, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_2, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_3, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_4, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_5, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_6, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_7, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_8, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_9, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_10, Action_C, Action_TW, Action_E)

        AddComboItem(cboInputRanage_1, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_2, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_3, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_4, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_5, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_6, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_7, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_8, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_9, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_10, InputRanage_C, InputRanage_TW, InputRanage_E)

        ' Labels are set before the values load. Trackbar value labels need no call here, because
        ' ReadValue's Value assignments raise ValueChanged, which writes them.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies each input's fifteen-entry block into its controls, group by group. For example,
    ''' input 3 starts at 30: function at 30, InputAv at 31, range at 32, action at 33, delay at 34
    ''' and text at 35 to 44. Any exception ends the copy with the remaining controls still holding
    ''' their earlier contents, and readFailed records this.
    ''' </summary>
    Private Sub ReadValue()
        ' Cleared on every read, so a single successful reload re-enables the write-back on close.
        readFailed = False

        Try

            ' The delay sits at offset 4 of each block, so input 10's delay is at 135 + 4 = 139.
            ' TrackBar.Value throws ArgumentOutOfRangeException for a value outside
            ' Minimum..Maximum. Because the trackbars load first, such a value leaves every combo
            ' and text box untouched.
            TrackBar1.Value = BigConfig_Input.ConfigList(4).IndataValue
            TrackBar2.Value = BigConfig_Input.ConfigList(19).IndataValue
            TrackBar3.Value = BigConfig_Input.ConfigList(34).IndataValue
            TrackBar4.Value = BigConfig_Input.ConfigList(49).IndataValue
            TrackBar5.Value = BigConfig_Input.ConfigList(64).IndataValue
            TrackBar6.Value = BigConfig_Input.ConfigList(79).IndataValue
            TrackBar7.Value = BigConfig_Input.ConfigList(94).IndataValue
            TrackBar8.Value = BigConfig_Input.ConfigList(109).IndataValue
            TrackBar9.Value = BigConfig_Input.ConfigList(124).IndataValue
            TrackBar10.Value = BigConfig_Input.ConfigList(139).IndataValue


            ' Each assignment raises SelectedIndexChanged. That runs the duplicate check in
            ' JC_ITEM and shows or hides the input's detail controls, so loading can already pop
            ' up a warning.
            ' All ten boxes are cleared first, so each stored function is compared only with
            ' functions already loaded from the table.
            For Each box As ComboBox In New ComboBox() {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6, cboInput_7, cboInput_8, cboInput_9, cboInput_10}
                box.SelectedIndex = -1
            Next
            ' Input n's function is entry 15*(n-1), so input 8 reads entry 105. If JC_ITEM rejects
            ' a stored index as a duplicate, the box falls back to its Tag, which is -1 when the
            ' clearing loop changed the selection. A Tag that was never set converts to index 0.
            cboInput_1.SelectedIndex = BigConfig_Input.ConfigList(0).IndataValue
            cboInput_2.SelectedIndex = BigConfig_Input.ConfigList(15).IndataValue
            cboInput_3.SelectedIndex = BigConfig_Input.ConfigList(30).IndataValue
            cboInput_4.SelectedIndex = BigConfig_Input.ConfigList(45).IndataValue
            cboInput_5.SelectedIndex = BigConfig_Input.ConfigList(60).IndataValue
            cboInput_6.SelectedIndex = BigConfig_Input.ConfigList(75).IndataValue
            cboInput_7.SelectedIndex = BigConfig_Input.ConfigList(90).IndataValue
            cboInput_8.SelectedIndex = BigConfig_Input.ConfigList(105).IndataValue
            cboInput_9.SelectedIndex = BigConfig_Input.ConfigList(120).IndataValue
            cboInput_10.SelectedIndex = BigConfig_Input.ConfigList(135).IndataValue

            ' The InputAv boxes have no change handler in this file, so their stored indices load
            ' without any duplicate check.
            cboInputAv_1.SelectedIndex = BigConfig_Input.ConfigList(1).IndataValue
            cboInputAv_2.SelectedIndex = BigConfig_Input.ConfigList(16).IndataValue
            cboInputAv_3.SelectedIndex = BigConfig_Input.ConfigList(31).IndataValue
            cboInputAv_4.SelectedIndex = BigConfig_Input.ConfigList(46).IndataValue
            cboInputAv_5.SelectedIndex = BigConfig_Input.ConfigList(61).IndataValue
            cboInputAv_6.SelectedIndex = BigConfig_Input.ConfigList(76).IndataValue
            cboInputAv_7.SelectedIndex = BigConfig_Input.ConfigList(91).IndataValue
            cboInputAv_8.SelectedIndex = BigConfig_Input.ConfigList(106).IndataValue
            cboInputAv_9.SelectedIndex = BigConfig_Input.ConfigList(121).IndataValue
            cboInputAv_10.SelectedIndex = BigConfig_Input.ConfigList(136).IndataValue

            cboAction_1.SelectedIndex = BigConfig_Input.ConfigList(3).IndataValue
            cboAction_2.SelectedIndex = BigConfig_Input.ConfigList(18).IndataValue
            cboAction_3.SelectedIndex = BigConfig_Input.ConfigList(33).IndataValue
            cboAction_4.SelectedIndex = BigConfig_Input.ConfigList(48).IndataValue
            cboAction_5.SelectedIndex = BigConfig_Input.ConfigList(63).IndataValue
            cboAction_6.SelectedIndex = BigConfig_Input.ConfigList(78).IndataValue
            cboAction_7.SelectedIndex = BigConfig_Input.ConfigList(93).IndataValue
            cboAction_8.SelectedIndex = BigConfig_Input.ConfigList(108).IndataValue
            cboAction_9.SelectedIndex = BigConfig_Input.ConfigList(123).IndataValue
            cboAction_10.SelectedIndex = BigConfig_Input.ConfigList(138).IndataValue

            cboInputRanage_1.SelectedIndex = BigConfig_Input.ConfigList(2).IndataValue
            cboInputRanage_2.SelectedIndex = BigConfig_Input.ConfigList(17).IndataValue
            cboInputRanage_3.SelectedIndex = BigConfig_Input.ConfigList(32).IndataValue
            cboInputRanage_4.SelectedIndex = BigConfig_Input.ConfigList(47).IndataValue
            cboInputRanage_5.SelectedIndex = BigConfig_Input.ConfigList(62).IndataValue
            cboInputRanage_6.SelectedIndex = BigConfig_Input.ConfigList(77).IndataValue
            cboInputRanage_7.SelectedIndex = BigConfig_Input.ConfigList(92).IndataValue
            cboInputRanage_8.SelectedIndex = BigConfig_Input.ConfigList(107).IndataValue
            cboInputRanage_9.SelectedIndex = BigConfig_Input.ConfigList(122).IndataValue
            cboInputRanage_10.SelectedIndex = BigConfig_Input.ConfigList(137).IndataValue

            ' Text takes ten entries from offset 5 of each block. Input 10 uses 140 to 149, the
            ' last entries of the ten blocks, and the entries that JC_ITEM reads start right
            ' after, at 150.
            cboStr_1.Text = stringFromConfig(BigConfig_Input, 5, 10, False)
            cboStr_2.Text = stringFromConfig(BigConfig_Input, 20, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_Input, 35, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_Input, 50, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_Input, 65, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_Input, 80, 10, False)
            cboStr_7.Text = stringFromConfig(BigConfig_Input, 95, 10, False)
            cboStr_8.Text = stringFromConfig(BigConfig_Input, 110, 10, False)
            cboStr_9.Text = stringFromConfig(BigConfig_Input, 125, 10, False)
            cboStr_10.Text = stringFromConfig(BigConfig_Input, 140, 10, False)

            Dim obj As ComboBox

            ' Empty or whitespace-only text is replaced by the prompt in grey; any other text is
            ' shown in black. LostFocus applies the same rule.
            For Each obj In combs1
                If Len(Trim(obj.Text)) = 0 Then
                    obj.Text = Info(info_Text.输入显示内容)
                    obj.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    obj.ForeColor = Color.Black
                End If
            Next


        Catch ex As Exception
            ' Stops FormClosed from writing these partly loaded controls back over the stored
            ' values.
            readFailed = True
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors ReadValue with the same offsets: trackbar values, then function, InputAv, action and
    ''' range indices, then text. A box with no selection stores -1. An exception stops the copy, so
    ''' entries written before the failing one stay changed.
    ''' </summary>
    Private Sub WriteValue()

        Try
            BigConfig_Input.ConfigList(4).IndataValue = TrackBar1.Value
            BigConfig_Input.ConfigList(19).IndataValue = TrackBar2.Value
            BigConfig_Input.ConfigList(34).IndataValue = TrackBar3.Value
            BigConfig_Input.ConfigList(49).IndataValue = TrackBar4.Value
            BigConfig_Input.ConfigList(64).IndataValue = TrackBar5.Value
            BigConfig_Input.ConfigList(79).IndataValue = TrackBar6.Value
            BigConfig_Input.ConfigList(94).IndataValue = TrackBar7.Value
            BigConfig_Input.ConfigList(109).IndataValue = TrackBar8.Value
            BigConfig_Input.ConfigList(124).IndataValue = TrackBar9.Value
            BigConfig_Input.ConfigList(139).IndataValue = TrackBar10.Value

            BigConfig_Input.ConfigList(0).IndataValue = cboInput_1.SelectedIndex
            BigConfig_Input.ConfigList(15).IndataValue = cboInput_2.SelectedIndex
            BigConfig_Input.ConfigList(30).IndataValue = cboInput_3.SelectedIndex
            BigConfig_Input.ConfigList(45).IndataValue = cboInput_4.SelectedIndex
            BigConfig_Input.ConfigList(60).IndataValue = cboInput_5.SelectedIndex
            BigConfig_Input.ConfigList(75).IndataValue = cboInput_6.SelectedIndex
            BigConfig_Input.ConfigList(90).IndataValue = cboInput_7.SelectedIndex
            BigConfig_Input.ConfigList(105).IndataValue = cboInput_8.SelectedIndex
            BigConfig_Input.ConfigList(120).IndataValue = cboInput_9.SelectedIndex
            BigConfig_Input.ConfigList(135).IndataValue = cboInput_10.SelectedIndex

            BigConfig_Input.ConfigList(1).IndataValue = cboInputAv_1.SelectedIndex
            BigConfig_Input.ConfigList(16).IndataValue = cboInputAv_2.SelectedIndex
            BigConfig_Input.ConfigList(31).IndataValue = cboInputAv_3.SelectedIndex
            BigConfig_Input.ConfigList(46).IndataValue = cboInputAv_4.SelectedIndex
            BigConfig_Input.ConfigList(61).IndataValue = cboInputAv_5.SelectedIndex
            BigConfig_Input.ConfigList(76).IndataValue = cboInputAv_6.SelectedIndex
            BigConfig_Input.ConfigList(91).IndataValue = cboInputAv_7.SelectedIndex
            BigConfig_Input.ConfigList(106).IndataValue = cboInputAv_8.SelectedIndex
            BigConfig_Input.ConfigList(121).IndataValue = cboInputAv_9.SelectedIndex
            BigConfig_Input.ConfigList(136).IndataValue = cboInputAv_10.SelectedIndex

            BigConfig_Input.ConfigList(3).IndataValue = cboAction_1.SelectedIndex
            BigConfig_Input.ConfigList(18).IndataValue = cboAction_2.SelectedIndex
            BigConfig_Input.ConfigList(33).IndataValue = cboAction_3.SelectedIndex
            BigConfig_Input.ConfigList(48).IndataValue = cboAction_4.SelectedIndex
            BigConfig_Input.ConfigList(63).IndataValue = cboAction_5.SelectedIndex
            BigConfig_Input.ConfigList(78).IndataValue = cboAction_6.SelectedIndex
            BigConfig_Input.ConfigList(93).IndataValue = cboAction_7.SelectedIndex
            BigConfig_Input.ConfigList(108).IndataValue = cboAction_8.SelectedIndex
            BigConfig_Input.ConfigList(123).IndataValue = cboAction_9.SelectedIndex
            BigConfig_Input.ConfigList(138).IndataValue = cboAction_10.SelectedIndex

            BigConfig_Input.ConfigList(2).IndataValue = cboInputRanage_1.SelectedIndex
            BigConfig_Input.ConfigList(17).IndataValue = cboInputRanage_2.SelectedIndex
            BigConfig_Input.ConfigList(32).IndataValue = cboInputRanage_3.SelectedIndex
            BigConfig_Input.ConfigList(47).IndataValue = cboInputRanage_4.SelectedIndex
            BigConfig_Input.ConfigList(62).IndataValue = cboInputRanage_5.SelectedIndex
            BigConfig_Input.ConfigList(77).IndataValue = cboInputRanage_6.SelectedIndex
            BigConfig_Input.ConfigList(92).IndataValue = cboInputRanage_7.SelectedIndex
            BigConfig_Input.ConfigList(107).IndataValue = cboInputRanage_8.SelectedIndex
            BigConfig_Input.ConfigList(122).IndataValue = cboInputRanage_9.SelectedIndex
            BigConfig_Input.ConfigList(137).IndataValue = cboInputRanage_10.SelectedIndex

            ' Each text goes through GetStr before being packed into its ten entries from offset 5
            ' of the input's block.
            string2Config(GetStr(cboStr_1.Text), BigConfig_Input, 5, 10)
            string2Config(GetStr(cboStr_2.Text), BigConfig_Input, 20, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_Input, 35, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_Input, 50, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_Input, 65, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_Input, 80, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_Input, 95, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_Input, 110, 10)
            string2Config(GetStr(cboStr_9.Text), BigConfig_Input, 125, 10)
            string2Config(GetStr(cboStr_10.Text), BigConfig_Input, 140, 10)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Returns an empty string for text equal to entry 47 of any of the three language tables, and
    ''' any other text unchanged. Checking all three tables keeps the match working if the language
    ''' changed after the text was placed in the box.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = info_Text_C(47) Or tempStr = info_Text_TW(47) Or tempStr = info_Text_E(47) Then
            Return ""
        Else
            Return tempStr
        End If
    End Function

    ''' <summary>
    ''' Picks Chinese for CN, traditional Chinese for TW, and English for any other language value.
    ''' It sets only the frame title and the ten delay captions; the combo lists get their language
    ''' in Load.
    ''' </summary>
    Public Sub Linguister()

        If Common.Language = Common._Language.CN Then
            _Frame2_16.Text = "开关量输入口设置(1-10)"
            lblDelay_1.Text = "延时"
            lblDelay_2.Text = "延时"
            lblDelay_3.Text = "延时"
            lblDelay_4.Text = "延时"
            lblDelay_5.Text = "延时"
            lblDelay_6.Text = "延时"
            lblDelay_7.Text = "延时"
            lblDelay_8.Text = "延时"
            lblDelay_9.Text = "延时"
            lblDelay_10.Text = "延时"

        ElseIf Common.Language = Common._Language.TW Then
            _Frame2_16.Text = "開關量輸入口設置(1-10)"
            lblDelay_1.Text = "延時"
            lblDelay_2.Text = "延時"
            lblDelay_3.Text = "延時"
            lblDelay_4.Text = "延時"
            lblDelay_5.Text = "延時"
            lblDelay_6.Text = "延時"
            lblDelay_7.Text = "延時"
            lblDelay_8.Text = "延時"
            lblDelay_9.Text = "延時"
            lblDelay_10.Text = "延時"

        Else
            _Frame2_16.Text = "Digital Input(1-10)"
            lblDelay_1.Text = "Delay"
            lblDelay_2.Text = "Delay"
            lblDelay_3.Text = "Delay"
            lblDelay_4.Text = "Delay"
            lblDelay_5.Text = "Delay"
            lblDelay_6.Text = "Delay"
            lblDelay_7.Text = "Delay"
            lblDelay_8.Text = "Delay"
            lblDelay_9.Text = "Delay"
            lblDelay_10.Text = "Delay"
        End If

    End Sub

    ''' <summary>
    ''' JC_ITEM runs first and may put back the previous index. Visibility then follows the index
    ''' the box ends up with. An index above 0 hides input 1's seven detail controls, including
    ''' TrackBar1 and its value label Label19; 0 or -1 shows them. Hidden controls keep their
    ''' values, and WriteValue still stores them.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)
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
    ''' Same logic as input 1. Label3 is TrackBar2's value label and is hidden together with it.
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

    ''' <summary>
    ''' Same logic for input 3, with Label5 as TrackBar3's value label.
    ''' </summary>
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

    ''' <summary>
    ''' From input 7 on, the value labels are Label27, Label31, Label35 and Label39, each paired
    ''' with its own unlabelled companion label.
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

    Private Sub cboInput_9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_9.SelectedIndexChanged
        JC_ITEM(cboInput_9)
        If cboInput_9.SelectedIndex > 0 Then
            lblDelay_9.Visible = False
            Label35.Visible = False
            TrackBar9.Visible = False
            cboStr_9.Visible = False
            cboInputRanage_9.Visible = False
            cboAction_9.Visible = False
            Label34.Visible = False
        Else
            lblDelay_9.Visible = True
            Label35.Visible = True
            TrackBar9.Visible = True
            cboStr_9.Visible = True
            cboInputRanage_9.Visible = True
            cboAction_9.Visible = True
            Label34.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same logic for input 10, with Label39 as TrackBar10's value label.
    ''' </summary>
    Private Sub cboInput_10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_10.SelectedIndexChanged
        JC_ITEM(cboInput_10)
        If cboInput_10.SelectedIndex > 0 Then
            lblDelay_10.Visible = False
            Label39.Visible = False
            TrackBar10.Visible = False
            cboStr_10.Visible = False
            cboInputRanage_10.Visible = False
            cboAction_10.Visible = False
            Label38.Visible = False
        Else
            lblDelay_10.Visible = True
            Label39.Visible = True
            TrackBar10.Visible = True
            cboStr_10.Visible = True
            cboInputRanage_10.Visible = True
            cboAction_10.Visible = True
            Label38.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Rejects a function index that is already in use. It first checks the sixteen stored entries
    ''' beyond this form's blocks, then the other nine function boxes. On a conflict it shows a
    ''' warning naming the other input and puts back the box's Tag. Otherwise it records the new
    ''' index in Tag. Indices 0 and -1 never conflict, so any number of inputs may share them.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim ComBox() As ComboBox

        ComBox = New System.Windows.Forms.ComboBox() {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6, cboInput_7, cboInput_8, cboInput_9, cboInput_10}

        ' VB sizes the array by its upper bound, so this holds sixteen values, indices 0 to 15.
        Dim aa(15) As Integer
        Dim i As Byte

        ' Reads the first entry of each fifteen-entry block that follows input 10. For example, k
        ' = 3 reads entry 150 + 45 = 195.
        For k As Integer = 0 To 15
            aa(k) = BigConfig_Input.ConfigList(150 + 15 * k).IndataValue
        Next k


        ' Finds the box's position so that the check against the other boxes can skip it. Each
        ' caller here passes one of the ten boxes, so a match is always found.
        For i = 0 To ComBox.Length - 1
            If ComBox1 Is ComBox(i) Then
                Exit For
            End If
        Next

        For j = 0 To 15
            ' The warning numbers the stored block as input 11 + j. For example, a match at entry
            ' 180 (j = 2) reports 13.
            If ComBox1.SelectedIndex = aa(j) AndAlso ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + CStr(11 + j), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ' Tag is an Object holding the last accepted index. Assigning it raises
                ' SelectedIndexChanged again, so JC_ITEM and the visibility update run for the
                ' restored index before this call exits.
                ComBox1.SelectedIndex = ComBox1.Tag
                Exit Sub
            End If
        Next

        ' Compares against the other boxes' current selections rather than the stored entries, so
        ' edits not yet written still count. The warning reports the 1-based input number j + 1.
        For j As Byte = 0 To ComBox.Length - 1
            If i <> j Then
                If ComBox1.SelectedIndex = ComBox(j).SelectedIndex AndAlso ComBox1.SelectedIndex > 0 Then
                    MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + CStr(j + 1), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                    ComBox1.SelectedIndex = ComBox1.Tag
                    Exit Sub
                End If
            End If
        Next
        ' Reached only when no conflict is found, so Tag always holds the last index that passed
        ' these checks.
        ComBox1.Tag = ComBox1.SelectedIndex

    End Sub

    ''' <summary>
    ''' Shows the value divided by 10 with one decimal, so 25 becomes "2.5s" and 0 becomes "0.0s".
    ''' Handling ValueChanged as well as Scroll also refreshes the label when ReadValue sets the
    ''' value in code.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        Label27.Text = Format(TrackBar7.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Label31.Text = Format(TrackBar8.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll, TrackBar9.ValueChanged
        Label35.Text = Format(TrackBar9.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar10_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll, TrackBar10.ValueChanged
        Label39.Text = Format(TrackBar10.Value / 10, "0.0") + "s"

    End Sub

    ''' <summary>
    ''' Clicking a box that shows the prompt empties it and switches to black text for typing.
    ''' Clicking a box that holds real text leaves it alone.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_10.MouseClick, cboStr_9.MouseClick, cboStr_8.MouseClick, _
                                                                              cboStr_7.MouseClick, cboStr_6.MouseClick, cboStr_5.MouseClick, _
                                                                              cboStr_4.MouseClick, cboStr_3.MouseClick, cboStr_2.MouseClick, _
                                                                              cboStr_1.MouseClick
        Dim obj As ComboBox

        obj = sender

        If obj.Text <> Info(info_Text.输入显示内容) Then
            Exit Sub
        End If

        obj.Text = ""
        obj.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Also fires when ReadValue or LostFocus sets the text. Only the prompt text skips the
    ''' ChkTxtMaxByte_UTF8 call with limit 20.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_10.TextChanged, cboStr_9.TextChanged, cboStr_8.TextChanged, _
                                                                     cboStr_7.TextChanged, cboStr_6.TextChanged, cboStr_5.TextChanged, _
                                                                     cboStr_4.TextChanged, cboStr_3.TextChanged, cboStr_2.TextChanged, _
                                                                     cboStr_1.TextChanged

        Dim obj As ComboBox
        obj = sender

        If obj.Text <> Info(info_Text.输入显示内容) Then
            ChkTxtMaxByte_UTF8(sender, 20)
        End If

    End Sub

    ''' <summary>
    ''' Moves focus to CheckBox1 whenever the mouse enters the form. A focused text box therefore
    ''' loses focus and gets its prompt restored through LostFocus.
    ''' </summary>
    Private Sub Frm_Input_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' The base implementation returns the scroll position that brings a newly focused control into
    ''' view. Returning the current position keeps the scrolled view where it is when focus moves,
    ''' including the focus change made on MouseEnter.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function

    ''' <summary>
    ''' When the user leaves a box empty or whitespace-only, the grey prompt comes back; otherwise
    ''' the text turns black.
    ''' </summary>
    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_10.LostFocus, cboStr_9.LostFocus, cboStr_8.LostFocus, _
                                                                  cboStr_7.LostFocus, cboStr_6.LostFocus, cboStr_5.LostFocus, _
                                                                  cboStr_4.LostFocus, cboStr_3.LostFocus, cboStr_2.LostFocus, _
                                                                  cboStr_1.LostFocus
        Dim obj As ComboBox
        obj = sender
        If Len(Trim(obj.Text)) = 0 Then
            obj.Text = Info(info_Text.输入显示内容)
            obj.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            obj.ForeColor = Color.Black
        End If
    End Sub

    Private Sub cboStr_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStr_1.SelectedIndexChanged
    End Sub
End Class
