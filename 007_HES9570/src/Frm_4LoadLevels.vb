' Edits the load-level settings of BigConfig_Sync: a minimum-load slider, a load mode list, an
' active target slider, a reactive target slider that works either as a percentage or as a lag
' power factor, four output-mode lists and eight EditConfig_ controls. ReadValue fills the
' controls when the form loads and when it is enabled again with ReadValueFlag set. WriteValue
' stores them back when it is enabled again with the flag cleared, and when the form closes.
' Timer1 shows the live ModValue readings beside the sliders, and the slider handlers preview kW,
' kvar and power factor from the ratings of the selected mode. H7Value carries the reactive result
' between the handlers and WriteValue.
Option Explicit On

Imports AxTEEChartLib
Imports NorleNix.CAN
Imports NorleNix.Language
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports NorleNix
Partial Public Class Frm_4LoadLevels
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both slider handlers and WriteValue. After a lag-branch computation it holds the
    ''' power factor rounded to four decimals; after an Advanced computation it holds the kvar share
    ''' of the limit as a fraction (1 at the limit). In PF mode WriteValue stores it ×1000.
    ''' </summary>
    Private H7Value As Single
    ''' <summary>
    ''' Set in the Load handler from the UI language and used only inside the mode 3 readouts.
    ''' </summary>
    Private Mains_Str As String
    Private Gen_Str As String

    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim H3_Scl As Single
        Dim Q As UShort
        Dim H5, H7 As UShort
        Dim pfvalue As Single

        ' On a communication error all sixteen readouts show dashes, so stale values never stay on
        ' screen.
        If NorleNix.Common.ComData_Err Then
            Label16.Text = "- - -"
            Label17.Text = "- - -"
            Label19.Text = "- - -"
            Label20.Text = "- - -"
            Label1.Text = "- - -"
            Label3.Text = "- - -"
            Label2.Text = "- - -"
            Label4.Text = "- - -"
            Label5.Text = "- - -"
            Label6.Text = "- - -"
            Label7.Text = "- - -"
            Label8.Text = "- - -"
            Label9.Text = "- - -"
            Label10.Text = "- - -"
            Label11.Text = "- - -"
            Label12.Text = "- - -"
        Else
            ' Registers 165 to 172 are the same ones the EditConfig_ controls edit. Here their
            ' ModValue is shown, and tenths are scaled, so 502 reads "50.2". Labels 9, 11 and 12
            ' show the raw value.
            Label5.Text = Format(Define_9530N.BigConfig_Sync.ConfigList(165).ModValue / 10, "0.0")
            Label6.Text = Format(Define_9530N.BigConfig_Sync.ConfigList(166).ModValue / 10, "0.0")
            Label7.Text = Format(Define_9530N.BigConfig_Sync.ConfigList(167).ModValue / 10, "0.0")
            Label8.Text = Format(Define_9530N.BigConfig_Sync.ConfigList(168).ModValue / 10, "0.0")
            Label9.Text = Define_9530N.BigConfig_Sync.ConfigList(169).ModValue
            Label10.Text = Format(Define_9530N.BigConfig_Sync.ConfigList(170).ModValue / 10, "0.0")
            Label11.Text = Define_9530N.BigConfig_Sync.ConfigList(171).ModValue
            Label12.Text = Define_9530N.BigConfig_Sync.ConfigList(172).ModValue

            ' Mode 0 takes its ratings from BigConfig_Load 2 and 3, and mode 1 from BigConfig_Sync
            ' 75 and 76. For any other mode H3_Scl and Q keep their zero defaults, so the kW and
            ' kvar parts read 0.0.
            If Define_9530N.BigConfig_Sync.ConfigList(67).ModValue = 0 Then
                H3_Scl = Define_9530N.BigConfig_Load.ConfigList(3).ModValue
                Q = Define_9530N.BigConfig_Load.ConfigList(2).ModValue
            ElseIf Define_9530N.BigConfig_Sync.ConfigList(67).ModValue = 1 Then
                H3_Scl = Define_9530N.BigConfig_Sync.ConfigList(76).ModValue
                Q = Define_9530N.BigConfig_Sync.ConfigList(75).ModValue
            End If
            H5 = Define_9530N.BigConfig_Sync.ConfigList(68).ModValue
            H7 = Define_9530N.BigConfig_Sync.ConfigList(70).ModValue

            ' When both the active and the reactive product are zero, the division is skipped to
            ' avoid 0/0, and pfvalue stays 0.
            If ((Q * (H5 / 10) = 0) And (H3_Scl * (H7 / 10) = 0)) Then

            Else
                ' pf = |P| / √(P² + R²), with P = H5/10 % of Q and R = H7 tenths-of-percent of
                ' H3_Scl. Example: Q=100, H5=500 gives P=50; H3_Scl=60, H7=500 gives R=30;
                ' 50/√3400 ≈ 0.857, shown as "0.86".
                pfvalue = Math.Abs((Cint16(H5) / 10) * Q / 100 / Math.Sqrt(((Cint16(H5) / 10) * Q / 100) ^ 2 + (H3_Scl * H7 / 1000) ^ 2))
            End If

            ' The layout follows the list's current selection, not register 67. In mode 3, H7=300
            ' reads "30.0%(Mains30.0%:Gen70.0%)".
            If ComboBox1.SelectedIndex = 3 Then
                Label20.Text = Format(H7 / 10, "0.0") & "%(" & Mains_Str & Format(H7 / 10, "0.0") & "%:" & Gen_Str & Format((1000 - H7) / 10, "0.0") & "%)"
            Else
                If RadioButton3.Checked Then
                    Label20.Text = Format(H7 / 10, "###0.0") & "%(" & Format(H3_Scl * H7 / 1000, "0.0") & "kvar " & Format(pfvalue, "0.00") & " lag)"
                Else
                    Label20.Text = Format(pfvalue, "0.00") & " lag" & " (" & Format(H3_Scl * H7 / 1000, "0.0") & "kvar " & Format(H7 / 10, "###0.0") & "%)"
                End If
            End If
            ' Register 52 is in tenths of a percent of Q. Example: 200 with Q=150 reads
            ' "20.0%(30.0kW)".
            Label16.Text = Format(BigConfig_Sync.ConfigList(52).ModValue / 10, "###0.0") & "%(" & Format((Val(Q) * (BigConfig_Sync.ConfigList(52).ModValue)) / 1000, "###0.0") & "kW)"
            Label17.Text = ItemText(ComboBox1, BigConfig_Sync.ConfigList(67).ModValue)

            If ComboBox1.SelectedIndex = 3 Then
                ' The leading percentage passes H5 through Cint16. The two shares use H5 as read.
                Label19.Text = Format(Cint16(H5) / 10, "###0.0") & "%(" & Mains_Str & Format(H5 / 10, "0.0") & "%:" & Gen_Str & Format((1000 - H5) / 10, "0.0") & "%)"
            Else
                Label19.Text = Format((Cint16(H5) / 10), "###0.0") & "%(" & Format(Q * Cint16(H5) / 1000, "###0.0") & " kW)"
            End If
            Label1.Text = ItemText(ComboBox2, BigConfig_Sync.ConfigList(121).ModValue)
            Label3.Text = ItemText(ComboBox4, BigConfig_Sync.ConfigList(120).ModValue)
            Label2.Text = ItemText(ComboBox3, BigConfig_Sync.ConfigList(139).ModValue)
            Label4.Text = ItemText(ComboBox5, BigConfig_Sync.ConfigList(138).ModValue)
        End If
    End Sub

    ''' <summary>The item of List that a stored mode names, or "---" for a value past the list.</summary>
    Private Function ItemText(ByVal List As ComboBox, ByVal Index As UShort) As String
        ' Index is unsigned, so only values past the end need a guard. With three items, Index 3
        ' gives "---".
        If Index >= List.Items.Count Then Return "---"
        Return List.Items(Index).ToString
    End Function

    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        ' Only modes 0 and 1 have a rating to scale by. In any other mode Label18 keeps its last
        ' text.
        If ComboBox1.SelectedIndex = 0 Then
            ' Example: slider 250 with a rating of 80 reads "25.0%(20.0 kW)".
            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") & "%(" & Format(BigConfig_Load.ConfigList(2).IndataValue * TrackBar1.Value / 1000, "0.0") & " kW)"
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") & "%(" & Format(BigConfig_Sync.ConfigList(75).IndataValue * TrackBar1.Value / 1000, "0.0") & " kW)"
        End If
    End Sub

    ''' <summary>
    ''' Handles the clicks of both unit buttons. The shared TrackBar3 is converted to the newly
    ''' chosen unit, and Label22 is recomputed.
    ''' </summary>
    Private Sub RadioButton3_Click(sender As Object, e As EventArgs) Handles RadioButton4.Click, RadioButton3.Click
        Dim H5, H2_Scl As Single
        Dim Qg, Qmaxkw As UShort


        ' H7Value still holds the result of the unit just left: a power factor after the lag
        ' branch, or a kvar share after Advanced. Multiplying by 1000 carries it over to the other
        ' meaning of the slider. A changed value also raises TrackBar3_ValueChanged. A value
        ' outside the slider's range throws.
        TrackBar3.Value = CInt((Math.Abs(H7Value) * 1000))
        If RadioButton3.Checked Then     'lag power factor
            ' A negative active target may not outweigh the minimum load. Example: TrackBar1=200
            ' and TrackBar2=-300 becomes -199.
            If TrackBar2.Value <= 0 Then
                If Math.Abs(TrackBar2.Value) > TrackBar1.Value Then
                    TrackBar2.Value = ((-1 * TrackBar1.Value) + 1)
                End If
            End If
            If ComboBox1.SelectedIndex = 0 Then
                H2_Scl = BigConfig_Load.ConfigList(3).IndataValue
                If ((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue = 0) And (TrackBar3.Value * H2_Scl = 0)) Then

                Else
                    ' Power factor from the active part P = TrackBar2 tenths-of-percent of the
                    ' rating and the reactive part TrackBar3 tenths-of-percent of H2_Scl. Unlike
                    ' the timer there is no Abs, so a negative TrackBar2 gives a negative H5.
                    H5 = (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) / Math.Sqrt(((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2 + (H2_Scl * TrackBar3.Value / 1000) ^ 2))
                End If
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Format((H2_Scl * TrackBar3.Value / 1000), "###0.0") & "kvar " & Format(H5, "###0.00") & " lag)"
                ' Rounds to four decimals, for example 0.85749 → CInt(8574.9)=8575 → 0.8575.
                H7Value = (CInt((H5 * 10000))) / 10000
            ElseIf ComboBox1.SelectedIndex = 1 Then
                H2_Scl = BigConfig_Sync.ConfigList(76).IndataValue
                If ((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue = 0) And (TrackBar3.Value * H2_Scl = 0)) Then

                Else
                    H5 = (TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000) / Math.Sqrt(((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000) ^ 2 + (H2_Scl * TrackBar3.Value / 1000) ^ 2))
                End If
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Format((H2_Scl * TrackBar3.Value / 1000), "###0.0") & "kvar " & Format(H5, "###0.00") & " lag)"
                H7Value = (CInt((H5 * 10000))) / 10000
            ElseIf ComboBox1.SelectedIndex = 3 Then
                ' Mode 3 only shows the split. H7Value is left unchanged.
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            End If
        ElseIf RadioButton4.Checked Then    'Advanced
            ' In Advanced mode TrackBar3 is the power factor ×1000, and the rating pair becomes
            ' the kvar limit and the kW base.
            If ComboBox1.SelectedIndex = 0 Then
                Qmaxkw = BigConfig_Load.ConfigList(3).IndataValue
                Qg = BigConfig_Load.ConfigList(2).IndataValue
            ElseIf ComboBox1.SelectedIndex = 1 Then
                Qmaxkw = BigConfig_Sync.ConfigList(76).IndataValue
                Qg = BigConfig_Sync.ConfigList(75).IndataValue
            End If

            If ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                If TrackBar3.Value / 10 = 0 Then

                Else
                    ' kvar = √(P²/pf² − P²). Example: TrackBar2=500 and Qg=100 give P=50.
                    ' TrackBar3=800 gives 3906.25 − 2500, and √1406.25 = 37.5 kvar. With a limit
                    ' of 60 that is 62.5%, stored in H7Value as 0.625. A zero power factor skips
                    ' the step, and H5 stays 0.
                    H5 = Math.Sqrt(((TrackBar2.Value * Qg / 1000) ^ 2 / ((TrackBar3.Value / 1000) ^ 2)) - ((TrackBar2.Value * Qg / 1000) ^ 2))
                End If

                ' A zero limit has no share to show, so the readout becomes "---".
                If Qmaxkw <> 0 Then
                    If (H5 / Qmaxkw * 100 <= 100) Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") & " lag(" & Format(H5, "###0.0") & " kvar:" & Format(H5 / Qmaxkw * 100, "0.0") & "%)"
                        H7Value = (CInt((H5 / Qmaxkw * 10000))) / 10000
                    Else
                        If (H5 / Qmaxkw * 100 > 100) Then
                            If (Qg <> 0) And (TrackBar3.Value <> 100) Then
                                ' Over the limit, TrackBar2 is solved for the active part that
                                ' reaches exactly the limit at this power factor:
                                ' Qmax·pf/√(1−pf²). Example: limit 30, TrackBar3=800 and Qg=100
                                ' give 30·800·1000/(100·600) = 400, that is 40 kW and 30 kvar.
                                TrackBar2.Value = CInt(Qmaxkw * TrackBar3.Value * 1000 / (Qg * Math.Sqrt((1000000 - TrackBar3.Value * TrackBar3.Value))))
                            End If

                            ' H5 still holds the kvar from before TrackBar2 moved. Above the limit
                            ' the readout is capped at the limit and H7Value at 1.
                            If H5 > Qmaxkw Then
                                Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") & " lag(" & Format(Qmaxkw, "###0.0") & " kvar: 100.0%)"
                                H7Value = 1
                            Else
                                If TrackBar3.Value / 10 = 0 Then

                                Else
                                    ' Recomputes the kvar from the adjusted TrackBar2 before it is
                                    ' shown as 100%.
                                    H5 = Math.Sqrt(((TrackBar2.Value * Qg / 1000) ^ 2 / ((TrackBar3.Value / 1000) ^ 2)) - ((TrackBar2.Value * Qg / 1000) ^ 2))
                                End If
                                Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") & " lag(" & Format(H5, "###0.0") & " kvar: 100.0%)"
                                H7Value = 1
                            End If
                        End If
                    End If
                Else
                    Label22.Text = "---"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same computation as the click handler, but run on every slider move. In Advanced mode it
    ''' also keeps the power factor from falling below what the kvar limit allows.
    ''' </summary>
    Private Sub TrackBar3_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar3.ValueChanged
        Dim H5, H2_Scl As Single
        Dim Qg, Qmaxkw As UShort
        Dim pfvalue As Single

        ' Default for the branches that compute nothing, such as mode 3. WriteValue's PF path then
        ' stores the slider position as it is.
        H7Value = TrackBar3.Value / 1000


        If RadioButton3.Checked Then     'lag power factor
            If ComboBox1.SelectedIndex = 0 Then
                H2_Scl = BigConfig_Load.ConfigList(3).IndataValue
                If ((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue = 0) And (TrackBar3.Value * H2_Scl = 0)) Then

                Else
                    H5 = (TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) / Math.Sqrt(((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2 + (H2_Scl * TrackBar3.Value / 1000) ^ 2))
                End If
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Format((H2_Scl * TrackBar3.Value / 1000), "0.0") & "kvar " & Format(H5, "0.00") & " lag)"
                H7Value = (CInt((H5 * 10000))) / 10000
            ElseIf ComboBox1.SelectedIndex = 1 Then
                H2_Scl = BigConfig_Sync.ConfigList(76).IndataValue
                If ((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue = 0) And (TrackBar3.Value * H2_Scl = 0)) Then

                Else
                    H5 = (TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000) / Math.Sqrt(((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000) ^ 2 + (H2_Scl * TrackBar3.Value / 1000) ^ 2))
                End If
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Format((H2_Scl * TrackBar3.Value / 1000), "0.0") & "kvar " & Format(H5, "0.00") & " lag)"
                H7Value = (CInt((H5 * 10000))) / 10000
            ElseIf ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            End If

        ElseIf RadioButton4.Checked Then    'Advanced
            If ComboBox1.SelectedIndex = 0 Then
                Qmaxkw = BigConfig_Load.ConfigList(3).IndataValue
                Qg = BigConfig_Load.ConfigList(2).IndataValue
            ElseIf ComboBox1.SelectedIndex = 1 Then
                Qmaxkw = BigConfig_Sync.ConfigList(76).IndataValue
                Qg = BigConfig_Sync.ConfigList(75).IndataValue
            End If
            If ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format((TrackBar3.Value / 10), "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                ' The block is skipped only when Qg is zero. Then no floor applies, and H5 stays
                ' 0.
                If ((TrackBar2.Value * Qg = 0) And (Qg = 0)) Then
                Else
                    ' The lowest power factor at which this active part stays within the limit is
                    ' P/√(P²+Qmax²). Example: P=40 and Qmax=30 give 0.8. A slider below 800 is
                    ' raised to it. This re-enters this handler, after which the outer call goes
                    ' on with the raised value.
                    pfvalue = (TrackBar2.Value * Qg / 1000) / Math.Sqrt(((TrackBar2.Value * Qg / 1000) ^ 2 + (Qmaxkw) ^ 2))
                    If pfvalue * 1000 > TrackBar3.Value Then
                        TrackBar3.Value = CInt(pfvalue * 1000)
                    End If

                    ' Skips the kvar when the power factor is 1 (the difference is zero) or zero,
                    ' leaving H5 at 0.
                    If ((((TrackBar2.Value * Qg) ^ 2 / (TrackBar3.Value / 1000) ^ 2) - ((TrackBar2.Value * Qg) ^ 2)) = 0) Or ((TrackBar3.Value / 1000) = 0) Then
                    Else
                        H5 = Math.Sqrt(((TrackBar2.Value * Qg / 1000) ^ 2 / ((TrackBar3.Value / 1000) ^ 2)) - ((TrackBar2.Value * Qg / 1000) ^ 2))
                    End If
                End If
                If Qmaxkw <> 0 Then
                    If (H5 / Qmaxkw * 100 <= 100) Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(H5, "0.0") & " kvar:" & Format(H5 / Qmaxkw * 100, "0.0") & "%)"
                        H7Value = (CInt((H5 / Qmaxkw * 10000))) / 10000
                    Else
                        If (H5 / Qmaxkw * 100 > 100) Then
                            If (Qg <> 0) And (TrackBar3.Value <> 1000) Then
                                ' The Double conversion keeps the product Qmax·pf·1000 out of
                                ' Integer arithmetic.
                                TrackBar2.Value = CInt(CDbl(Qmaxkw) * TrackBar3.Value * 1000 / (Qg * Math.Sqrt((1000000 - TrackBar3.Value * TrackBar3.Value))))
                            End If

                            If H5 > Qmaxkw Then
                                Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(Qmaxkw, "0.0") & " kvar: 100.0%)"
                                H7Value = 1
                            Else
                                ' Same guard as above, applied after TrackBar2 has been adjusted.
                                If ((((TrackBar2.Value * Qg) ^ 2 / (TrackBar3.Value / 1000) ^ 2) - ((TrackBar2.Value * Qg) ^ 2)) = 0) Or ((TrackBar3.Value / 1000) = 0) Then
                                Else
                                    H5 = Math.Sqrt(((TrackBar2.Value * Qg / 1000) ^ 2 / ((TrackBar3.Value / 1000) ^ 2)) - ((TrackBar2.Value * Qg / 1000) ^ 2))
                                End If
                                Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(H5, "0.0") & " kvar: 100.0%)"
                                H7Value = 1
                            End If
                        End If
                    End If
                Else
                    Label22.Text = "---"
                End If
            End If
        End If
    End Sub

    Private Sub Frm_4LoadLevels_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The mode 3 readouts name the two shares with these words.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Mains_Str = "市电"
            Gen_Str = "发电"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Mains_Str = "市電"
            Gen_Str = "發電"
        Else
            Mains_Str = "Mains"
            Gen_Str = "Gen"
        End If
        ' Fills the controls as soon as the form loads, after the two words are set for any
        ' readout built later.
        Call ReadValue()
    End Sub

    Private Sub Frm_4LoadLevels_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        ' When the controller enables the page again, ReadValueFlag decides the direction: config
        ' into controls, or controls back into config.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_4LoadLevels_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing stores the controls, so edits reach BigConfig_Sync even without the page being
        ' enabled again.
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Loads the controls from BigConfig_Sync: 52 minimum load, 67 load mode, 68 active target
    ''' (signed), 69 reactive unit (1 PF), 70 reactive target, 120/121/138/139 the output modes, and
    ''' 165 to 172 the frequency and voltage settings of EditConfig_1 to EditConfig_8. A mode past
    ''' its list shows the list's first item.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' An out-of-range value makes a TrackBar throw. The outer Catch then stops the
            ' loading, and the later controls keep their previous values.
            TrackBar1.Value = BigConfig_Sync.ConfigList(52).IndataValue
            SetComboboxIndex(ComboBox1, BigConfig_Sync.ConfigList(67).IndataValue)
            Try
                TrackBar2.Value = Cint16(BigConfig_Sync.ConfigList(68).IndataValue)
            Catch ex As Exception
                ' A negative target below the slider's minimum falls back to its magnitude.
                TrackBar2.Value = Math.Abs(Cint16(BigConfig_Sync.ConfigList(68).IndataValue))
            End Try
            ' The slider takes register 70 without conversion, so its meaning follows the unit
            ' chosen just below.
            TrackBar3.Value = BigConfig_Sync.ConfigList(70).IndataValue
            ' Register 69 picks the unit button: 1 selects Advanced (RadioButton4), and any other
            ' value selects RadioButton3.
            If BigConfig_Sync.ConfigList(69).IndataValue = 1 Then
                RadioButton4.Checked = True
            Else
                RadioButton3.Checked = True
            End If
            SetComboboxIndex(ComboBox2, BigConfig_Sync.ConfigList(121).IndataValue)
            SetComboboxIndex(ComboBox4, BigConfig_Sync.ConfigList(120).IndataValue)
            SetComboboxIndex(ComboBox3, BigConfig_Sync.ConfigList(139).IndataValue)
            SetComboboxIndex(ComboBox5, BigConfig_Sync.ConfigList(138).IndataValue)
            ' Index i pairs EditConfig_(i+1) with register 165+i. WriteValue builds the same
            ' array, so the two orders must stay alike.
            Dim Edits() As UserControl.EditConfig_ = {EditConfig_1, EditConfig_2, EditConfig_3, EditConfig_4, EditConfig_5, EditConfig_6, EditConfig_7, EditConfig_8}
            For i As Integer = 0 To Edits.Length - 1
                Edits(i).CValue = BigConfig_Sync.ConfigList(165 + i).IndataValue
            Next
        Catch ex As Exception
            ' The message's closing enables the page again (Mono); the dropped request keeps it from
            ' loading again, and so from showing the message again.
            ReadValueFlag = False
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Stores the controls into BigConfig_Sync, the registers ReadValue loads.</summary>
    Private Sub WriteValue()
        ' Unlike ReadValue, there is no Try here, so a failing conversion propagates to the
        ' caller.
        BigConfig_Sync.ConfigList(52).IndataValue = CUShort(TrackBar1.Value)
        ' Math.Max turns "no selection" (-1) into 0, which CUShort can hold.
        BigConfig_Sync.ConfigList(67).IndataValue = CUShort(Math.Max(ComboBox1.SelectedIndex, 0))
        ' CShort keeps the slider's sign in 16 bits before Cuint16 converts it for the unsigned
        ' register. A slider outside the Short range throws OverflowException.
        BigConfig_Sync.ConfigList(68).IndataValue = Cuint16(CShort(TrackBar2.Value))
        If RadioButton4.Checked Then
            ' In PF mode the stored reactive target is H7Value, the kvar share, in tenths of a percent.
            BigConfig_Sync.ConfigList(69).IndataValue = 1
            ' Example: a kvar share of 0.625 is stored as 625.
            BigConfig_Sync.ConfigList(70).IndataValue = CUShort(CInt(H7Value * 1000.0F))
        Else
            BigConfig_Sync.ConfigList(69).IndataValue = 0
            BigConfig_Sync.ConfigList(70).IndataValue = CUShort(TrackBar3.Value)
        End If
        BigConfig_Sync.ConfigList(121).IndataValue = CUShort(Math.Max(ComboBox2.SelectedIndex, 0))
        BigConfig_Sync.ConfigList(120).IndataValue = CUShort(Math.Max(ComboBox4.SelectedIndex, 0))
        BigConfig_Sync.ConfigList(139).IndataValue = CUShort(Math.Max(ComboBox3.SelectedIndex, 0))
        BigConfig_Sync.ConfigList(138).IndataValue = CUShort(Math.Max(ComboBox5.SelectedIndex, 0))
        Dim Edits() As UserControl.EditConfig_ = {EditConfig_1, EditConfig_2, EditConfig_3, EditConfig_4, EditConfig_5, EditConfig_6, EditConfig_7, EditConfig_8}
        For i As Integer = 0 To Edits.Length - 1
            ' CUShort throws when a control's value falls outside 0 to 65535.
            BigConfig_Sync.ConfigList(165 + i).IndataValue = CUShort(Edits(i).CValue)
        Next
    End Sub

End Class
