' Binds three maintenance-alarm groups of BigConfig_Maintenance to this form's controls. Load
' fills each action combo box with the action list for the current language, then calls ReadValue
' to copy config values into the controls. WriteValue copies them back when the form closes, or
' when EnabledChanged fires with ReadValueFlag false. valueLoaded stops a failed or partial read
' from being written back, and frmLoad keeps the text-box handlers idle until the first load ends.
' The three display-string boxes show gray Info text when empty, and GetStr turns certain fixed
' texts into an empty string before they are stored.
Imports NorleNix

Public Class Frm_Maintenance
#Region "窗体变量"
    ''' <summary>
    ''' Set only at the end of Load, so the text-box handlers do nothing while the first ReadValue
    ''' assigns their Text.
    ''' </summary>
    Private frmLoad As Boolean = False '''''''''''''''  窗体是否加载完毕----2012-08-26
    ''' <summary>
    ''' True only after ReadValue has loaded every field, so WriteValue never stores a partly
    ''' loaded page.
    ''' </summary>
    Private valueLoaded As Boolean = False
#End Region
#Region "窗体加载"

    ''' <summary>
    ''' ReadValueFlag comes from outside this form. True reloads the controls from config and false
    ''' saves them, so each enable or disable of the form syncs in one direction.
    ''' </summary>
    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    '''''''''--2012-03-15---------'''
    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves edits on close. Has no effect if the last ReadValue did not finish.
        WriteValue()
    End Sub
    ''''''''''''''''''''''''''''''''''
    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SuspendLayout()
        ' Items must be added before ReadValue sets SelectedIndex, because an index past the end
        ' of the list would throw and abort the load. All nine boxes get the same list, so a
        ' stored index means the same action in every group.
        For Each cobValue As Windows.Forms.ComboBox In New ComboBox() {cboAction1, cboAction1A, cboAction1B, cboAction2, cboAction2A, cboAction2B, cboAction3, cboAction3A, cboAction3B}
            If Common.Language = Common._Language.zh_CN Then
                cobValue.Items.AddRange(Action_C)
            ElseIf Common.Language = Common._Language.zh_TW Then
                cobValue.Items.AddRange(Action_TW)
            Else
                cobValue.Items.AddRange(Action_E)
            End If
        Next
        Me.ResumeLayout()
        ' frmLoad is still False here, so the Text assignments inside ReadValue do not reach the
        ' text-box handlers.
        ReadValue()
        frmLoad = True ''''''''''''  窗体加载完毕----2012-08-26
    End Sub
