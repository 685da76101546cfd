' Edits one group of sync settings and shows their live values beside the edit controls: a load
' level, a load mode, a signed active setpoint, a reactive setting entered either as a percentage
' or as a lagging power factor, and four output-mode choices. ReadValue copies BigConfig_Sync
' IndataValue entries into the controls, and WriteValue copies them back; these run on load, on
' re-enable (ReadValueFlag picks which one) and on close. The trackbar, radio and combo handlers
' recompute the preview labels from rated kW and kvar bases, convert between percent and power
' factor, and clamp trackbars, often by assigning another trackbar and so re-raising its handler.
' Timer1 keeps ReadSyncConfig raised and renders the ModValue entries. Each Set button fills
' JZDataBuf and then assigns WriteJZData the address Addr_Config_Sync plus the matching ConfigList
' index.
Imports NorleNix.SharedFun

Public Class Frm_4LoadLevels
    ''' <summary>
    ''' Holds the reactive setting in whichever unit TrackBar3 is not showing. With RadioButton3
    ''' (percent) it holds the resulting power factor; with RadioButton4 (power factor) it holds the
    ''' fraction of the reactive base, from 0.0 to 1.0. Because WriteValue and Button4 store
    ''' H7Value×1000 in power-factor mode, and TrackBar3 itself in percent mode, entry 70 always
    ''' holds the fraction in thousandths: 37.5% is stored as 375 either way.
    ''' </summary>
    Private H7Value As Single
    ''' <summary>
    ''' Language-dependent prefixes for the mode-3 split labels such as
    ''' "25.0%(Mains25.0%:Gen75.0%)". They are set in Load before ReadValue, because the mode-3
    ''' branches of the handlers that ReadValue triggers read them.
    ''' </summary>
    Private Mains_Str As String
    Private Gen_Str As String

    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling does nothing. ReadValueFlag chooses the
    ''' direction: refresh the controls from ConfigList, or push the control state into it.
    ''' </summary>
    Private Sub Frm_LoadLevels_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_LoadLevels_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped before ReadSyncConfig is cleared, so a pending tick cannot raise
        ' the flag again after the form is gone. WriteValue then keeps the edited control state in
        ' ConfigList.
        Timer1.Enabled = False
        NorleNix.Common.ComCmd.ReadSyncConfig = False
        Call WriteValue()
    End Sub

    Private Sub Frm_LoadLevels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled first, because SetComboboxIndex in ReadValue and ItemText in the
        ' timer both index into Items. ComboBox4 and ComboBox5 share one item set.
        AddComboItem(ComboBox1, LoadMode_C, LoadMode_TW, LoadMode_E)
        AddComboItem(ComboBox2, PowerOutputMode_C, PowerOutputMode_TW, PowerOutputMode_E)
        AddComboItem(ComboBox3, varOutputMode_C, varOutputMode_TW, varOutputMode_E)
        AddComboItem(ComboBox4, Enable_C, Enable_TW, Enable_E)
        AddComboItem(ComboBox5, Enable_C, Enable_TW, Enable_E)


        ' Raised here as well as on every tick, so the request is active from the moment the form
        ' opens until FormClosed clears it.
        NorleNix.Common.ComCmd.ReadSyncConfig = True
        Call Linguister()
        Timer1.Enabled = True
        ' At this point only mode 2 lowers TrackBar2.Minimum to -1000. A negative stored setpoint
        ' below Minimum makes the TrackBar reject the assignment, and the Catch falls back to the
        ' magnitude: with a stored -200 and Minimum 0, TrackBar2 ends at 200.
        If ComboBox1.SelectedIndex = 2 Then
            TrackBar2.Minimum = -1000
        End If
        Try
            TrackBar2.Value = Cint16(BigConfig_Sync.ConfigList(68).IndataValue)
        Catch ex As Exception
            TrackBar2.Value = Math.Abs(Cint16(BigConfig_Sync.ConfigList(68).IndataValue))
        End Try
        ' These prefixes must exist before ReadValue below, since the mode-3 labels built during
        ' it concatenate them.
        If NorleNix.Common.Language = NorleNix.Common._Language.zh_CN Then
            Mains_Str = "市电"
            Gen_Str = "发电"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.ZH_TW Then
            Mains_Str = "市電"
            Gen_Str = "發電"
        Else
            Mains_Str = "Mains"
            Gen_Str = "Gen"
        End If
        ' Runs last, so the controls show ConfigList after the combo lists, captions, timer and
        ' prefixes are all in place.
        Call ReadValue()
    End Sub
    ''' <summary>
    ''' Sets every caption in one of three branches, and each branch sets the same controls. A
    ''' caption added to one language must be added to all three; otherwise the other languages keep
    ''' the designer text.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.zh_CN Then
            Label13.Text = "输出"
            Label14.Text = "输入"
            GroupBox3.Text = "负载大小控制"
            GroupBox4.Text = "最小带载百分比"
            GroupBox14.Text = "设置值"

            GroupBox6.Text = "负载模式"
            GroupBox8.Text = "有功功率"
            GroupBox7.Text = "无功功率"
            GroupBox13.Text = "模式选择"

            GroupBox9.Text = "当前数值"
            GroupBox12.Text = "当前数值"
            GroupBox10.Text = "当前数值"
            GroupBox11.Text = "当前数值"

            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"

            GroupBox2.Text = "有功输出模式"
            Button11.Text = "设置"
            GroupBox1.Text = "当前数值"

            GroupBox23.Text = "模拟量调节有功"
            Button13.Text = "设置"
            GroupBox22.Text = "当前数值"

            GroupBox20.Text = "无功输出模式"
            Button12.Text = "设置"
            GroupBox19.Text = "当前数值"

            GroupBox26.Text = "模拟量调节无功"
            Button14.Text = "设置"
            GroupBox25.Text = "当前数值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.ZH_TW Then
            Label13.Text = "輸出"
            Label14.Text = "輸入"
            GroupBox3.Text = "負載大小控制"
            GroupBox4.Text = "最小帶載百分比"
            GroupBox14.Text = "設置值"

            GroupBox6.Text = "負載模式"
            GroupBox8.Text = "有功功率"
            GroupBox7.Text = "無功功率"
            GroupBox13.Text = "模式選擇"

            GroupBox9.Text = "當前數值"
            GroupBox12.Text = "當前數值"
            GroupBox10.Text = "當前數值"
            GroupBox11.Text = "當前數值"


            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button4.Text = "設置"

            GroupBox2.Text = "有功輸出模式"
            Button11.Text = "設置"
            GroupBox1.Text = "當前數值"

            GroupBox23.Text = "模擬量調節有功"
            Button13.Text = "設置"
            GroupBox22.Text = "當前數值"

            GroupBox20.Text = "無功輸出模式"
            Button12.Text = "設置"
            GroupBox19.Text = "當前數值"

            GroupBox26.Text = "模擬量調節無功"
            Button14.Text = "設置"
            GroupBox25.Text = "當前數值"

        Else
            Label13.Text = "Export"
            Label14.Text = "Import"
            GroupBox3.Text = "Load Level"
            GroupBox4.Text = "Load Parallel Ramp Minimum"
            GroupBox14.Text = "Setting Value"

            GroupBox6.Text = "Load Mode"
            GroupBox8.Text = "Active Power"
            GroupBox7.Text = "Reactive Power"
            GroupBox13.Text = "Mode Select"

            GroupBox9.Text = "Current Value"
            GroupBox12.Text = "Current Value"
            GroupBox10.Text = "Current Value"
            GroupBox11.Text = "Current Value"


            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"

            GroupBox2.Text = "Export Mode(W)"
            Button11.Text = "Set"
            GroupBox1.Text = "Current Value"

            GroupBox23.Text = "Analogue Adj(W)"
            Button13.Text = "Set"
            GroupBox22.Text = "Current Value"

            GroupBox20.Text = "Export Mode(var)"
            Button12.Text = "Set"
            GroupBox19.Text = "Current Value"

            GroupBox26.Text = "Analogue Adj(var)"
            Button14.Text = "Set"
            GroupBox25.Text = "Current Value"


        End If
    End Sub

    ''' <summary>
    ''' Shows the ModValue side of the config lists, while the trackbars edit the IndataValue side.
    ''' The flag is re-raised on each tick for as long as the timer runs.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        NorleNix.Common.ComCmd.ReadSyncConfig = True
        ' On a communication error all eight current-value labels are blanked, and the tick ends
        ' before any ConfigList entry is read.
        If NorleNix.Common.ComData_Err = True Then
            Label16.Text = "- - -"
            Label17.Text = "- - -"
            Label19.Text = "- - -"
            Label20.Text = "- - -"

            Label1.Text = "- - -"
            Label3.Text = "- - -"
            Label2.Text = "- - -"
            Label4.Text = "- - -"

            Exit Sub
        End If
        Dim Num_ As UShort
        Dim power_cos As Single
        Dim varXiShu As Single
        Dim HGM8500_KW As UInt16
        Dim varXiShu_ As UInt16
        ' The bases follow stored mode 67. Mode 0 uses Load entries 2 (kW) and 3; mode 1 uses Sync
        ' entries 75 and 76. Any other mode leaves both at zero, so the kW and kvar figures show
        ' 0.0 and the power-factor step below is skipped.
        If BigConfig_Sync.ConfigList(67).ModValue = 0 Then
            power_cos = BigConfig_Load.ConfigList(3).ModValue
            HGM8500_KW = BigConfig_Load.ConfigList(2).ModValue
        ElseIf BigConfig_Sync.ConfigList(67).ModValue = 1 Then
            power_cos = BigConfig_Sync.ConfigList(76).ModValue
            HGM8500_KW = BigConfig_Sync.ConfigList(75).ModValue
        End If
        Num_ = BigConfig_Sync.ConfigList(68).ModValue
        varXiShu_ = BigConfig_Sync.ConfigList(70).ModValue
        ' Power factor = P/√(P²+Q²). Here P = signed entry 68 in tenths of a percent of
        ' HGM8500_KW, and Q = power_cos × entry 70/1000. Example: KW 100, entry 68 = 400,
        ' power_cos 80, entry 70 = 375 gives P 40, Q 30, and PF 40/50 = 0.80. The guard avoids 0/0
        ' when both terms are zero. Abs keeps a negative setpoint showing a positive lag figure.
        If HGM8500_KW * (Num_ / 10.0) <> 0 Or power_cos * (varXiShu_ / 10.0) <> 0 Then
            varXiShu = Math.Abs(Cint16(Num_) / 10.0 * HGM8500_KW / 100.0 / (Math.Sqrt((Cint16(Num_) / 10.0 * HGM8500_KW / 100.0) ^ 2 + (power_cos * varXiShu_ / 1000.0F) ^ 2)))
        End If


        ' Mode 3 shows entry 70 as a mains/gen split, so 250 becomes 25.0% mains and 75.0% gen.
        ' Other modes show the same three figures, with RadioButton3 putting the percentage first
        ' and RadioButton4 putting the power factor first.
        If Me.ComboBox1.SelectedIndex = 3 Then
            Label20.Text = Format(varXiShu_ / 10, "0.0") & "%(" & Mains_Str & Format(varXiShu_ / 10, "0.0") & "%:" _
                & Gen_Str & Format((1000 - varXiShu_) / 10, "0.0") & "%)"
        Else
            If RadioButton3.Checked = True Then
                Label20.Text = Format(varXiShu_ / 10, "###0.0") & "%(" & Format(power_cos * varXiShu_ / 1000.0F, "0.0") _
                & "kvar " & Format(varXiShu, "0.00") & " lag)"
            Else
                Label20.Text = Format(varXiShu, "0.00") & " lag (" & Format(power_cos * varXiShu_ / 1000.0F, "0.0") _
                 & "kvar " & Format(varXiShu_ / 10, "###0.0") & "%)"
            End If
        End If

        ' Entry 52 is in tenths of a percent, and its kW figure is HGM8500_KW × entry/1000. For
        ' example, 750 with 200 kW gives "75.0%(150.0kW)".
        Label16.Text = Format(BigConfig_Sync.ConfigList(52).ModValue / 10.0, "###0.0") & "%(" & _
        Format(Val(HGM8500_KW) * BigConfig_Sync.ConfigList(52).ModValue / 1000.0, "###0.0") & "kW)"
        ' The stored mode is looked up in the same combo list the user edits, so labels and
        ' editors share one wording.
        Label17.Text = ItemText(ComboBox1, BigConfig_Sync.ConfigList(67).ModValue)

        ' Cint16 gives the signed reading of the stored setpoint. For example, -150 with 100 kW
        ' shows "-15.0%(-15.0 kW)", and mode 3 instead shows the mains/gen split.
        If ComboBox1.SelectedIndex = 3 Then
            Label19.Text = Format(Cint16(Num_) / 10.0, "###0.0") & "%(" & Mains_Str & Format(Num_ / 10.0, "0.0") & "%:" _
                & Gen_Str & Format((1000 - Num_) / 10, "0.0") & "%)"
        Else
            Label19.Text = Format(Cint16(Num_) / 10.0, "###0.0") & "%(" & Format(HGM8500_KW * Cint16(Num_) / 1000.0, "###0.0") & " kW)"
        End If


        ' Uses the same combo-to-entry pairing as ReadValue and WriteValue: ComboBox2↔121,
        ' ComboBox4↔120, ComboBox3↔139, ComboBox5↔138.
        Label1.Text = ItemText(ComboBox2, BigConfig_Sync.ConfigList(121).ModValue)
        Label3.Text = ItemText(ComboBox4, BigConfig_Sync.ConfigList(120).ModValue)
        Label2.Text = ItemText(ComboBox3, BigConfig_Sync.ConfigList(139).ModValue)
        Label4.Text = ItemText(ComboBox5, BigConfig_Sync.ConfigList(138).ModValue)
    End Sub

    ''' <summary>The item of List that a stored mode names, or "---" for a value past the list.</summary>
    Private Function ItemText(ByVal List As ComboBox, ByVal Index As UShort) As String
        If Index >= List.Items.Count Then Return "---"
        Return List.Items(Index).ToString
    End Function

    ''' <summary>
    ''' Previews the load level as a percentage and in kW, from Load entry 2 in mode 0 or Sync entry
    ''' 75 in mode 1. Other modes leave Label18 as it was.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        If ComboBox1.SelectedIndex = 0 Then
            Label18.Text = Format(TrackBar1.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar1.Value / 1000.0, "0.0") & " kW)"
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Label18.Text = Format(TrackBar1.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar1.Value / 1000.0, "0.0") & " kW)"
        End If
    End Sub


    ''' <summary>
    ''' Handles both radios and converts TrackBar3 into the newly chosen unit by loading it from
    ''' H7Value. Switching to power factor, H7Value held the computed factor, so 0.80 becomes 800;
    ''' switching to percent, it held the fraction, so 0.375 becomes 375. Assigning TrackBar3 raises
    ''' TrackBar3_ValueChanged (when the value changes) before the rest of this method runs.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click, RadioButton4.Click
        Dim varXiShu As Single
        TrackBar3.Value = CInt(CSng(Math.Abs(H7Value) * 1000.0F))
        If RadioButton3.Checked = True Then
            ' In percent mode a negative setpoint is kept smaller in magnitude than TrackBar1. For
            ' example, TrackBar1 300 and TrackBar2 -500 become -299.
            If TrackBar2.Value <= 0 Then
                If Math.Abs(TrackBar2.Value) > TrackBar1.Value Then
                    TrackBar2.Value = (-1) * TrackBar1.Value + 1
                End If
            End If
            If ComboBox1.SelectedIndex = 0 Then
                Dim power_cos As Single = BigConfig_Load.ConfigList(3).IndataValue
                ' Same power-factor formula as the timer, but from the editable values: P =
                ' TrackBar2×rated kW/1000 and Q = power_cos×TrackBar3/1000 kvar. H7Value keeps the
                ' factor rounded to four decimals.
                If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 + (power_cos * TrackBar3.Value / 1000.0F) ^ 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "###0.0") & "kvar " & Format(varXiShu, "###0.00") & " lag)"
                H7Value = CInt(varXiShu * 10000.0F) / 10000.0
            ElseIf ComboBox1.SelectedIndex = 1 Then
                Dim power_cos As Single = BigConfig_Sync.ConfigList(76).IndataValue
                If TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0) ^ 2 + (power_cos * TrackBar3.Value / 1000.0F) ^ 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "###0.0") & "kvar " & Format(varXiShu, "###0.00") & " lag)"
                H7Value = CInt(varXiShu * 10000.0F) / 10000.0
            ElseIf ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10.0, "0.0") & "%:" _
               & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            End If

        ElseIf RadioButton4.Checked = True Then
            ' These stay zero in any mode other than 0 and 1. Mode 2 therefore reaches the
            ' power_cos check below and shows "---".
            Dim power_cos As UInt16
            Dim HGM8500_KW As UInt16
            If ComboBox1.SelectedIndex = 0 Then
                power_cos = BigConfig_Load.ConfigList(3).IndataValue
                HGM8500_KW = BigConfig_Load.ConfigList(2).IndataValue
            ElseIf ComboBox1.SelectedIndex = 1 Then
                power_cos = BigConfig_Sync.ConfigList(76).IndataValue
                HGM8500_KW = BigConfig_Sync.ConfigList(75).IndataValue
            End If

            If ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10.0, "0.0") & "%:" _
          & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                ' The reactive kvar is derived from the target factor: Q = √(P²/PF² − P²), where P
                ' = TrackBar2×KW/1000 and PF = TrackBar3/1000. For example, P 40 kW at TrackBar3
                ' 800 gives √(2500−1600) = 30 kvar. When TrackBar3 is 0 the step is skipped and
                ' varXiShu stays 0.
                If TrackBar3.Value / 10.0 <> 0.0 Then
                    varXiShu = CSng(Math.Sqrt(((TrackBar2.Value * HGM8500_KW / 1000.0) ^ 2) / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * HGM8500_KW / 1000.0) ^ 2))
                End If

                If power_cos <> 0.0 Then
                    ' Within the reactive base, the label shows the factor, the kvar and the
                    ' percentage of power_cos. H7Value keeps the fraction: 30 of 80 kvar gives
                    ' 0.375.
                    If varXiShu / power_cos * 100.0F <= 100.0F Then
                        Label22.Text = Format(TrackBar3.Value / 1000.0, "###0.00") & " lag(" & Format(varXiShu, "###0.0") & " kvar:" & _
                        Format(varXiShu / power_cos * 100.0F, "0.0") & "%)"
                        H7Value = CInt(varXiShu / power_cos * 10000.0F) / 10000.0
                    ElseIf varXiShu / power_cos * 100.0F > 100.0F Then
                        If HGM8500_KW <> 0 And TrackBar3.Value <> 1000 Then
                            TrackBar2.Value = Math.Sign(TrackBar2.Value) * CInt(power_cos * TrackBar3.Value * 1000 / (HGM8500_KW * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        End If
                        ' varXiShu was computed from the setpoint before clamping, so the label
                        ' reports the base itself, at 100%. H7Value is set to the full fraction
                        ' 1.0.
                        If varXiShu > power_cos Then
                            Label22.Text = Format(TrackBar3.Value / 1000.0, "###0.00") & " lag(" & Format(power_cos, "###0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        Else
                            If TrackBar3.Value / 10.0 <> 0.0 Then
                                varXiShu = CSng(Math.Sqrt(((TrackBar2.Value * HGM8500_KW / 1000.0) ^ 2) / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * HGM8500_KW / 1000.0) ^ 2))
                            End If
                            Label22.Text = Format(TrackBar3.Value / 1000.0, "###0.00") & " lag(" & Format(varXiShu, "###0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        End If
                    End If
                Else
                    Label22.Text = "---"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' H7Value first takes the raw TrackBar3/1000. The computing branches below overwrite it, while
    ''' mode 3 and the modes with no branch keep this raw value.
    ''' </summary>
    Private Sub TrackBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        H7Value = TrackBar3.Value / 1000.0

        If RadioButton3.Checked = True Then
            Dim varXiShu As Single
            ' Same percent-to-factor computation as in RadioButton3_Click, repeated here so that
            ' dragging TrackBar3 updates Label22 and H7Value live.
            If ComboBox1.SelectedIndex = 0 Then
                Dim power_cos As Single = BigConfig_Load.ConfigList(3).IndataValue
                If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 + (power_cos * TrackBar3.Value / 1000.0F) ^ 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(varXiShu, "0.00") & " lag)"
                H7Value = CInt(varXiShu * 10000.0F) / 10000.0
            ElseIf ComboBox1.SelectedIndex = 1 Then
                Dim power_cos As Single = BigConfig_Sync.ConfigList(76).IndataValue
                If TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0) ^ 2 + (power_cos * TrackBar3.Value / 1000.0F) ^ 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(varXiShu, "0.00") & " lag)"
                H7Value = CInt(varXiShu * 10000.0F) / 10000.0
            ElseIf ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10.0, "0.0") & "%:" _
                & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            End If

        ElseIf RadioButton4.Checked = True Then
            ' In power-factor mode the bases come from the Load list in mode 0 or the Sync list in
            ' mode 1. Both are UInt16, so in other modes they stay zero and the power_cos check
            ' shows "---".
            Dim power_cos, active_power As UInt16
            Dim fuzaizuibiao As Single
            If ComboBox1.SelectedIndex = 0 Then
                power_cos = BigConfig_Load.ConfigList(3).IndataValue
                active_power = BigConfig_Load.ConfigList(2).IndataValue

            ElseIf ComboBox1.SelectedIndex = 1 Then
                power_cos = BigConfig_Sync.ConfigList(76).IndataValue
                active_power = BigConfig_Sync.ConfigList(75).IndataValue

            End If
            Dim varXiShu As Single = 0.0F
            If ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10.0, "0.0") & "%:" _
                & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                If TrackBar2.Value * active_power <> 0 Or active_power <> 0 Then
                    ' This is the factor reached when the reactive output equals the full base
                    ' power_cos. A lower requested factor would need more than the base, so
                    ' TrackBar3 is raised to this floor: P 60 with power_cos 80 gives 60/100 =
                    ' 0.60, so a request of 500 becomes 600. The raise re-enters this handler with
                    ' the new value.
                    fuzaizuibiao = CSng(TrackBar2.Value * active_power / 1000.0 / Math.Sqrt((TrackBar2.Value * active_power / 1000.0) ^ 2 + (power_cos) ^ 2))
                    If fuzaizuibiao * 1000.0F > TrackBar3.Value Then
                        TrackBar3.Value = CInt(CSng(fuzaizuibiao * 1000.0F))
                    End If

                    If (((TrackBar2.Value * active_power) ^ 2 / (TrackBar3.Value / 100.0) ^ 2 - (TrackBar2.Value * active_power) ^ 2) <> 0) _
                    And ((TrackBar3.Value / 100.0) <> 0) Then
                        ' Derives the reactive kvar for the target factor, with the same formula
                        ' as RadioButton3_Click; varXiShu stays 0 when the guard fails.
                        varXiShu = CSng(Math.Sqrt(((TrackBar2.Value * active_power / 1000.0) ^ 2) / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * active_power / 1000.0) ^ 2))
                    End If
                End If

                If power_cos <> 0 Then
                    If varXiShu / power_cos * 100.0F <= 100.0F Then
                        Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar:" & _
                        Format(varXiShu / power_cos * 100.0F, "0.0") & "%)"
                        ' The fraction of the reactive base is kept to four decimals, as in
                        ' RadioButton3_Click.
                        H7Value = CInt(CSng(varXiShu / power_cos * 10000.0F)) / 10000.0
                    ElseIf varXiShu / power_cos * 100.0F > 100.0F Then
                        ' Same clamp as in RadioButton3_Click: the setpoint drops to the value
                        ' whose reactive demand at this factor is exactly power_cos, with its sign
                        ' kept. The assignment raises TrackBar2_ValueChanged.
                        If active_power <> 0 And TrackBar3.Value <> 1000 Then
                            TrackBar2.Value = Math.Sign(TrackBar2.Value) * CInt(power_cos * TrackBar3.Value * 1000 / (active_power * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        End If
                        If varXiShu > power_cos Then
                            Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(power_cos, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        Else
                            If (((TrackBar2.Value * active_power) ^ 2 / (TrackBar3.Value / 100.0) ^ 2 - (TrackBar2.Value * active_power) ^ 2) <> 0) _
                            And ((TrackBar3.Value / 100.0) <> 0) Then
                                varXiShu = CSng(Math.Sqrt(((TrackBar2.Value * active_power / 1000.0) ^ 2) / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * active_power / 1000.0) ^ 2))
                            End If

                            Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        End If
                    End If
                Else
                    Label22.Text = "---"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Redraws the setpoint label Label24 and the reactive label Label22 for modes 0, 1 and 3. Mode
    ''' 2 has no branch, so both labels keep their earlier text. H7Value is rounded to three
    ''' decimals in the mode-0 branches, and to four in the mode-1 percent branch.
    ''' </summary>
    Private Sub TrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        Dim varXiShu As Single

        If ComboBox1.SelectedIndex = 0 Then
            If RadioButton3.Checked = True Then
                ' Mode 0 uses Load entry 2 as rated kW and entry 3 as the reactive base, with the
                ' same factor formula as the other handlers.
                Dim power_cos As Single = BigConfig_Load.ConfigList(3).IndataValue
                If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 + (TrackBar3.Value * power_cos / 1000.0F) ^ 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(varXiShu, "0.00") & " lag)"
                H7Value = CInt(varXiShu * 1000.0F) / 1000.0
            ElseIf RadioButton4.Checked = True Then
                ' Reactive kvar is derived from the target factor as in TrackBar3_ValueChanged;
                ' varXiShu stays 0 when the guard fails.
                If ((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2 / (TrackBar3.Value / 100.0) ^ 2 - (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2) <> 0 _
                    And (TrackBar3.Value / 100.0) <> 0 Then
                    varXiShu = CSng(Math.Sqrt((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2 / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000.0) ^ 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                If BigConfig_Load.ConfigList(3).IndataValue <> 0 Then
                    If varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 100.0F <= 100.0F Then
                        Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar:" & _
                        Format(varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 100.0F, "0.0") & "%)"
                        H7Value = CInt(varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 1000.0F) / 1000.0
                    ElseIf varXiShu / BigConfig_Load.ConfigList(3).IndataValue * 100.0F > 100.0F Then
                        If BigConfig_Load.ConfigList(2).IndataValue <> 0 And TrackBar3.Value <> 1000 Then
                            ' Mode 0 has Minimum 0, so no sign is kept here. Assigning TrackBar2
                            ' re-enters this handler, which redraws the labels for the clamped
                            ' value before this outer call writes its 100% label.
                            TrackBar2.Value = CInt(BigConfig_Load.ConfigList(3).IndataValue * TrackBar3.Value * 1000 / (BigConfig_Load.ConfigList(2).IndataValue * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        End If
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
                    Label22.Text = "---"
                End If
            End If
        ElseIf ComboBox1.SelectedIndex = 1 Then
            If RadioButton3.Checked = True Then
                ' In mode 1, a zero or negative setpoint (the side Label14 marks) zeroes
                ' TrackBar3, which raises TrackBar3_ValueChanged, so no reactive output is
                ' previewed there. Abs is used below because a negative P gives a negative factor.
                If TrackBar2.Value <= 0 Then
                    TrackBar3.Value = 0
                End If
                Dim power_cos As Single = BigConfig_Sync.ConfigList(76).IndataValue
                If TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                    varXiShu = CSng(TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0 / Math.Sqrt((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000.0) ^ 2 + (TrackBar3.Value * power_cos / 1000.0F) ^ 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(Math.Abs(varXiShu), "0.00") & " lag)"
                H7Value = CInt(varXiShu * 10000.0F) / 10000.0
            ElseIf RadioButton4.Checked = True Then
                ' The mode-1 power-factor case is handed to CommanSub with Sync entry 76 as the
                ' reactive base and Sync entry 75 as rated kW.
                Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
                Call CommanSub(BigConfig_Sync.ConfigList(76).IndataValue, BigConfig_Sync.ConfigList(75).IndataValue)
            End If
        ElseIf ComboBox1.SelectedIndex = 3 Then
            ' Mode 3 treats the setpoint as the mains share. For example, 600 gives 60.0% mains
            ' and 40.0% gen.
            Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar2.Value / 10.0, "0.0") & "%:" _
                & Gen_Str & Format((1000 - TrackBar2.Value) / 10, "0.0") & "%)"

        End If

    End Sub
    ''' <summary>
    ''' Redraws the reactive preview from the current TrackBar2 and TrackBar3, with WuGong used as
    ''' the reactive base and YouGong as rated kW, as both callers pass Sync entries 76 and 75. It
    ''' is the shared form of the percent and power-factor computations above. In its clamp it keeps
    ''' TrackBar2's sign through explicit branches and leaves a zero setpoint untouched. H7Value is
    ''' rounded to three decimals.
    ''' </summary>
    Private Sub CommanSub(ByVal WuGong As Integer, ByVal YouGong As Integer)
        Dim varXiShu As Single
        If RadioButton3.Checked = True Then
            Dim power_cos As Single = WuGong
            ' Percent mode: factor = P/√(P²+Q²), where Q = WuGong×TrackBar3/1000 kvar, with the
            ' same 0/0 guard as the other handlers.
            If TrackBar2.Value * YouGong <> 0 Or TrackBar3.Value * power_cos <> 0.0 Then
                varXiShu = CSng(TrackBar2.Value * YouGong / 1000.0 / Math.Sqrt((TrackBar2.Value * YouGong / 1000.0) ^ 2 + (power_cos * TrackBar3.Value / 1000.0F) ^ 2))
            End If
            Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Format(power_cos * TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format(varXiShu, "0.00") & " lag)"
            H7Value = CInt(varXiShu * 1000.0F) / 1000.0
        ElseIf RadioButton4.Checked = True Then
            ' Power-factor mode: Q = √(P²/PF² − P²), where PF = TrackBar3/1000. The result stays 0
            ' at a factor of zero.
            If ((TrackBar2.Value * YouGong) ^ 2 / (TrackBar3.Value / 1000.0) ^ 2 - (TrackBar2.Value * YouGong) ^ 2) <> 0 _
            And (TrackBar3.Value / 1000.0) <> 0 Then
                varXiShu = CSng(Math.Sqrt((TrackBar2.Value * YouGong / 1000.0) ^ 2 / ((TrackBar3.Value / 1000.0) ^ 2) - (TrackBar2.Value * YouGong / 1000.0) ^ 2))
            End If
            If WuGong <> 0 Then
                ' Within the base, H7Value stores the fraction of WuGong. For example, 30 kvar of
                ' 80 gives 0.375.
                If varXiShu / WuGong * 100.0F <= 100.0F Then
                    Label22.Text = Format(TrackBar3.Value / 1000.0, "0.00") & " lag(" & Format(varXiShu, "0.0") & " kvar:" & _
                    Format(varXiShu / WuGong * 100.0F, "0.0") & "%)"
                    H7Value = CInt(varXiShu / WuGong * 1000.0F) / 1000.0
                ElseIf varXiShu / WuGong * 100.0F > 100.0F Then
                    ' The setpoint is shrunk until this factor needs exactly WuGong kvar. Example:
                    ' WuGong 80, YouGong 100, TrackBar3 600 gives 600. The assignment re-raises
                    ' TrackBar2_ValueChanged, which calls back into this method.
                    If YouGong <> 0 And TrackBar3.Value <> 1000 Then
                        If TrackBar2.Value > 0 Then
                            TrackBar2.Value = CInt(WuGong * TrackBar3.Value * 1000 / (YouGong * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        ElseIf TrackBar2.Value < 0 Then
                            TrackBar2.Value = -1 * CInt(WuGong * TrackBar3.Value * 1000 / (YouGong * (Math.Sqrt(1000000 - TrackBar3.Value * TrackBar3.Value))))
                        End If
                    End If
                    ' Q is recomputed from the clamped setpoint, so the label shows the kvar that
                    ' setpoint actually needs.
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
    ''' Panel2 and Panel3 are disabled only in mode 2, and Panel4–7 are enabled only in mode 0.
    ''' Panel6 and Panel7 are also toggled by the ComboBox2 and ComboBox3 handlers, so whichever
    ''' handler ran last decides their state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim varXiShu As Single
        If Me.ComboBox1.SelectedIndex = 2 Then
            Panel2.Enabled = False
            Panel3.Enabled = False
            Me.TrackBar2.Minimum = -1000
        Else
            Panel2.Enabled = True
            Panel3.Enabled = True
        End If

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

        ' Modes 0 and 3 allow only a non-negative setpoint and hide the Export/Import labels. Mode
        ' 1 allows -1000 and shows them, and mode 2 set -1000 above.
        If Me.ComboBox1.SelectedIndex = 0 Then
            Label13.Visible = False
            Label14.Visible = False
            TrackBar2.Minimum = 0
            ' The mode-0 previews use the Load list bases. H7Value takes the factor at three
            ' decimals, like the TrackBar2 handler.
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
            Label18.Text = Format(TrackBar1.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar1.Value / 1000.0, "0.0") & " KW)"
            Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value / 1000.0, "0.0") & "kW)"
            ' The mode-1 reactive preview and H7Value are produced by CommanSub from the Sync
            ' bases.
            Call CommanSub(BigConfig_Sync.ConfigList(76).IndataValue, BigConfig_Sync.ConfigList(75).IndataValue)
        ElseIf Me.ComboBox1.SelectedIndex = 3 Then
            Label13.Visible = False
            Label14.Visible = False
            TrackBar2.Minimum = 0
            ' In mode 3 both the reactive and the setpoint labels show mains/gen splits instead of
            ' kW and kvar.
            Label22.Text = Format(TrackBar3.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10.0, "0.0") & "%:" _
               & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Label24.Text = Format(TrackBar2.Value / 10.0, "###0.0") & "%(" & Mains_Str & Format(TrackBar2.Value / 10.0, "0.0") & "%:" _
               & Gen_Str & Format((1000 - TrackBar2.Value) / 10, "0.0") & "%)"
        End If
    End Sub
    ''' <summary>
    ''' ComboBox1 is set before TrackBar2, so that when its change handler runs it can set
    ''' TrackBar2.Minimum to -1000 in modes 1 and 2 before a negative setpoint is assigned. Any
    ''' failure, such as a stored value outside a trackbar's range, is shown in a message box, and
    ''' the remaining assignments are skipped.
    ''' </summary>
    Private Sub ReadValue()
        Try
            TrackBar1.Value = BigConfig_Sync.ConfigList(52).IndataValue
            SetComboboxIndex(ComboBox1, BigConfig_Sync.ConfigList(67).IndataValue)
            TrackBar2.Value = Cint16(BigConfig_Sync.ConfigList(68).IndataValue)
            ' Entry 70 is always a percentage in tenths, so TrackBar3 is loaded in percent mode
            ' first. The handler is called explicitly because assigning an unchanged value raises
            ' no event, and H7Value must hold the factor before any conversion.
            RadioButton3.Checked = True
            TrackBar3.Value = BigConfig_Sync.ConfigList(70).IndataValue
            TrackBar3_ValueChanged(TrackBar3, System.EventArgs.Empty)
            If BigConfig_Sync.ConfigList(69).IndataValue = 1 Then
                ' Assigning Checked does not raise Click, so the unit conversion in
                ' RadioButton3_Click is called here.
                RadioButton4.Checked = True
                RadioButton3_Click(RadioButton4, System.EventArgs.Empty)
            Else
                RadioButton3.Checked = True
            End If
            SetComboboxIndex(ComboBox2, BigConfig_Sync.ConfigList(121).IndataValue)
            SetComboboxIndex(ComboBox4, BigConfig_Sync.ConfigList(120).IndataValue)
            SetComboboxIndex(ComboBox3, BigConfig_Sync.ConfigList(139).IndataValue)
            SetComboboxIndex(ComboBox5, BigConfig_Sync.ConfigList(138).IndataValue)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The reverse of ReadValue. The signed setpoint passes through CShort and then Cuint16 to fit
    ''' the unsigned store, and ReadValue reads it back through Cint16. Entry 69 records the radio
    ''' choice, and entry 70 takes the fraction in thousandths in either mode.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_Sync.ConfigList(52).IndataValue = CUShort(TrackBar1.Value)
        BigConfig_Sync.ConfigList(67).IndataValue = CUShort(ComboBox1.SelectedIndex)
        BigConfig_Sync.ConfigList(68).IndataValue = Cuint16(CShort(TrackBar2.Value))
        If RadioButton4.Checked = True Then
            BigConfig_Sync.ConfigList(69).IndataValue = 1
            BigConfig_Sync.ConfigList(70).IndataValue = CUShort(CInt(H7Value * 1000.0F))
        Else
            BigConfig_Sync.ConfigList(69).IndataValue = 0
            BigConfig_Sync.ConfigList(70).IndataValue = CUShort(TrackBar3.Value)
        End If
        BigConfig_Sync.ConfigList(121).IndataValue = CUShort(ComboBox2.SelectedIndex)
        BigConfig_Sync.ConfigList(120).IndataValue = CUShort(ComboBox4.SelectedIndex)
        BigConfig_Sync.ConfigList(139).IndataValue = CUShort(ComboBox3.SelectedIndex)
        BigConfig_Sync.ConfigList(138).IndataValue = CUShort(ComboBox5.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Each Set button sizes and fills JZDataBuf first and assigns WriteJZData last. The address is
    ''' Addr_Config_Sync plus the same ConfigList index that WriteValue uses for that setting.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = TrackBar1.Value
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 52
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ComboBox1.SelectedIndex
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 67
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReDim JZDataBuf(0)
        ' Sent in the same signed-to-unsigned form that WriteValue stores in entry 68.
        JZDataBuf(0) = Cuint16(CShort(TrackBar2.Value))
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 68
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Two consecutive words starting at entry 69, the mode flag and the entry-70 value, go out
        ' in one write, matching WriteValue's layout.
        ReDim JZDataBuf(1)
        If RadioButton3.Checked = True Then
            JZDataBuf(0) = 0
            JZDataBuf(1) = TrackBar3.Value
        Else
            JZDataBuf(0) = 1
            JZDataBuf(1) = CInt(CSng(H7Value * 1000.0F))
        End If
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 69
    End Sub


    ''' <summary>
    ''' The nudge buttons step by one unit, 0.1%. The bound checks are needed because the TrackBar
    ''' rejects values outside Minimum–Maximum, and each change raises the matching ValueChanged
    ''' handler.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If TrackBar1.Value > TrackBar1.Minimum Then
            TrackBar1.Value = TrackBar1.Value - 1
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If TrackBar1.Value < TrackBar1.Maximum Then
            TrackBar1.Value = TrackBar1.Value + 1
        End If
    End Sub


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
    ''' Index 0 enables Panel6 and disables the curve editor. Any other output mode disables the
    ''' panel and enables Button15 to edit its curve.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            Panel6.Enabled = True
            Button15.Enabled = False
        Else
            Panel6.Enabled = False
            Button15.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the reactive side: Panel7 is enabled for index 0, and otherwise Button16 opens
    ''' the curve editor.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 0 Then
            Panel7.Enabled = True
            Button16.Enabled = False
        Else
            Panel7.Enabled = False
            Button16.Enabled = True
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Seventeen words starting at entry 121: the chosen mode, then entries 122–137 as they
        ' currently stand in ConfigList, which this form does not edit itself.
        ReDim JZDataBuf(16)
        JZDataBuf(0) = ComboBox2.SelectedIndex
        For i As Integer = 1 To 16
            JZDataBuf(i) = BigConfig_Sync.ConfigList(122 + i - 1).IndataValue
        Next i
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 121
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ComboBox4.SelectedIndex
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 120
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Same layout for the reactive side: the mode at entry 139, followed by entries 140–155.
        ReDim JZDataBuf(16)
        JZDataBuf(0) = ComboBox3.SelectedIndex
        For i As Integer = 1 To 16
            JZDataBuf(i) = BigConfig_Sync.ConfigList(140 + i - 1).IndataValue
        Next i
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 139
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ComboBox5.SelectedIndex
        NorleNix.Common.ComCmd.WriteJZData = Addr_Config_Sync + 138
    End Sub

    ''' <summary>
    ''' Fills the shared CurveDefine before opening the dialog. Its bases 122 and 130 lie inside the
    ''' 122–137 range that Button11 sends after the mode word. ShowDialog blocks until the editor
    ''' closes.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If NorleNix.Common.Language = NorleNix.Common._Language.zh_CN Then
            CurveDefine.Curve_Name = "有功输出曲线"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.ZH_TW Then
            CurveDefine.Curve_Name = "有功輸出曲綫"
        Else
            CurveDefine.Curve_Name = "Export Curve(W)"
        End If
        CurveDefine.Curve_Caption = Me.ComboBox2.Text
        CurveDefine.Curve_DefineName = _Curve_DefineName.有功输出曲线kW
        CurveDefine.Curve_Pro_BaseX = 122
        CurveDefine.Curve_Pro_BaseY = 130
        Dim frm As New Frm_Powercurve
        frm.ShowDialog()
        frm.Close()
    End Sub

    ''' <summary>
    ''' Same pattern for the reactive curve, with bases 140 and 148 inside the 140–155 range that
    ''' Button12 sends.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If NorleNix.Common.Language = NorleNix.Common._Language.zh_CN Then
            CurveDefine.Curve_Name = "无功输出曲线"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.ZH_TW Then
            CurveDefine.Curve_Name = "無功輸出曲綫"
        Else
            CurveDefine.Curve_Name = "Export Curve(var)"
        End If
        CurveDefine.Curve_Caption = Me.ComboBox3.Text
        CurveDefine.Curve_DefineName = _Curve_DefineName.无功输出曲线kvar
        CurveDefine.Curve_Pro_BaseX = 140
        CurveDefine.Curve_Pro_BaseY = 148
        Dim frm As New Frm_Powercurve
        frm.ShowDialog()
        frm.Close()
    End Sub
End Class
