''' <summary>
''' Mirrors a block of entries in the shared Define_7200N.BigConfig_2000.ConfigList (indices 175 to
''' 188) onto four check boxes and ten EditConfig controls. On load the form sets its labels and
''' then reads the entries into the controls. When it is re-enabled, the shared ReadValueFlag
''' decides whether it reads again or writes back. On close it always writes back. The four check
''' boxes gate their panels, both when values are loaded and when the user toggles them.
''' </summary>
Public Class Frm_PressureSensor
    ''' <summary>
    ''' Runs only on the transition to enabled. A true ReadValueFlag refreshes the controls from the
    ''' shared list. A false flag pushes the current control values into the list instead, so
    ''' another part of the program decides which way data flows each time the form comes back.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_7200N.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edits into the shared list as the form closes, so they survive in
    ''' Define_7200N.BigConfig_2000 after the form is gone.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Linguister runs first, so the labels, ranges and track limits are already set on the
    ''' EditConfig controls when ReadValue assigns their CValue.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Fills the controls from the list in a fixed order: flags first, then values, then panel
    ''' states. If any step throws, the controls filled before it keep their new values and only a
    ''' message box reports the failure.
    ''' </summary>
    Private Sub ReadValue()
        Dim CheckCorrectness As Boolean = False
        Dim ErrorString As String = ""
        Try
            ' The flag entries are 175, 178, 181 and 185, and each is followed by its value
            ' entries. Only an exact 1 checks the box, so a stored 0 or 2 both show as unchecked.
            CheckBox1.Checked = IIf(Define_7200N.BigConfig_2000.ConfigList.Item(175).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(Define_7200N.BigConfig_2000.ConfigList.Item(178).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(Define_7200N.BigConfig_2000.ConfigList.Item(181).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(Define_7200N.BigConfig_2000.ConfigList.Item(185).IndataValue = 1, True, False)

            ' Numeric entries pass through NorleNix.SharedFun.Cint16 on the way in. WriteValue
            ' sends them back through Cuint16, so the read and write conversions are not the same
            ' function.
            EditConfig1.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(176).IndataValue)
            EditConfig2.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(177).IndataValue)
            EditConfig3.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(179).IndataValue)
            EditConfig4.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(180).IndataValue)
            EditConfig5.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(182).IndataValue)
            EditConfig6.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(183).IndataValue)
            EditConfig7.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(184).IndataValue)
            EditConfig8.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(186).IndataValue)
            EditConfig9.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(187).IndataValue)
            EditConfig10.CValue = NorleNix.SharedFun.Cint16(Define_7200N.BigConfig_2000.ConfigList.Item(188).IndataValue)

            ' These assignments are needed because assigning Checked a value equal to its current
            ' one raises no CheckedChanged. Without them a panel could keep a state left over from
            ' before the reload.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            If ErrorString Is Nothing Then Throw New Exception(ErrorString)
        Catch ex As Exception
            ' Catches every exception from the reads above and reports it with the form's caption,
            ' without rethrowing.
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of ReadValue, using the same index-to-control pairing. Any change to an index must
    ''' be made in both methods, or values will be read from one entry and saved to another.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Writes 1 or 0 only. A flag stored as 2 reads back as unchecked and is then saved as
            ' 0 on the next write.
            Define_7200N.BigConfig_2000.ConfigList.Item(175).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            Define_7200N.BigConfig_2000.ConfigList.Item(178).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            Define_7200N.BigConfig_2000.ConfigList.Item(181).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            Define_7200N.BigConfig_2000.ConfigList.Item(185).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)

            ' Values are written back in the same index order ReadValue used, each converted with
            ' Cuint16 from the control's CValue.
            Define_7200N.BigConfig_2000.ConfigList.Item(176).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig1.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(177).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig2.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(179).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig3.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(180).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig4.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(182).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig5.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(183).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig6.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(184).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig7.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(186).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig8.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(187).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig9.CValue)
            Define_7200N.BigConfig_2000.ConfigList.Item(188).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig10.CValue)
        Catch ex As Exception
            ' A failure partway leaves the entries written so far already changed in the shared
            ' list.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the visible text from NorleNix.Common.Language. Chinese and Taiwan get their own
    ''' strings, and every other language value falls through to English.
    ''' </summary>
    Public Sub Linguister()
        ' The first two panels' edits are labelled set value and delay. The last two groups add a
        ' return value between them, which matches three value indices following flags 181 and
        ' 185.
        If (NorleNix.Common.Language = NorleNix.Common._Language.chinese) Then
            Me.GroupBox1.Text = "压力传感器(ECU)"
            Me.CheckBox1.Text = "过高停机"
            Me.CheckBox2.Text = "过低停机"
            Me.CheckBox3.Text = "过高警告"
            Me.CheckBox4.Text = "过低警告"

            Me.EditConfig1.CName = "设置值"
            Me.EditConfig2.CName = "延时值"
            Me.EditConfig3.CName = "设置值"
            Me.EditConfig4.CName = "延时值"
            Me.EditConfig5.CName = "设置值"
            Me.EditConfig6.CName = "返回值"
            Me.EditConfig7.CName = "延时值"
            Me.EditConfig8.CName = "设置值"
            Me.EditConfig9.CName = "返回值"
            Me.EditConfig10.CName = "延时值"
        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.Taiwan) Then
            Me.GroupBox1.Text = "壓力傳感器(ECU)"
            Me.CheckBox1.Text = "過高停機"
            Me.CheckBox2.Text = "過低停機"
            Me.CheckBox3.Text = "過高警告"
            Me.CheckBox4.Text = "過低警告"

            Me.EditConfig1.CName = "設置值"
            Me.EditConfig2.CName = "延時值"
            Me.EditConfig3.CName = "設置值"
            Me.EditConfig4.CName = "延時值"
            Me.EditConfig5.CName = "設置值"
            Me.EditConfig6.CName = "返回值"
            Me.EditConfig7.CName = "延時值"
            Me.EditConfig8.CName = "設置值"
            Me.EditConfig9.CName = "返回值"
            Me.EditConfig10.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Pressure Sensor(ECU)"
            Me.CheckBox1.Text = "Over Shutdown"
            Me.CheckBox2.Text = "Under Shutdown"
            Me.CheckBox3.Text = "Over Warn"
            Me.CheckBox4.Text = "Under Warn"

            Me.EditConfig1.CName = "SetVal"
            Me.EditConfig2.CName = "Delay"
            Me.EditConfig3.CName = "SetVal"
            Me.EditConfig4.CName = "Delay"
            Me.EditConfig5.CName = "SetVal"
            Me.EditConfig6.CName = "Return"
            Me.EditConfig7.CName = "Delay"
            Me.EditConfig8.CName = "SetVal"
            Me.EditConfig9.CName = "Return"
            Me.EditConfig10.CName = "Delay"
        End If

        ' Range, unit and 0 to 1000 track limits are set regardless of language, and only on the
        ' set and return edits (1, 3, 5, 6, 8, 9). The delay edits (2, 4, 7, 10) get none of these
        ' here.
        Me.EditConfig1.CRange = "(0-1000)kPa" : Me.EditConfig1.CUnit = "kPa" : Me.EditConfig1.CTrackMax = 1000 : Me.EditConfig1.CTrackMin = 0
        Me.EditConfig3.CRange = "(0-1000)kPa" : Me.EditConfig3.CUnit = "kPa" : Me.EditConfig3.CTrackMax = 1000 : Me.EditConfig3.CTrackMin = 0
        Me.EditConfig5.CRange = "(0-1000)kPa" : Me.EditConfig5.CUnit = "kPa" : Me.EditConfig5.CTrackMax = 1000 : Me.EditConfig5.CTrackMin = 0
        Me.EditConfig6.CRange = "(0-1000)kPa" : Me.EditConfig6.CUnit = "kPa" : Me.EditConfig6.CTrackMax = 1000 : Me.EditConfig6.CTrackMin = 0
        Me.EditConfig8.CRange = "(0-1000)kPa" : Me.EditConfig8.CUnit = "kPa" : Me.EditConfig8.CTrackMax = 1000 : Me.EditConfig8.CTrackMin = 0
        Me.EditConfig9.CRange = "(0-1000)kPa" : Me.EditConfig9.CUnit = "kPa" : Me.EditConfig9.CTrackMax = 1000 : Me.EditConfig9.CTrackMin = 0
    End Sub

    ''' <summary>
    ''' Keeps each panel's enabled state tied to its check box during user interaction, matching
    ''' what ReadValue applies after loading.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub


End Class
