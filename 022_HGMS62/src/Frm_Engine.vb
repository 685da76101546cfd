' Shows one engine settings page and keeps its controls in step with entries of
' BigConfig_1200.ConfigList, with each control tied to a fixed list index. Load fills the combo
' boxes, sets captions through Linguister, then calls ReadValue. Closing the form calls
' WriteValue, and re-enabling it calls ReadValue or WriteValue depending on ReadValueFlag. The
' three check boxes share one list entry, stored as their bit sum minus one, and their click
' handlers keep at least one box checked. Two value-change handlers redraw the load-speed caption
' from the rated speed and a percentage.
Imports NorleNix.Common

Public Class Frm_Engine

    ''' <summary>
    ''' Acts only when the form becomes enabled. ReadValueFlag picks the direction: True reloads the
    ''' controls from the list, otherwise the current control values are pushed into it.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies control values back into the list on close, so edits are kept without a separate save
    ''' step.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Items must exist before ReadValue runs, because setting SelectedIndex past the item
        ' count throws and ReadValue would jump to its error message.
        AddComboItem(ComboBox1, EngineType_C, EngineType_TW, EngineType_E)

        AddComboItem(ComboBox2, ChargerSelect_C, ChargerSelect_TW, ChargerSelect_E)
        AddComboItem(ComboBox3, ChargerSelect_C, ChargerSelect_TW, ChargerSelect_E)
        AddComboItem(ComboBox4, ChargerSelect_C, ChargerSelect_TW, ChargerSelect_E)
        AddComboItem(ComboBox5, ChargerSelect_C, ChargerSelect_TW, ChargerSelect_E)

        AddComboItem(ComboBox6, CANBaudRate_C, CANBaudRate_C, CANBaudRate_C)

        ' Captions come from Language. Values are loaded last, once every combo box has its items.
        Linguister()

        ReadValue()

    End Sub

    ''' <summary>
    ''' Copies list entries into controls by fixed index. This index-to-control map must match
    ''' WriteValue's, or a value would land in a different entry on the next save. Any exception
    ''' stops the remaining assignments, leaves the earlier ones applied, and shows a single message
    ''' box.
    ''' </summary>
    Private Sub ReadValue()

        Try

            ComboBox1.SelectedIndex = BigConfig_1200.ConfigList(0).IndataValue
            EditConfig_3.CValue = BigConfig_1200.ConfigList(1).IndataValue
            EditConfig_12.CValue = BigConfig_1200.ConfigList(2).IndataValue
            EditConfig_1.CValue = BigConfig_1200.ConfigList(3).IndataValue
            ' NumericUpDown.Value throws if the stored number lies outside the control's Minimum
            ' and Maximum, which ends ReadValue at this point.
            NumericUpDown1.Value = BigConfig_1200.ConfigList(33).IndataValue
            EditConfig_9.CValue = BigConfig_1200.ConfigList(35).IndataValue
            EditConfig_2.CValue = BigConfig_1200.ConfigList(36).IndataValue
            EditConfig_10.CValue = BigConfig_1200.ConfigList(37).IndataValue

            ' Entry 34 stores the check-box combination as bit sum minus one, where box 1 = 1, box
            ' 2 = 2 and box 3 = 4. For example, 4 means a sum of 5, so boxes 1 and 3 are checked.
            ' Values outside 0 to 6 match no case and leave the boxes as they were.
            Select Case BigConfig_1200.ConfigList(34).IndataValue
                Case 0
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = False
                Case 1
                    CheckBox1.Checked = False
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                Case 2
                    CheckBox1.Checked = True
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                Case 3
                    CheckBox1.Checked = False
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True
                Case 4
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True
                Case 5
                    CheckBox1.Checked = False
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True
                Case 6
                    CheckBox1.Checked = True
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True


            End Select


            EditConfig_4.CValue = BigConfig_1200.ConfigList(44).IndataValue
            EditConfig_5.CValue = BigConfig_1200.ConfigList(46).IndataValue
            ComboBox2.SelectedIndex = BigConfig_1200.ConfigList(47).IndataValue
            ComboBox4.SelectedIndex = BigConfig_1200.ConfigList(49).IndataValue
            ComboBox5.SelectedIndex = BigConfig_1200.ConfigList(50).IndataValue

            ComboBox6.SelectedIndex = BigConfig_1200.ConfigList(45).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Reverses ReadValue using the same indices. On an exception, entries already written keep
    ''' their new values and the rest keep their old ones.
    ''' </summary>
    Private Sub WriteValue()

        Try

            BigConfig_1200.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1200.ConfigList(1).IndataValue = EditConfig_3.CValue
            BigConfig_1200.ConfigList(2).IndataValue = EditConfig_12.CValue
            BigConfig_1200.ConfigList(3).IndataValue = EditConfig_1.CValue
            BigConfig_1200.ConfigList(33).IndataValue = NumericUpDown1.Value
            BigConfig_1200.ConfigList(35).IndataValue = EditConfig_9.CValue
            BigConfig_1200.ConfigList(36).IndataValue = EditConfig_2.CValue
            BigConfig_1200.ConfigList(37).IndataValue = EditConfig_10.CValue


            BigConfig_1200.ConfigList(44).IndataValue = EditConfig_4.CValue
            BigConfig_1200.ConfigList(46).IndataValue = EditConfig_5.CValue
            BigConfig_1200.ConfigList(47).IndataValue = ComboBox2.SelectedIndex
            BigConfig_1200.ConfigList(49).IndataValue = ComboBox4.SelectedIndex
            BigConfig_1200.ConfigList(50).IndataValue = ComboBox5.SelectedIndex

            ' Builds the bit sum from the boxes. Because the click handlers keep at least one box
            ' checked, the sum stays between 1 and 7.
            Dim startsucceedselect As Byte = &H0

            If CheckBox1.Checked = True Then startsucceedselect = startsucceedselect + 1
            If CheckBox2.Checked = True Then startsucceedselect = startsucceedselect + 2
            If CheckBox3.Checked = True Then startsucceedselect = startsucceedselect + 4

            ' Subtracting one maps sums 1–7 onto 0–6, the range ReadValue decodes. For example,
            ' boxes 2 and 3 give 2 + 4 = 6, which is stored as 5.
            startsucceedselect = startsucceedselect - 1

            BigConfig_1200.ConfigList(34).IndataValue = startsucceedselect

            BigConfig_1200.ConfigList(44).IndataValue = EditConfig_4.CValue
            BigConfig_1200.ConfigList(46).IndataValue = EditConfig_5.CValue

            BigConfig_1200.ConfigList(45).IndataValue = ComboBox6.SelectedIndex

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Runs on CheckBox2 clicks. If CheckBox1 and CheckBox3 are both off, CheckBox2 is checked
    ''' again, so unchecking the last checked box is undone.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox1.Checked = False And CheckBox3.Checked = False Then
            CheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for CheckBox1 clicks: it is re-checked when CheckBox2 and CheckBox3 are both off.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox2.Checked = False And CheckBox3.Checked = False Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for CheckBox3 clicks: it is re-checked when CheckBox1 and CheckBox2 are both off.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If CheckBox2.Checked = False And CheckBox1.Checked = False Then
            CheckBox3.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Sets captions for three cases. ZHw and ZHf each get their own Chinese text, and any other
    ''' Language value falls through to English. Only captions and names change; control values are
    ''' untouched.
    ''' </summary>
    Public Sub Linguister()

        If Language = ZHw Then

            Me.GroupBox1.Text = "发动机选项"
            Me.Label1.Text = "发动机类型"

            Me.EditConfig_3.CName = "发动机齿数"
            Me.EditConfig_12.CName = "发动机额定转速"
            Me.EditConfig_1.CName = "带载转速"
            Me.Label6.Text = "CAN波特率"

            Me.EditConfig_4.CName = "发动机怠速转速"

            Me.GroupBox2.Text = "起动"
            Me.Label11.Text = "起动次数"

            Me.Label24.Text = "(1-10)次"

            Me.GroupBox3.Text = "起动成功条件"

            Me.EditConfig_9.CName = "频率"
            Me.EditConfig_2.CName = "转速"
            Me.EditConfig_10.CName = "油压"

            Me.EditConfig_5.CName = "TSC1源地址"

            Me.GroupBox4.Text = "ECU类型发动机"


            Me.Label2.Text = "充电机电压采样选择"
            Me.Label3.Text = "转速采样选择"
            Me.Label4.Text = "温度采样选择"
            Me.Label5.Text = "油压采样选择"


        ElseIf Language = ZHf Then

            Me.GroupBox1.Text = "發動機選項"
            Me.Label1.Text = "發動機類型"

            Me.EditConfig_3.CName = "發動機齒數"
            Me.EditConfig_12.CName = "發動機額定轉速"
            Me.EditConfig_1.CName = "帶載轉速"

            Me.EditConfig_4.CName = "發動機怠速轉速"

            Me.GroupBox2.Text = "起動"
            Me.Label11.Text = "起動次數"

            Me.Label24.Text = "(1-10)次"

            Me.GroupBox3.Text = "起動成功條件"

            Me.EditConfig_9.CName = "頻率"
            Me.EditConfig_2.CName = "轉速"
            Me.EditConfig_10.CName = "油壓"
            Me.Label6.Text = "CAN波特率"

            Me.EditConfig_5.CName = "TSC1源地址"


            Me.GroupBox4.Text = "ECU類型發動機"


            Me.Label2.Text = "充電機電壓采樣選擇"
            Me.Label3.Text = "轉速采樣選擇"
            Me.Label4.Text = "溫度采樣選擇"
            Me.Label5.Text = "油壓采樣選擇"

        Else

            Me.GroupBox1.Text = "Engine Options"
            Me.Label1.Text = "Engine Type"

            Me.EditConfig_3.CName = "Flywheel Teeth"
            Me.EditConfig_12.CName = "Rated Speed"
            Me.EditConfig_1.CName = "Speed On Load"

            Me.EditConfig_4.CName = "Idle Speed"

            Me.GroupBox2.Text = "Crank"
            Me.Label11.Text = "Start Attempts"

            Me.Label24.Text = "(1-10)times"

            Me.GroupBox3.Text = "Disconnect Conditions"

            Me.EditConfig_9.CName = "Frequency"
            Me.EditConfig_2.CName = "Speed"
            Me.EditConfig_10.CName = "Oil Pressure"
            Me.Label6.Text = "CAN Baud"

            Me.EditConfig_5.CName = "TSC1 Address"


            Me.GroupBox4.Text = "ECU Engine"


            Me.Label2.Text = "D+ Sample Selection"
            Me.Label3.Text = "Speed Options"
            Me.Label4.Text = "TempSensor Options"
            Me.Label5.Text = "Oil Press. Options"

        End If

    End Sub

    ''' <summary>
    ''' Both value-change handlers build the same caption, so it refreshes when either the rated
    ''' speed or the percentage changes.
    ''' </summary>
    Private Sub EditConfig_12_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange
        ' The product is computed before the integer division. For example, a rated speed of 1500
        ' at 95 gives 142500 \ 100 = 1425, shown as "95% (1425r/min)". Any remainder is dropped,
        ' not rounded.
        EditConfig_1.CView = EditConfig_1.CValue & "% (" & EditConfig_12.CValue * EditConfig_1.CValue \ 100 & "r/min)"
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Same formula as the rated-speed handler; the two lines must stay identical or the
        ' caption will differ depending on which value changed last.
        EditConfig_1.CView = EditConfig_1.CValue & "% (" & EditConfig_12.CValue * EditConfig_1.CValue \ 100 & "r/min)"
    End Sub

End Class
