' Edits ten digital inputs, numbered 11 to 20, each with a function, a state, a range, an action,
' a delay and a display string, all held in BigConfig_Input. Load fills the boxes, sets captions
' and calls ReadValue, which copies stored values into the controls; WriteValue copies them back
' when the form closes and, depending on ReadValueFlag, when it is re-enabled. Row n owns the 15
' ConfigList entries from 150 + 15 × (n − 1), and ReadValue and WriteValue must keep identical
' offsets. Picking a function runs JC_ITEM, which rejects a nonzero function already used by
' inputs 1-10, 21-26 or another row here, then hides the row's other settings when the function
' index is above 0. Empty string boxes show a gray placeholder that GetStr keeps out of the stored
' config.
Imports NorleNix

Partial Friend Class Frm_Input_11_20
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The ten string boxes in row order, built in Load; ReadValue walks it to set placeholders, so
    ''' it must be filled before ReadValue first runs.
    ''' </summary>
    Dim combs1() As ComboBox
    ''' <summary>
    ''' True while ReadValue reloads the controls, so the function boxes on this page are not
    ''' compared with each other before all of them hold the reloaded values.
    ''' </summary>
    Dim readingValues As Boolean

    ''' <summary>
    ''' Only the change to enabled does anything: ReadValueFlag decides whether the controls are
    ''' refreshed from BigConfig_Input or pushed into it, and disabling the form leaves both
    ''' untouched.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Saving here means edits reach BigConfig_Input even if the form is closed without being
    ''' re-enabled first.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Order matters: combs1 and the item lists must exist before ReadValue, because SelectedIndex
    ''' can only point at items already added and the placeholder loop reads combs1.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        combs1 = New ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, cboStr_8, cboStr_9, cboStr_10}
        ' All ten function boxes get the same lists, so one SelectedIndex means the same function
        ' on every row, which JC_ITEM relies on when it compares boxes and stored values by index
        ' alone.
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

        ' State boxes share one set of lists, as do the action and range groups below.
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
        ' Captions are set before the values are loaded, so the frame title and delay labels are
        ' in place when the rows first show.
        Linguister()

        ReadValue()
    End Sub

    ''' <summary>
    ''' Loads row n from its block at 150 + 15 × (n − 1): offset 0 function, 1 state, 2 range, 3
    ''' action, 4 delay, 5 to 14 the string. For row 3 that is 180, 181, 182, 183, 184 and 185-194,
    ''' with row 4 starting at 195.
    ''' </summary>
    Private Sub ReadValue()
        readingValues = True
        Try

            ' Setting Value raises ValueChanged, so the seconds labels refresh as well. A stored
            ' value outside a TrackBar's Minimum to Maximum throws, and the Catch then skips every
            ' assignment after it.
            TrackBar1.Value = BigConfig_Input.ConfigList(154).IndataValue 'Input optional delay
            TrackBar2.Value = BigConfig_Input.ConfigList(169).IndataValue
            TrackBar3.Value = BigConfig_Input.ConfigList(184).IndataValue
            TrackBar4.Value = BigConfig_Input.ConfigList(199).IndataValue
            TrackBar5.Value = BigConfig_Input.ConfigList(214).IndataValue
            TrackBar6.Value = BigConfig_Input.ConfigList(229).IndataValue
            TrackBar7.Value = BigConfig_Input.ConfigList(244).IndataValue
            TrackBar8.Value = BigConfig_Input.ConfigList(259).IndataValue
            TrackBar9.Value = BigConfig_Input.ConfigList(274).IndataValue
            TrackBar10.Value = BigConfig_Input.ConfigList(289).IndataValue

            ' Each assignment raises SelectedIndexChanged, which runs the duplicate check and sets
            ' visibility. A stored function that clashes with a stored input outside this page is
            ' warned about and reverted. The boxes on this page are not compared while reloading.
            cboInput_1.SelectedIndex = BigConfig_Input.ConfigList(150).IndataValue 'Input function
            cboInput_2.SelectedIndex = BigConfig_Input.ConfigList(165).IndataValue
            cboInput_3.SelectedIndex = BigConfig_Input.ConfigList(180).IndataValue
            cboInput_4.SelectedIndex = BigConfig_Input.ConfigList(195).IndataValue
            cboInput_5.SelectedIndex = BigConfig_Input.ConfigList(210).IndataValue
            cboInput_6.SelectedIndex = BigConfig_Input.ConfigList(225).IndataValue
            cboInput_7.SelectedIndex = BigConfig_Input.ConfigList(240).IndataValue
            cboInput_8.SelectedIndex = BigConfig_Input.ConfigList(255).IndataValue
            cboInput_9.SelectedIndex = BigConfig_Input.ConfigList(270).IndataValue
            cboInput_10.SelectedIndex = BigConfig_Input.ConfigList(285).IndataValue

            ' Hidden rows still get their state, range and action loaded, so WriteValue writes the
            ' same values back instead of losing them.
            cboInputAv_1.SelectedIndex = BigConfig_Input.ConfigList(151).IndataValue 'State available
            cboInputAv_2.SelectedIndex = BigConfig_Input.ConfigList(166).IndataValue
            cboInputAv_3.SelectedIndex = BigConfig_Input.ConfigList(181).IndataValue
            cboInputAv_4.SelectedIndex = BigConfig_Input.ConfigList(196).IndataValue
            cboInputAv_5.SelectedIndex = BigConfig_Input.ConfigList(211).IndataValue
            cboInputAv_6.SelectedIndex = BigConfig_Input.ConfigList(226).IndataValue
            cboInputAv_7.SelectedIndex = BigConfig_Input.ConfigList(241).IndataValue
            cboInputAv_8.SelectedIndex = BigConfig_Input.ConfigList(256).IndataValue
            cboInputAv_9.SelectedIndex = BigConfig_Input.ConfigList(271).IndataValue
            cboInputAv_10.SelectedIndex = BigConfig_Input.ConfigList(286).IndataValue

            cboAction_1.SelectedIndex = BigConfig_Input.ConfigList(153).IndataValue 'Action
            cboAction_2.SelectedIndex = BigConfig_Input.ConfigList(168).IndataValue
            cboAction_3.SelectedIndex = BigConfig_Input.ConfigList(183).IndataValue
            cboAction_4.SelectedIndex = BigConfig_Input.ConfigList(198).IndataValue
            cboAction_5.SelectedIndex = BigConfig_Input.ConfigList(213).IndataValue
            cboAction_6.SelectedIndex = BigConfig_Input.ConfigList(228).IndataValue
            cboAction_7.SelectedIndex = BigConfig_Input.ConfigList(243).IndataValue
            cboAction_8.SelectedIndex = BigConfig_Input.ConfigList(258).IndataValue
            cboAction_9.SelectedIndex = BigConfig_Input.ConfigList(273).IndataValue
            cboAction_10.SelectedIndex = BigConfig_Input.ConfigList(288).IndataValue

            cboInputRanage_1.SelectedIndex = BigConfig_Input.ConfigList(152).IndataValue 'Input range
            cboInputRanage_2.SelectedIndex = BigConfig_Input.ConfigList(167).IndataValue
            cboInputRanage_3.SelectedIndex = BigConfig_Input.ConfigList(182).IndataValue
            cboInputRanage_4.SelectedIndex = BigConfig_Input.ConfigList(197).IndataValue
            cboInputRanage_5.SelectedIndex = BigConfig_Input.ConfigList(212).IndataValue
            cboInputRanage_6.SelectedIndex = BigConfig_Input.ConfigList(227).IndataValue
            cboInputRanage_7.SelectedIndex = BigConfig_Input.ConfigList(242).IndataValue
            cboInputRanage_8.SelectedIndex = BigConfig_Input.ConfigList(257).IndataValue
            cboInputRanage_9.SelectedIndex = BigConfig_Input.ConfigList(272).IndataValue
            cboInputRanage_10.SelectedIndex = BigConfig_Input.ConfigList(287).IndataValue

            ' The name uses the ten entries that follow the row's delay, so row 1 reads from 155
            ' and row 10 from 290.
            cboStr_1.Text = stringFromConfig(BigConfig_Input, 155, 10, False)     'string
            cboStr_2.Text = stringFromConfig(BigConfig_Input, 170, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_Input, 185, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_Input, 200, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_Input, 215, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_Input, 230, 10, False)
            cboStr_7.Text = stringFromConfig(BigConfig_Input, 245, 10, False)
            cboStr_8.Text = stringFromConfig(BigConfig_Input, 260, 10, False)
            cboStr_9.Text = stringFromConfig(BigConfig_Input, 275, 10, False)
            cboStr_10.Text = stringFromConfig(BigConfig_Input, 290, 10, False)

            Dim s As ComboBox
            ' An empty or all-blank name is replaced by the placeholder text in gray; any real
            ' text is drawn in black so both states look different.
            For Each s In combs1
                If Len(Trim(s.Text)) = 0 Then
                    s.Text = Info(info_Text.输入显示内容)
                    s.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    s.ForeColor = Color.Black
                End If
            Next
        Catch ex As Exception
            ' The message carries the form's caption; controls assigned before the failing line
            ' keep their new values and the rest keep their old ones.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
        ' Reset after the Try block, so a caught error still turns the same-page duplicate check
        ' back on.
        readingValues = False

    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry, including controls hidden because of a nonzero function,
    ''' so a row keeps its last delay, state, range, action and string. A box with no selection
    ''' writes -1. Any exception shows one message and leaves later entries unwritten.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Input.ConfigList(154).IndataValue = TrackBar1.Value 'Input optional delay
            BigConfig_Input.ConfigList(169).IndataValue = TrackBar2.Value
            BigConfig_Input.ConfigList(184).IndataValue = TrackBar3.Value
            BigConfig_Input.ConfigList(199).IndataValue = TrackBar4.Value
            BigConfig_Input.ConfigList(214).IndataValue = TrackBar5.Value
            BigConfig_Input.ConfigList(229).IndataValue = TrackBar6.Value
            BigConfig_Input.ConfigList(244).IndataValue = TrackBar7.Value
            BigConfig_Input.ConfigList(259).IndataValue = TrackBar8.Value
            BigConfig_Input.ConfigList(274).IndataValue = TrackBar9.Value
            BigConfig_Input.ConfigList(289).IndataValue = TrackBar10.Value

            BigConfig_Input.ConfigList(150).IndataValue = cboInput_1.SelectedIndex 'Input function
            BigConfig_Input.ConfigList(165).IndataValue = cboInput_2.SelectedIndex
            BigConfig_Input.ConfigList(180).IndataValue = cboInput_3.SelectedIndex
            BigConfig_Input.ConfigList(195).IndataValue = cboInput_4.SelectedIndex
            BigConfig_Input.ConfigList(210).IndataValue = cboInput_5.SelectedIndex
            BigConfig_Input.ConfigList(225).IndataValue = cboInput_6.SelectedIndex
            BigConfig_Input.ConfigList(240).IndataValue = cboInput_7.SelectedIndex
            BigConfig_Input.ConfigList(255).IndataValue = cboInput_8.SelectedIndex
            BigConfig_Input.ConfigList(270).IndataValue = cboInput_9.SelectedIndex
            BigConfig_Input.ConfigList(285).IndataValue = cboInput_10.SelectedIndex

            BigConfig_Input.ConfigList(151).IndataValue = cboInputAv_1.SelectedIndex 'State available
            BigConfig_Input.ConfigList(166).IndataValue = cboInputAv_2.SelectedIndex
            BigConfig_Input.ConfigList(181).IndataValue = cboInputAv_3.SelectedIndex
            BigConfig_Input.ConfigList(196).IndataValue = cboInputAv_4.SelectedIndex
            BigConfig_Input.ConfigList(211).IndataValue = cboInputAv_5.SelectedIndex
            BigConfig_Input.ConfigList(226).IndataValue = cboInputAv_6.SelectedIndex
            BigConfig_Input.ConfigList(241).IndataValue = cboInputAv_7.SelectedIndex
            BigConfig_Input.ConfigList(256).IndataValue = cboInputAv_8.SelectedIndex
            BigConfig_Input.ConfigList(271).IndataValue = cboInputAv_9.SelectedIndex
            BigConfig_Input.ConfigList(286).IndataValue = cboInputAv_10.SelectedIndex

            BigConfig_Input.ConfigList(153).IndataValue = cboAction_1.SelectedIndex 'Action
            BigConfig_Input.ConfigList(168).IndataValue = cboAction_2.SelectedIndex
            BigConfig_Input.ConfigList(183).IndataValue = cboAction_3.SelectedIndex
            BigConfig_Input.ConfigList(198).IndataValue = cboAction_4.SelectedIndex
            BigConfig_Input.ConfigList(213).IndataValue = cboAction_5.SelectedIndex
            BigConfig_Input.ConfigList(228).IndataValue = cboAction_6.SelectedIndex
            BigConfig_Input.ConfigList(243).IndataValue = cboAction_7.SelectedIndex
            BigConfig_Input.ConfigList(258).IndataValue = cboAction_8.SelectedIndex
            BigConfig_Input.ConfigList(273).IndataValue = cboAction_9.SelectedIndex
            BigConfig_Input.ConfigList(288).IndataValue = cboAction_10.SelectedIndex

            BigConfig_Input.ConfigList(152).IndataValue = cboInputRanage_1.SelectedIndex 'Input range
            BigConfig_Input.ConfigList(167).IndataValue = cboInputRanage_2.SelectedIndex
            BigConfig_Input.ConfigList(182).IndataValue = cboInputRanage_3.SelectedIndex
            BigConfig_Input.ConfigList(197).IndataValue = cboInputRanage_4.SelectedIndex
            BigConfig_Input.ConfigList(212).IndataValue = cboInputRanage_5.SelectedIndex
            BigConfig_Input.ConfigList(227).IndataValue = cboInputRanage_6.SelectedIndex
            BigConfig_Input.ConfigList(242).IndataValue = cboInputRanage_7.SelectedIndex
            BigConfig_Input.ConfigList(257).IndataValue = cboInputRanage_8.SelectedIndex
            BigConfig_Input.ConfigList(272).IndataValue = cboInputRanage_9.SelectedIndex
            BigConfig_Input.ConfigList(287).IndataValue = cboInputRanage_10.SelectedIndex

            ' GetStr turns the placeholder into an empty string, so an unnamed row is stored empty
            ' and gets the placeholder again on the next ReadValue.
            string2Config(GetStr(cboStr_1.Text), BigConfig_Input, 155, 10)     'string
            string2Config(GetStr(cboStr_2.Text), BigConfig_Input, 170, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_Input, 185, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_Input, 200, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_Input, 215, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_Input, 230, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_Input, 245, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_Input, 260, 10)
            string2Config(GetStr(cboStr_9.Text), BigConfig_Input, 275, 10)
            string2Config(GetStr(cboStr_10.Text), BigConfig_Input, 290, 10)
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string when the text equals entry 47 of info_Text_C, info_Text_TW or
    ''' info_Text_E, so a match on any of the three lists counts; any other text, blanks included,
    ''' passes through unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = info_Text_C(47) Or tempStr = info_Text_TW(47) Or tempStr = info_Text_E(47) Then Return "" Else Return tempStr
    End Function

    ''' <summary>
    ''' Common.Language 0 and 2 get Chinese captions, and every other value, 1 included, falls to
    ''' the English branch; only the frame title and the ten delay labels change here.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = 0 Then
            With Me
                ._Frame2_16.Text = "开关量输入口设置(11-20)"
                .lblDelay_1.Text = "延时"
                .lblDelay_2.Text = "延时"
                .lblDelay_3.Text = "延时"
                .lblDelay_4.Text = "延时"
                .lblDelay_5.Text = "延时"
                .lblDelay_6.Text = "延时"
                .lblDelay_7.Text = "延时"
                .lblDelay_8.Text = "延时"
                .lblDelay_9.Text = "延时"
                .lblDelay_10.Text = "延时"
            End With
        ElseIf Common.Language = 2 Then
            With Me
                ._Frame2_16.Text = "開關量輸入口設置(11-20)"
                .lblDelay_1.Text = "延時"
                .lblDelay_2.Text = "延時"
                .lblDelay_3.Text = "延時"
                .lblDelay_4.Text = "延時"
                .lblDelay_5.Text = "延時"
                .lblDelay_6.Text = "延時"
                .lblDelay_7.Text = "延時"
                .lblDelay_8.Text = "延時"
                .lblDelay_9.Text = "延時"
                .lblDelay_10.Text = "延時"
            End With
        Else
            With Me
                ._Frame2_16.Text = "Digital Input(11-20)"
                .lblDelay_1.Text = "Delay"
                .lblDelay_2.Text = "Delay"
                .lblDelay_3.Text = "Delay"
                .lblDelay_4.Text = "Delay"
                .lblDelay_5.Text = "Delay"
                .lblDelay_6.Text = "Delay"
                .lblDelay_7.Text = "Delay"
                .lblDelay_8.Text = "Delay"
                .lblDelay_9.Text = "Delay"
                .lblDelay_10.Text = "Delay"
            End With
        End If
    End Sub
    ''' <summary>
    ''' JC_ITEM runs before the visibility step, so the rows shown or hidden match the index that
    ''' survives any revert. Example: row 1 holds 0 with Tag 0, the user picks 5 while input 7
    ''' stores 5; JC_ITEM warns with 7 and sets 0 back, which re-enters this handler, passes, and
    ''' leaves the settings shown.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)
        ' Only index 0 or no selection (-1) shows the row's delay, name, range and action; any
        ' other function hides them together with the two labels.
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
    ''' Same as row 1, with Label3 showing the delay and Label20 hidden alongside.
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
    ''' Same as row 1, with Label5 showing the delay and Label21 hidden alongside.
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

    ''' <summary>
    ''' Same as row 1, with Label7 showing the delay and Label22 hidden alongside.
    ''' </summary>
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
    ''' Same as row 1, with Label9 showing the delay and Label23 hidden alongside.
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

    ''' <summary>
    ''' Checks the new function of one box on this page in three steps: against stored inputs 1-10,
    ''' against the other live boxes here, then against stored inputs 21-26. The first clash shows
    ''' the clashing input number and restores the box to its Tag; passing all three records the
    ''' index in Tag.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim Combox() As ComboBox = New ComboBox() {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6, cboInput_7, cboInput_8, cboInput_9, cboInput_10}
        Dim config(9) As Integer
        For i As Integer = 0 To 9
            ' Inputs 1-10 use the same 15-entry stride from 0, so entry 15 × i is the function of
            ' input i + 1; for i = 6 that reads entry 90 and a clash is reported as input 7.
            config(i) = BigConfig_Input.ConfigList(0 + 15 * i).IndataValue
        Next
        Dim i1, i2, i3 As Byte
        ' Finds the box's position so the page check can skip comparing it with itself; a box not
        ' in the array leaves i1 at 10, and then no row is skipped.
        For i1 = 0 To Combox.Length - 1
            If ComBox1 Is Combox(i1) Then Exit For
        Next
        For i2 = 0 To 9
            ' Requiring an index above 0 means index 0 never clashes, so any number of inputs can
            ' share it.
            If ComBox1.SelectedIndex = config(i2) AndAlso ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & (i2 + 1), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ' Tag holds the last accepted index, and CInt on a Tag that was never set gives 0.
                ' Assigning SelectedIndex raises SelectedIndexChanged again with the old value,
                ' which runs JC_ITEM and the visibility step for that value before this call
                ' returns.
                ComBox1.SelectedIndex = CInt(ComBox1.Tag)
                Exit Sub
            End If
        Next
        For i3 = 0 To Combox.Length - 1
            ' This page is compared through its live boxes rather than entries 150 onward, so
            ' unsaved edits count. The check is skipped during ReadValue, when some boxes still
            ' hold old values; the message adds 11, so position 0 is reported as input 11.
            If Not readingValues AndAlso i1 <> i3 AndAlso ComBox1.SelectedIndex = Combox(i3).SelectedIndex AndAlso ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & (i3 + 11), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ComBox1.SelectedIndex = CInt(ComBox1.Tag)
                Exit Sub
            End If
        Next

        ' Inputs 21-26 start at entry 300 with the same stride, so c(i) is the function of input
        ' 21 + i; i1 is reused as the loop counter because the position found above is no longer
        ' needed.
        Dim c(5) As Integer
        For i As Byte = 0 To 5
            c(i) = BigConfig_Input.ConfigList(300 + 15 * i).IndataValue
        Next
        For i1 = 0 To 5
            If ComBox1.SelectedIndex = c(i1) AndAlso ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & (i1 + 21), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ComBox1.SelectedIndex = CInt(ComBox1.Tag)
                Exit Sub
            End If
        Next
        ' Reached only when no check failed, so Tag always holds the last value that passed and is
        ' the value a later clash falls back to.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Handles ValueChanged as well as Scroll so values set by ReadValue also update the label. The
    ''' value counts tenths of a second: 25 shows as 2.5s and 0 as 0.0s.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Same tenths-to-seconds display for row 2, shown in Label3.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Row 6 shows its delay in Label4, the label that row 6's function handler hides.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Label4.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        Label11.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Label26.Text = Format(TrackBar8.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll, TrackBar9.ValueChanged
        Label30.Text = Format(TrackBar9.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar10_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll, TrackBar10.ValueChanged
        Label34.Text = Format(TrackBar10.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' One handler for all ten string boxes: clicking a box that shows the placeholder empties it
    ''' and switches to black so typing starts fresh.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_10.MouseClick, cboStr_8.MouseClick, cboStr_9.MouseClick, _
                cboStr_6.MouseClick, cboStr_7.MouseClick, cboStr_4.MouseClick, cboStr_5.MouseClick, cboStr_2.MouseClick, cboStr_3.MouseClick, cboStr_1.MouseClick
        Dim CBO As ComboBox = CType(sender, ComboBox)
        If CBO.Text = Info(info_Text.输入显示内容) Then CBO.Text = "" : CBO.ForeColor = Color.Black
    End Sub

    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_10.TextChanged, cboStr_8.TextChanged, cboStr_9.TextChanged, _
                cboStr_6.TextChanged, cboStr_7.TextChanged, cboStr_4.TextChanged, cboStr_5.TextChanged, cboStr_2.TextChanged, cboStr_3.TextChanged, cboStr_1.TextChanged
        Dim CBO As ComboBox = CType(sender, ComboBox)
        ' The placeholder is exempt from the length check; any other text is passed with a limit
        ' of 20 to ChkTxtMaxByte_UTF8.
        If CBO.Text = Info(info_Text.输入显示内容) Then Exit Sub
        ChkTxtMaxByte_UTF8(sender, 20)
    End Sub

    ''' <summary>
    ''' Moves focus off whatever control held it when the pointer enters the form's own surface, so
    ''' a string box being edited loses focus and its LostFocus handler restores the placeholder if
    ''' it is empty.
    ''' </summary>
    Private Sub Frm_Input_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CheckBox1.Focus()
    End Sub
    ''' <summary>
    ''' Returning the current AutoScrollPosition stops the scrollable form from jumping to a control
    ''' when it receives focus, including the focus change made on MouseEnter.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function

    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_10.LostFocus, cboStr_8.LostFocus, cboStr_9.LostFocus, _
                cboStr_6.LostFocus, cboStr_7.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_2.LostFocus, cboStr_3.LostFocus, cboStr_1.LostFocus
        Dim CBO As ComboBox = CType(sender, ComboBox)
        ' A box left empty or blank gets the placeholder in gray again; any other text turns
        ' black, matching the rule ReadValue applies on load.
        If Len(Trim(CBO.Text)) = 0 Then CBO.Text = Info(info_Text.输入显示内容) : CBO.ForeColor = Color.FromArgb(124, 124, 124) Else CBO.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same as row 1, with Label4 showing the delay and Label2 hidden alongside.
    ''' </summary>
    Private Sub cboInput_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_6.SelectedIndexChanged
        JC_ITEM(cboInput_6)
        If cboInput_6.SelectedIndex > 0 Then
            lblDelay_6.Visible = False
            Label4.Visible = False
            TrackBar6.Visible = False
            cboStr_6.Visible = False
            cboInputRanage_6.Visible = False
            cboAction_6.Visible = False
            Label2.Visible = False
        Else
            lblDelay_6.Visible = True
            Label4.Visible = True
            TrackBar6.Visible = True
            cboStr_6.Visible = True
            cboInputRanage_6.Visible = True
            cboAction_6.Visible = True
            Label2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as row 1, with Label11 showing the delay and Label10 hidden alongside.
    ''' </summary>
    Private Sub cboInput_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_7.SelectedIndexChanged
        JC_ITEM(cboInput_7)
        If cboInput_7.SelectedIndex > 0 Then
            lblDelay_7.Visible = False
            Label11.Visible = False
            TrackBar7.Visible = False
            cboStr_7.Visible = False
            cboInputRanage_7.Visible = False
            cboAction_7.Visible = False
            Label10.Visible = False
        Else
            lblDelay_7.Visible = True
            Label11.Visible = True
            TrackBar7.Visible = True
            cboStr_7.Visible = True
            cboInputRanage_7.Visible = True
            cboAction_7.Visible = True
            Label10.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as row 1, with Label26 showing the delay and Label25 hidden alongside.
    ''' </summary>
    Private Sub cboInput_8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_8.SelectedIndexChanged
        JC_ITEM(cboInput_8)
        If cboInput_8.SelectedIndex > 0 Then
            lblDelay_8.Visible = False
            Label26.Visible = False
            TrackBar8.Visible = False
            cboStr_8.Visible = False
            cboInputRanage_8.Visible = False
            cboAction_8.Visible = False
            Label25.Visible = False
        Else
            lblDelay_8.Visible = True
            Label26.Visible = True
            TrackBar8.Visible = True
            cboStr_8.Visible = True
            cboInputRanage_8.Visible = True
            cboAction_8.Visible = True
            Label25.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as row 1, with Label30 showing the delay and Label29 hidden alongside.
    ''' </summary>
    Private Sub cboInput_9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_9.SelectedIndexChanged
        JC_ITEM(cboInput_9)
        If cboInput_9.SelectedIndex > 0 Then
            lblDelay_9.Visible = False
            Label30.Visible = False
            TrackBar9.Visible = False
            cboStr_9.Visible = False
            cboInputRanage_9.Visible = False
            cboAction_9.Visible = False
            Label29.Visible = False
        Else
            lblDelay_9.Visible = True
            Label30.Visible = True
            TrackBar9.Visible = True
            cboStr_9.Visible = True
            cboInputRanage_9.Visible = True
            cboAction_9.Visible = True
            Label29.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as row 1, with Label34 showing the delay and Label33 hidden alongside; JC_ITEM reports
    ''' a clash on this row from other rows as input 20.
    ''' </summary>
    Private Sub cboInput_10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_10.SelectedIndexChanged
        JC_ITEM(cboInput_10)
        If cboInput_10.SelectedIndex > 0 Then
            lblDelay_10.Visible = False
            Label34.Visible = False
            TrackBar10.Visible = False
            cboStr_10.Visible = False
            cboInputRanage_10.Visible = False
            cboAction_10.Visible = False
            Label33.Visible = False
        Else
            lblDelay_10.Visible = True
            Label34.Visible = True
            TrackBar10.Visible = True
            cboStr_10.Visible = True
            cboInputRanage_10.Visible = True
            cboAction_10.Visible = True
            Label33.Visible = True
        End If
    End Sub

End Class
