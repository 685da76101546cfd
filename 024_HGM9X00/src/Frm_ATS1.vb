' Edits a group of switch settings held in the shared IndataConfig array, using four track bars,
' four check boxes and, for HGM9520 and HGM9560 only, a combo box. Load sets panels, group box
' size and label language from the model name in InitValue(0) and the language code in
' InitValue(1). It then calls Init, which copies config slots into the controls through ReadValue.
' Each track bar is paired with a NumericUpDown and a seconds label, and the two controls keep
' each other in step. WriteValue copies the controls back into the same slots when the form
' closes, or when it is disabled while ReadWriteFlag is false.
Imports NorleNix.Comon.LanguageManager
Public Class Frm_ATS1

    Private Sub Frm_ATS1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Toggling Enabled drives syncing: with ReadWriteFlag set, the controls are reloaded from
        ' IndataConfig; otherwise their current state is saved back into it.
        If (ReadWriteFlag) Then
            Init()
        Else
            WriteValue()

        End If

    End Sub
    ''' <summary>
    ''' ReadValue assigns track bar values, but ValueChanged fires only when a value actually
    ''' changes, so the labels are refreshed here explicitly. Track bars hold tenths of a second,
    ''' except TrackBar3, whose label comes from DisTime; e.g. TrackBar1 at 25 shows "2.5s".
    ''' </summary>
    Private Sub Init()
        ReadValue()
        Label7.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
        Label8.Text = Format(TrackBar2.Value / 10, "0.0") + "s"
        Label9.Text = DisTime(TrackBar3.Value, 1)
        Label11.Text = Format(TrackBar4.Value / 10, "0.0") + "s"
    End Sub

    ''' <summary>
    ''' Saving on close keeps any edits made since the last disable in IndataConfig.
    ''' </summary>
    Private Sub Frm_ATS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_ATS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Items are added before Init runs, so the SelectedIndex restored by ReadValue points at
        ' an existing item.
        AddComboItem(ComboBox1, ParaSet.Ats_War_C, ParaSet.Ats_War_TW, ParaSet.Ats_War_E)
        Panel3.Visible = True
        Panel2.Visible = True
        Panel4.Visible = True
        CheckBox3.Visible = True
        Panel6.Visible = False
        ' The defaults above show most panels. A model ending in "20" keeps them, while one ending
        ' in "10", or the CAN variant, drops Panel3 and Panel5 and shrinks the box by 64 pixels.
        If InitValue(0).EndsWith("20") Then

        ElseIf (InitValue(0).EndsWith("10") Or InitValue(0) = "HGM9310MPU(CAN)") Then
            Panel3.Visible = False
            Panel5.Visible = False
            GroupBox1.Height = GroupBox1.Height - 64

        End If

        ' These fixed sizes override the shrink above; e.g. HGM9510 first loses 64 pixels, then
        ' gets height 225 and width 763.
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9580" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
            Panel3.Visible = False
            CheckBox3.Visible = False
            Panel4.Visible = False
            GroupBox1.Height = 225
            Label17.Visible = True
            Label18.Visible = True
            GroupBox1.Width = 763
        ElseIf InitValue(0) = "HGM9560" Then
            Panel6.Visible = True
            Panel3.Visible = False
            CheckBox3.Visible = True
            Panel4.Visible = False
            GroupBox1.Height = 338
            Label17.Visible = True
            Label18.Visible = True
            GroupBox1.Width = 763
        Else
            GroupBox1.Width = 647

        End If
        ' This block decides Panel6 for every model, overriding the earlier setting for HGM9560.
        If (InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9560") Then
            Panel6.Visible = True
        Else
            Panel6.Visible = False
        End If

        ' Panel7 depends on the reading in realTimeData(171): for HGM9520 it shows at 91 or more,
        ' for HGM9560 above 36, and for both when the reading is zero.
        If (InitValue(0) = "HGM9520") Then
            GroupBox1.Height = 338
            If ((realTimeData(171) >= 91) Or (realTimeData(171) = 0)) Then
                Panel7.Visible = True
            Else
                Panel7.Visible = False
            End If
        ElseIf (InitValue(0) = "HGM9560") Then
            GroupBox1.Height = 338
            If ((realTimeData(171) > 36) Or (realTimeData(171) = 0)) Then
                Panel7.Visible = True
            Else
                Panel7.Visible = False
            End If

        Else
            Panel7.Visible = False

        End If
        ' Language code 0, 2 or 1 picks the label set; any other code leaves the designer text.
        If (InitValue(1) = 0) Then

            GroupBox1.Text = "开关设置"

            Label19.Text = "市电开关失败动作"
            Label3.Text = "转换时间"
            Label1.Text = "合闸时间"
            Label2.Text = "分闸时间"
            Label10.Text = "检测时间"
            CheckBox2.Text = "分闸检测"
            CheckBox1.Text = "转换失败警告"
            CheckBox3.Text = "市电失败立即跳闸"
            CheckBox4.Text = "停机模式MB控制"

        ElseIf (InitValue(1) = 2) Then

            GroupBox1.Text = "開關設置"

            Label3.Text = "轉換時間"
            Label1.Text = "合閘時間"
            Label2.Text = "分閘時間"
            Label10.Text = "檢測時間"
            CheckBox2.Text = "分閘檢測"
            Label19.Text = "市電開關失敗動作"
            CheckBox1.Text = "轉換失敗警告"
            CheckBox3.Text = "市電失敗立即跳閘"
            CheckBox4.Text = "停機模式MB控制"
        ElseIf (InitValue(1) = 1) Then 'language 

            GroupBox1.Text = "Switch Settings"

            Label3.Text = "Transfer Time"
            Label1.Text = "Close Time"
            Label2.Text = "Open Time"
            Label10.Text = "Check Time"
            CheckBox2.Text = "Open Check"
            CheckBox1.Text = "Check Fail Warn"
            CheckBox3.Text = "Immediate Mains Dropout"
            CheckBox4.Text = "MB at Stop Mode"
            Label19.Text = "Mains AtS Fail Act"

        End If



        ' Init runs last, so values are loaded into controls whose visibility and text are already
        ' final.
        Init()

    End Sub

    Private Sub ReadValue()
        ' Any failure, such as a stored value outside a track bar's range, stops the remaining
        ' assignments and shows a message instead of throwing.
        Try


            ' Only these two models keep the combo selection, each in its own slot; for other
            ' models the combo is neither loaded nor saved.
            If (InitValue(0) = "HGM9520") Then
                ComboBox1.SelectedIndex = IndataConfig(2525)
            ElseIf InitValue(0) = "HGM9560" Then
                ComboBox1.SelectedIndex = IndataConfig(2516)
            End If
            TrackBar1.Value = IndataConfig(142)
            TrackBar2.Value = IndataConfig(143)
            TrackBar3.Value = IndataConfig(141)
            TrackBar4.Value = IndataConfig(144)
            ' A slot value of 1 reads as checked; any other value reads as unchecked.
            CheckBox1.Checked = IIf(IndataConfig(145) = 1, True, False)
            CheckBox2.Checked = IIf(IndataConfig(146) = 1, True, False)
            CheckBox3.Checked = IIf(IndataConfig(147) = 1, True, False)
            CheckBox4.Checked = IIf(IndataConfig(148) = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue slot for slot, so changing an index in one needs the same change in the
    ''' other. There is no error handling here, unlike ReadValue.
    ''' </summary>
    Private Sub WriteValue()

        If InitValue(0) = "HGM9520" Then
            IndataConfig(2525) = ComboBox1.SelectedIndex
        ElseIf InitValue(0) = "HGM9560" Then
            IndataConfig(2516) = ComboBox1.SelectedIndex
        End If
        IndataConfig(142) = TrackBar1.Value
        IndataConfig(143) = TrackBar2.Value
        IndataConfig(141) = TrackBar3.Value
        IndataConfig(144) = TrackBar4.Value
        ' Checked states are stored as 1 or 0.
        IndataConfig(145) = IIf(CheckBox1.Checked, 1, 0)
        IndataConfig(146) = IIf(CheckBox2.Checked, 1, 0)
        IndataConfig(147) = IIf(CheckBox3.Checked, 1, 0)
        IndataConfig(148) = IIf(CheckBox4.Checked, 1, 0)

    End Sub

    ''' <summary>
    ''' Handling both Scroll and ValueChanged also covers values set from code, such as by ReadValue
    ''' or by the paired NumericUpDown.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        NumericUpDown1.Value = TrackBar3.Value
        Label9.Text = DisTime(TrackBar3.Value, 1)
    End Sub


    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        NumericUpDown2.Value = Format(TrackBar1.Value / 10, "0.0")
        Label7.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
        ' A zero time shows the continuous-output text and any other value the pulse-output text.
        ' Language codes other than 0 and 2 get English here.
        If (TrackBar1.Value = 0) Then
            If InitValue(1) = 0 Then '中文
                Label17.Text = "持续输出"
            ElseIf InitValue(1) = 2 Then '香港繁体
                Label17.Text = "持續輸出"
            Else
                Label17.Text = "Continuous Output"
            End If
        Else
            If InitValue(1) = 0 Then '中文
                Label17.Text = "脉冲输出"
            ElseIf InitValue(1) = 2 Then '香港繁体
                Label17.Text = "脉衝輸出"
            Else
                Label17.Text = "Pulse Output"
            End If
        End If

    End Sub


    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        NumericUpDown3.Value = Format(TrackBar2.Value / 10, "0.0")
        Label8.Text = Format(TrackBar2.Value / 10, "0.0") + "s"
        If (TrackBar2.Value = 0) Then
            If InitValue(1) = 0 Then '中文
                Label18.Text = "持续输出"
            ElseIf InitValue(1) = 2 Then '香港繁体
                Label18.Text = "持續輸出"
            Else
                Label18.Text = "Continuous Output"
            End If
        Else
            If InitValue(1) = 0 Then '中文
                Label18.Text = "脉冲输出"
            ElseIf InitValue(1) = 2 Then '香港繁体
                Label18.Text = "脉衝輸出"
            Else
                Label18.Text = "Pulse Output"
            End If
        End If

    End Sub

    ''' <summary>
    ''' TrackBar4 uses the same tenths scale but has no output-mode text.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        NumericUpDown4.Value = Format(TrackBar4.Value / 10, "0.0")
        Label11.Text = Format(TrackBar4.Value / 10, "0.0") + "s"
    End Sub

    ''' <summary>
    ''' This is the reverse direction of the pairing. Setting a track bar raises its ValueChanged,
    ''' which writes the same number back to the up-down; since that value no longer changes, no
    ''' further event fires and the loop stops. Up-downs 2 to 4 are scaled by 10, e.g. 2.5 becomes
    ''' 25, while NumericUpDown1 maps one to one.
    ''' </summary>
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged

        Dim upDown As NumericUpDown = CType(sender, NumericUpDown)
        Select Case upDown.Name
            Case "NumericUpDown1"
                TrackBar3.Value = Convert.ToInt32(NumericUpDown1.Value)
            Case "NumericUpDown2"
                TrackBar1.Value = Convert.ToInt32((NumericUpDown2.Value) * 10)
            Case "NumericUpDown3"
                TrackBar2.Value = Convert.ToInt32((NumericUpDown3.Value) * 10)
            Case "NumericUpDown4"
                TrackBar4.Value = Convert.ToInt32((NumericUpDown4.Value) * 10)

        End Select
    End Sub


End Class
