Option Explicit On

''' <summary>
''' The rest of the load levels page: the active target slider, the mode boxes and the step
''' buttons beside each slider. They only change the page; the values reach the controller with
''' the configuration write.
''' </summary>
Partial Public Class Frm_4LoadLevels

    ''' <summary>
    ''' Recomputes the target labels and H7Value whenever TrackBar2 moves. TrackBar2 and TrackBar3
    ''' are in tenths of a percent, so 800 shows 80.0%. With RadioButton4 checked, TrackBar3 is
    ''' instead the power factor times 1000. Mode 0 takes its ratings from Config_Load items 2 and
    ''' 3, and mode 1 from Config_Sync items 75 and 76. Mode 3 shows a mains and generator split,
    ''' and mode 2 changes nothing here.
    ''' </summary>
    Private Sub TrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        Dim varXiShu As Single

        If ComboBox1.SelectedIndex = 0 Then
            If RadioButton3.Checked = True Then
                Dim power_cos As Single = BigConfig_Load.ConfigList(3).IndataValue
                ' power_cos holds the rated kvar, not a cosine. varXiShu becomes the power factor
                ' P / sqrt(P² + Q²), with P in kW and Q in kvar. For example, rated 100 kW and 75
                ' kvar with both sliders at 800 give P 80, Q 60 and a factor of 0.80. When both
                ' targets are zero the division is skipped and varXiShu stays 0.
                If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 + (TrackBar3.Value * power_cos / 1000.0F) ^ 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(varXiShu, "0.00") & " lag)"
                ' H7Value keeps the factor rounded to three decimals, which is 0.8 in the example
                ' above.
                H7Value = CInt(varXiShu * 1000.0F) / 1000.0
            ElseIf RadioButton4.Checked = True Then
                ' Here varXiShu becomes the kvar that the active target needs at the chosen
                ' factor, sqrt(P²/pf² − P²). At 80 kW and a factor of 0.80 it is 60 kvar. It stays
                ' 0 when the active target or TrackBar3 is zero.
                If ((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2 / (TrackBar3.Value / 100.0) ^ 2 - (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2) <> 0 _
                    And (TrackBar3.Value / 100.0) <> 0 Then
                    varXiShu = CSng(Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                If BigConfig_Load.ConfigList(3).IndataValue <> 0 Then
                    ' Within the rating, the label shows the kvar and its share of rated kvar, and
                    ' H7Value takes that share rather than the factor. For example, 60 of 75 kvar
                    ' shows 80.0% and gives 0.8.
                    If varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 100.0F <= 100.0F Then
                        Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar:" & _
                        Format(varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 100.0F, "0.0") & "%)"
                        H7Value = CInt(varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 1000.0F) / 1000.0
                    ElseIf varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 100.0F > 100.0F Then
                        ' Above the rating, TrackBar2 is cut to the active target whose kvar at
                        ' this factor equals the rating: Qrated·pf·1000 / (kW·sqrt(1 − pf²)) in
                        ' slider units. Rated 100 kW and 75 kvar at a factor of 0.60 give 562,
                        ' which is 56.2 kW and about 74.9 kvar. Setting Value raises this handler
                        ' again for the new target before the lines below run.
                        If BigConfig_Load.ConfigList(2).IndataValue <> 0 And TrackBar3.Value <> 100 Then
                            TrackBar2.Value = CInt(BigConfig_Load.ConfigList(3).IndataValue * TrackBar3.Value * 1000 / (BigConfig_Load.ConfigList(2).IndataValue * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        End If
                        ' varXiShu still holds the kvar computed before the cut, so this branch
                        ' runs. It replaces the label and H7Value written by the nested call with
                        ' the rated kvar at 100% and 1.0.
                        If varXiShu > BigConfig_Load.ConfigList(3).IndataValue Then
                            Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(BigConfig_Load.ConfigList(3).IndataValue, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F

                        Else
                            If ((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2 / (TrackBar3.Value / 100.0) ^ 2 - (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2) <> 0 _
                            And (TrackBar3.Value / 100.0) <> 0 Then
                                varXiShu = CSng(Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2))
                            End If
                            Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F

                        End If
                    End If
                Else
                    ' With a rated kvar of 0 no share can be formed, so only dashes are shown and
                    ' H7Value keeps its previous value.
                    Label22.Text = "---"
                End If
            End If
        ElseIf ComboBox1.SelectedIndex = 1 Then
            If RadioButton3.Checked = True Then
                If TrackBar2.Value <= 0 Then
                    ' In mode 1 with kvar selected, a zero or negative active target forces the
                    ' reactive target to 0.
                    TrackBar3.Value = 0
                End If
                ' Mode 1 uses Config_Sync item 75 in the kW role and item 76 in the kvar role,
                ' with the same factor formula. TrackBar2 may be negative here, because
                ' ComboBox1_SelectedIndexChanged sets its minimum to −1000 for this mode.
                Dim power_cos As Single = BigConfig_Sync.ConfigList(76).IndataValue
                If TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0) ^ 2 + (TrackBar3.Value * power_cos / 1000.0F) ^ 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                ' A negative active target gives a negative ratio, so only its magnitude is shown
                ' as the lag power factor.
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(Math.Abs(varXiShu), "0.00") & " lag)"
                ' Unlike the other branches, H7Value here is rounded to four decimals and keeps
                ' the sign of the factor.
                H7Value = CInt(varXiShu * 10000.0F) / 10000.0
            ElseIf RadioButton4.Checked = True Then
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                ' The power-factor form of mode 1 is shared with ComboBox1_SelectedIndexChanged
                ' through CommanSub, which writes Label22 and H7Value.
                Call CommanSub(BigConfig_Sync.ConfigList(76).IndataValue, BigConfig_Sync.ConfigList(75).IndataValue)
            End If
        ElseIf ComboBox1.SelectedIndex = 3 Then
            ' Mode 3 splits the load between mains and generator by the slider, labelled with the
            ' Mains_Str and Gen_Str texts. For example, 300 shows 30.0% with 30.0% mains and 70.0%
            ' generator.
            Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar2.Value / 10.0, "0.0") & "%:" _
                & Gen_Str & Format((1000 - TrackBar2.Value) / 10, "0.0") & "%)"

        End If

    End Sub
    ''' <summary>
    ''' Both call sites pass config 76 as WuGong and config 75 as YouGong, converted to Integer on
    ''' the way in.
    ''' </summary>
    Private Sub CommanSub(ByVal WuGong As Integer, ByVal YouGong As Integer)
        Dim varXiShu As Single
        ' The kvar branch matches mode 0 of TrackBar2_ValueChanged, with WuGong in the kvar role
        ' and YouGong in the kW role. H7Value is the factor rounded to three decimals.
        If RadioButton3.Checked = True Then
            Dim power_cos As Single = WuGong
            If TrackBar2.Value * YouGong <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                varXiShu = CSng(TrackBar2.Value * YouGong / 1000.0 / Math.Sqrt((TrackBar2.Value * YouGong / 1000.0) ^ 2 + (power_cos * TrackBar3.Value / 1000.0F) ^ 2))
            End If
            Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(varXiShu, "0.00") & " lag)"
            H7Value = CInt(varXiShu * 1000.0F) / 1000.0
        ElseIf RadioButton4.Checked = True Then
            ' Skips the root when the active target or the power factor is zero.
            If ((TrackBar2.Value * YouGong) ^ 2 / (TrackBar3.Value / 1000.0) ^ 2 - (TrackBar2.Value * YouGong) ^ 2) <> 0 _
            And (TrackBar3.Value / 1000.0) <> 0 Then
                varXiShu = CSng(Math.Sqrt((TrackBar2.Value * YouGong / 1000.0) ^ 2 / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * YouGong / 1000.0) ^ 2))
            End If
            If WuGong <> 0 Then
                ' Within the rating, H7Value is the kvar share of WuGong, as in mode 0. Above it,
                ' TrackBar2 is cut so that the kvar at this factor equals WuGong.
                If varXiShu / WuGong * 100.0F <= 100.0F Then
                    Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar:" & _
                    Format(varXiShu / WuGong * 100.0F, "0.0") & "%)"
                    H7Value = CInt(varXiShu / WuGong * 1000.0F) / 1000.0
                ElseIf varXiShu / WuGong * 100.0F > 100.0F Then
                    ' The cut needs a nonzero YouGong, since YouGong is in its divisor. A
                    ' TrackBar2 of exactly 0 is left as it is.
                    If YouGong <> 0 And TrackBar3.Value <> 1000 Then
                        If TrackBar2.Value > 0 Then
                            ' This is the same cut, keeping the sign of a negative target.
                            ' TrackBar3 = 1000 is excluded because the square root in the divisor
                            ' would be zero.
                            TrackBar2.Value = CInt(WuGong * TrackBar3.Value * 1000 / (YouGong * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        ElseIf TrackBar2.Value < 0 Then
                            TrackBar2.Value = -1 * CInt(WuGong * TrackBar3.Value * 1000 / (YouGong * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        End If
                    End If
                    ' The kvar is recomputed from the cut target before the label is written, and
                    ' the label always shows 100.0% with H7Value 1.0. The assignment above has
                    ' already rerun TrackBar2_ValueChanged for the new target, so these lines
                    ' overwrite what that nested run wrote to Label22 and H7Value.
                    If ((TrackBar2.Value * YouGong) ^ 2 / (TrackBar3.Value / 1000.0) ^ 2 - (TrackBar2.Value * YouGong) ^ 2) <> 0 _
                    And (TrackBar3.Value / 1000.0) <> 0 Then
                        varXiShu = CSng(Math.Sqrt((TrackBar2.Value * YouGong / 1000.0) ^ 2 / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * YouGong / 1000.0) ^ 2))
                    End If
                    Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar: 100.0%)"
                    H7Value = 1.0F

                End If

            Else
                Label22.Text = "---"
            End If

        End If

    End Sub
    ''' <summary>
    ''' Switching mode sets which panels are usable, sets TrackBar2's minimum for the mode and
    ''' rewrites the labels for it. Mode 2 leaves the labels as they were and keeps the −1000
    ''' minimum.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim varXiShu As Single
        ' Index 2 disables both target panels and lets TrackBar2 go down to -1000. The other modes
        ' set the minimum below.
        If Me.ComboBox1.SelectedIndex = 2 Then
            Panel2.Enabled = False
            Panel3.Enabled = False
            Me.TrackBar2.Minimum = -1000
        Else
            Panel2.Enabled = True
            Panel3.Enabled = True
        End If

        ' The export-mode and analogue adjustment panels are only usable in mode 0.
        If Me.ComboBox1.SelectedIndex = 0 Then
            Panel4.Enabled = True
            Panel6.Enabled = True
            Panel5.Enabled = True
            Panel7.Enabled = True
        Else
            Panel4.Enabled = False
            Panel6.Enabled = False
            Panel5.Enabled = False
            Panel7.Enabled = False
        End If

        If Me.ComboBox1.SelectedIndex = 0 Then
            Label13.Visible = False
            Label14.Visible = False
            ' Raising the minimum to 0 clamps a negative TrackBar2 value to 0.
            TrackBar2.Minimum = 0
            ' Mode 0 recomputes the same values as the kvar branch of TrackBar2_ValueChanged,
            ' whichever radio button is checked. It also shows TrackBar1 as a share of rated kW in
            ' Label18.
            Label18.Text = Format(TrackBar1.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar1.Value / 1000.0, "0.0") & " KW)"
            Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
            Dim power_cos As Single = BigConfig_Load.ConfigList(3).IndataValue
            If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                varXiShu = CSng(TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 + (power_cos * TrackBar3.Value / 1000.0F) ^ 2))
            End If
            Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(varXiShu, "0.00") & " lag)"
            H7Value = CInt(varXiShu * 1000.0F) / 1000.0
        ElseIf Me.ComboBox1.SelectedIndex = 1 Then
            Label13.Visible = True
            Label14.Visible = True
            TrackBar2.Minimum = -1000
            Dim power_cos As Single
            If BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or BigConfig_Sync.ConfigList(76).IndataValue <> 0 Then
                varXiShu = BigConfig_Sync.ConfigList(75).IndataValue / Math.Sqrt(BigConfig_Sync.ConfigList(75).IndataValue ^ 2 + BigConfig_Sync.ConfigList(76).IndataValue ^ 2)
                If (BigConfig_Sync.ConfigList(75).IndataValue ^ 2 / varXiShu ^ 2 - BigConfig_Sync.ConfigList(75).IndataValue ^ 2) <> 0 And varXiShu <> 0 Then
                    power_cos = CSng(Math.Sqrt(BigConfig_Sync.ConfigList(75).IndataValue ^ 2 / varXiShu ^ 2 - BigConfig_Sync.ConfigList(75).IndataValue ^ 2))
                End If
            End If
            ' Label18 and Label24 use item 75 as the kW basis. Label22 and H7Value come from
            ' CommanSub, which follows the checked radio button.
            Label18.Text = Format(TrackBar1.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar1.Value / 1000.0, "0.0") & " KW)"
            Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
            Call CommanSub(BigConfig_Sync.ConfigList(76).IndataValue, BigConfig_Sync.ConfigList(75).IndataValue)
        ElseIf Me.ComboBox1.SelectedIndex = 3 Then
            Label13.Visible = False
            Label14.Visible = False
            TrackBar2.Minimum = 0
            ' Mode 3 shows both TrackBar3 and TrackBar2 as a mains and generator split instead of
            ' kW and kvar.
            Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10.0, "0.0") & "%:" _
               & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar2.Value / 10.0, "0.0") & "%:" _
               & Gen_Str & Format((1000 - TrackBar2.Value) / 10, "0.0") & "%)"
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Each step is one slider unit, 0.1%. The bound check is needed because an out-of-range
        ' Value throws.
        If TrackBar1.Value > TrackBar1.Minimum Then
            TrackBar1.Value = TrackBar1.Value - 1
        End If
    End Sub

    ''' <summary>
    ''' This is Button6's upward counterpart, stopping at TrackBar1.Maximum.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If TrackBar1.Value < TrackBar1.Maximum Then
            TrackBar1.Value = TrackBar1.Value + 1
        End If
    End Sub


    ''' <summary>
    ''' Button7 and Button8 step TrackBar2. Each step raises TrackBar2_ValueChanged, so the labels
    ''' and H7Value follow, and a step that takes the kvar over its rating is cut back there.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If TrackBar2.Value < TrackBar2.Maximum Then
            TrackBar2.Value = TrackBar2.Value + 1
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If TrackBar2.Value > TrackBar2.Minimum Then
            TrackBar2.Value = TrackBar2.Value - 1
        End If
    End Sub

    ''' <summary>
    ''' Button10 and Button9 step TrackBar3 down and up. Each step is a tenth of a percent, or a
    ''' thousandth of the power factor when RadioButton4 is checked.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If TrackBar3.Value > TrackBar3.Minimum Then
            TrackBar3.Value = TrackBar3.Value - 1
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TrackBar3.Value < TrackBar3.Maximum Then
            TrackBar3.Value = TrackBar3.Value + 1
        End If
    End Sub

    ''' <summary>
    ''' ComboBox1_SelectedIndexChanged also sets Panel6 and Panel7, enabling them only in mode 0.
    ''' Their state therefore comes from whichever of the two handlers ran last.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Index 0 enables the analogue adjustment panel and disables the curve button, and any
        ' other index does the reverse.
        If ComboBox2.SelectedIndex = 0 Then
            Panel6.Enabled = True
            Button15.Enabled = False
        Else
            Panel6.Enabled = False
            Button15.Enabled = True
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Same rule for the var side: index 0 enables Panel7 and disables Button16.
        If ComboBox3.SelectedIndex = 0 Then
            Panel7.Enabled = True
            Button16.Enabled = False
        Else
            Panel7.Enabled = False
            Button16.Enabled = True
        End If
    End Sub

End Class