#End Region
#Region "控件值改变"
    Private Sub ReadValue()
        ' Cleared first so that an exception partway through leaves it False, and WriteValue then
        ' saves nothing.
        valueLoaded = False
        Try
            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked. Changing
            ' Checked raises the matching chkWH CheckedChanged handler, which sets the group's
            ' panel.
            chkWH1.Checked = IIf(BigConfig_Maintenance.ConfigList(0).IndataValue = 1, True, False)
            ' NumericUpDown.Value throws ArgumentOutOfRangeException for a stored number outside
            ' the control's Minimum..Maximum. That exception ends in the Catch below with
            ' valueLoaded still False.
            nudTime1.Value = BigConfig_Maintenance.ConfigList(1).IndataValue

            cboAction1.SelectedIndex = BigConfig_Maintenance.ConfigList(2).IndataValue
            nudTime1A.Value = BigConfig_Maintenance.ConfigList(3).IndataValue
            cboAction1A.SelectedIndex = BigConfig_Maintenance.ConfigList(4).IndataValue
            nudTime1B.Value = BigConfig_Maintenance.ConfigList(5).IndataValue
            cboAction1B.SelectedIndex = BigConfig_Maintenance.ConfigList(6).IndataValue
            chkReset1.Checked = IIf(BigConfig_Maintenance.ConfigList(8).IndataValue = 1, True, False)
            ' Each group uses the same layout from base 0, 20 or 40: +0 enable, +1 time, +2
            ' action, +3/+4 time and action A, +5/+6 time and action B, +8 reset. For example,
            ' group 2's reset is 20+8 = 28.
            chkWH2.Checked = IIf(BigConfig_Maintenance.ConfigList(20).IndataValue = 1, True, False)
            nudTime2.Value = BigConfig_Maintenance.ConfigList(21).IndataValue

            cboAction2.SelectedIndex = BigConfig_Maintenance.ConfigList(22).IndataValue
            nudTime2A.Value = BigConfig_Maintenance.ConfigList(23).IndataValue
            cboAction2A.SelectedIndex = BigConfig_Maintenance.ConfigList(24).IndataValue
            nudTime2B.Value = BigConfig_Maintenance.ConfigList(25).IndataValue
            cboAction2B.SelectedIndex = BigConfig_Maintenance.ConfigList(26).IndataValue
            chkReset2.Checked = IIf(BigConfig_Maintenance.ConfigList(28).IndataValue = 1, True, False)
            chkWH3.Checked = IIf(BigConfig_Maintenance.ConfigList(40).IndataValue = 1, True, False)
            nudTime3.Value = BigConfig_Maintenance.ConfigList(41).IndataValue

            cboAction3.SelectedIndex = BigConfig_Maintenance.ConfigList(42).IndataValue
            nudTime3A.Value = BigConfig_Maintenance.ConfigList(43).IndataValue
            cboAction3A.SelectedIndex = BigConfig_Maintenance.ConfigList(44).IndataValue
            nudTime3B.Value = BigConfig_Maintenance.ConfigList(45).IndataValue
            cboAction3B.SelectedIndex = BigConfig_Maintenance.ConfigList(46).IndataValue
            chkReset3.Checked = IIf(BigConfig_Maintenance.ConfigList(48).IndataValue = 1, True, False)

            ' Each display string sits at base+10 with length 10, giving offsets 10, 30 and 50.
            txtBQ1.Text = stringFromConfig(BigConfig_Maintenance, 10, 10, False)
            txtBQ2.Text = stringFromConfig(BigConfig_Maintenance, 30, 10, False)
            txtBQ3.Text = stringFromConfig(BigConfig_Maintenance, 50, 10, False)
            For Each tmpTxt As TextBox In New TextBox() {txtBQ1, txtBQ2, txtBQ3}
                ' A blank string shows the Info text in gray. Otherwise the text is trimmed and
                ' shown in black, and the MouseClick and LostFocus handlers compare against that
                ' Info text.
                If Len(Trim(tmpTxt.Text)) = 0 Then
                    tmpTxt.Text = Info(info_Text.输入维护报警显示字符串)
                    tmpTxt.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    tmpTxt.Text = Trim(tmpTxt.Text)
                    tmpTxt.ForeColor = Color.Black
                End If
            Next


            valueLoaded = True
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        If Not valueLoaded Then
            Exit Sub
        End If
        Try
            ' Mirrors ReadValue slot for slot. Checkboxes are stored as 1 or 0, and combo boxes as
            ' SelectedIndex, which is -1 when nothing is selected.
            BigConfig_Maintenance.ConfigList(0).IndataValue = IIf(chkWH1.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(1).IndataValue = nudTime1.Value

            BigConfig_Maintenance.ConfigList(2).IndataValue = cboAction1.SelectedIndex
            BigConfig_Maintenance.ConfigList(3).IndataValue = nudTime1A.Value
            BigConfig_Maintenance.ConfigList(4).IndataValue = cboAction1A.SelectedIndex
            BigConfig_Maintenance.ConfigList(5).IndataValue = nudTime1B.Value
            BigConfig_Maintenance.ConfigList(6).IndataValue = cboAction1B.SelectedIndex
            BigConfig_Maintenance.ConfigList(8).IndataValue = IIf(chkReset1.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(20).IndataValue = IIf(chkWH2.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(21).IndataValue = nudTime2.Value

            BigConfig_Maintenance.ConfigList(22).IndataValue = cboAction2.SelectedIndex
            BigConfig_Maintenance.ConfigList(23).IndataValue = nudTime2A.Value
            BigConfig_Maintenance.ConfigList(24).IndataValue = cboAction2A.SelectedIndex
            BigConfig_Maintenance.ConfigList(25).IndataValue = nudTime2B.Value
            BigConfig_Maintenance.ConfigList(26).IndataValue = cboAction2B.SelectedIndex
            BigConfig_Maintenance.ConfigList(28).IndataValue = IIf(chkReset2.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(40).IndataValue = IIf(chkWH3.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(41).IndataValue = nudTime3.Value

            BigConfig_Maintenance.ConfigList(42).IndataValue = cboAction3.SelectedIndex
            BigConfig_Maintenance.ConfigList(43).IndataValue = nudTime3A.Value
            BigConfig_Maintenance.ConfigList(44).IndataValue = cboAction3A.SelectedIndex
            BigConfig_Maintenance.ConfigList(45).IndataValue = nudTime3B.Value
            BigConfig_Maintenance.ConfigList(46).IndataValue = cboAction3B.SelectedIndex
            BigConfig_Maintenance.ConfigList(48).IndataValue = IIf(chkReset3.Checked, 1, 0)

            ' Each text passes through GetStr first, so a box still showing one of the fixed texts
            ' GetStr checks is stored as an empty string.
            string2Config(GetStr(txtBQ1.Text), BigConfig_Maintenance, 10, 10)   '''''''''-----2012-08-29----'''
            string2Config(GetStr(txtBQ2.Text), BigConfig_Maintenance, 30, 10)   '''''''''-----2012-08-29----'''
            string2Config(GetStr(txtBQ3.Text), BigConfig_Maintenance, 50, 10)   '''''''''-----2012-08-29----'''
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "" when the text equals entry 55 of any of info_Text_C, info_Text_TW or info_Text_E,
    ''' whatever the current language is. Any other text is returned unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String    '''''''''-----2012-08-29----'''
        If tempStr = info_Text_C(55) Or _
           tempStr = info_Text_TW(55) Or _
           tempStr = info_Text_E(55) Then
            Return ""
        End If
        Return tempStr
    End Function

#End Region
#Region "文本框事件"
    Private Sub txtBQ1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBQ1.LostFocus, txtBQ2.LostFocus, txtBQ3.LostFocus
        If frmLoad = False Then '''''''''-----2012-09-01----'''
            Exit Sub
        End If
        Dim tmpTxt As TextBox = sender
        ' Empty or whitespace-only text on leaving the box is replaced by the gray Info text. Text
        ' the user typed is kept as is.
        If Trim(tmpTxt.Text) = "" Or tmpTxt.Text = Info(info_Text.输入维护报警显示字符串) Then
            tmpTxt.Text = Info(info_Text.输入维护报警显示字符串)
            tmpTxt.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub txtBQ1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBQ1.MouseClick, txtBQ2.MouseClick, txtBQ3.MouseClick
        If frmLoad = False Then '''''''''-----2012-09-01----'''
            Exit Sub
        End If
        Dim tmpTxt As TextBox = sender
        ' Clicking a box that shows the Info text empties it and switches to black for typing. Any
        ' other text is left alone.
        If tmpTxt.Text = Info(info_Text.输入维护报警显示字符串) Then
            tmpTxt.Text = ""
            tmpTxt.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtBQ1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBQ1.TextChanged, txtBQ2.TextChanged, txtBQ3.TextChanged
        If frmLoad = False Then '''''''''-----2012-09-01----'''
            Exit Sub
        End If
        Dim tmpTxt As TextBox = sender
        ' While the Info text is shown, ChkTxtMaxByte_UTF8 is not called with the limit of 20.
        If tmpTxt.Text <> Info(info_Text.输入维护报警显示字符串) Then
            ChkTxtMaxByte_UTF8(tmpTxt, 20)
        End If

    End Sub


#End Region
#Region "复选框事件"
    Private Sub chkWH1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH1.CheckedChanged
        ' Panel4 is enabled exactly while chkWH1 is checked. The next two handlers do the same for
        ' Panel5 with chkWH2 and Panel6 with chkWH3.
        Panel4.Enabled = chkWH1.Checked
    End Sub

    Private Sub chkWH2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH2.CheckedChanged
        Panel5.Enabled = chkWH2.Checked
    End Sub

    Private Sub chkWH3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH3.CheckedChanged
        Panel6.Enabled = chkWH3.Checked
    End Sub
#End Region

End Class
